' Builds, shows, prints and exports a monthly payables report held in the GridView2 grid, with a
' store list in GridView5 beside it. AjustaGrid shows only the month columns whose footer total is
' positive and numbers them left to right after the plan column. The status and analytic check
' boxes each clear the grid and switch the plan column's field through AjustaColunas. Print and
' the three export buttons each require GridView2 to have rows. The file name and print title are
' built from the same stored period, date and store text.
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Packs the visible columns with no gaps. The plan column always takes index 0, and each month
    ''' with a footer total above zero takes the next free index. A month whose total is zero or
    ''' negative is hidden. For example, if only Mar and Jul have positive totals, Mar gets index 1
    ''' and Jul gets index 2. The totals are read from SummaryText, so the footer summaries must
    ''' already be computed when this runs.
    ''' </summary>
    Private Function AjustaGrid() As Boolean
        Try
            Dim coluna As Integer = 0


            ColunaPlano2.Visible = True
            ColunaPlano2.VisibleIndex = coluna
            coluna = coluna + 1

            If CDbl2(ColunaJan.SummaryText) > 0 Then
                ColunaJan.Visible = True
                ColunaJan.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaJan.Visible = False
            End If

            If CDbl2(ColunaFev.SummaryText) > 0 Then
                ColunaFev.Visible = True
                ColunaFev.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaFev.Visible = False
            End If

            If CDbl2(ColunaMar.SummaryText) > 0 Then
                ColunaMar.Visible = True
                ColunaMar.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaMar.Visible = False
            End If

            If CDbl2(ColunaAbr.SummaryText) > 0 Then
                ColunaAbr.Visible = True
                ColunaAbr.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaAbr.Visible = False
            End If

            If CDbl2(ColunaMai.SummaryText) > 0 Then
                ColunaMai.Visible = True
                ColunaMai.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaMai.Visible = False
            End If


            If CDbl2(ColunaJun.SummaryText) > 0 Then
                ColunaJun.Visible = True
                ColunaJun.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaJun.Visible = False
            End If

            If CDbl2(ColunaJul.SummaryText) > 0 Then
                ColunaJul.Visible = True
                ColunaJul.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaJul.Visible = False
            End If

            If CDbl2(ColunaAgo.SummaryText) > 0 Then
                ColunaAgo.Visible = True
                ColunaAgo.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaAgo.Visible = False
            End If

            If CDbl2(ColunaSet.SummaryText) > 0 Then
                ColunaSet.Visible = True
                ColunaSet.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaSet.Visible = False
            End If

            If CDbl2(ColunaOut.SummaryText) > 0 Then
                ColunaOut.Visible = True
                ColunaOut.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaOut.Visible = False
            End If

            If CDbl2(ColunaNov.SummaryText) > 0 Then
                ColunaNov.Visible = True
                ColunaNov.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaNov.Visible = False
            End If

            If CDbl2(ColunaDez.SummaryText) > 0 Then
                ColunaDez.Visible = True
                ColunaDez.VisibleIndex = coluna
                coluna = coluna + 1
            Else
                ColunaDez.Visible = False
            End If


        Catch ex As Exception
            ' Shows the error in a message box with the application name as the title instead of
            ' passing it on to the caller.
            MsgBox(ex.Message, MsgBoxStyle.Critical, UsarCLS.paf_nome)
        End Try
    End Function
    ''' <summary>
    ''' Expands every group again after the store grid is regrouped, so the new groups are not left
    ''' collapsed.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the preview was built and shown. An empty grid or an exception leaves
    ''' the result False.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"
        Try


            ' Exit Function here still passes through the Finally block, so the cursor is reset
            ' even though it was never changed.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Dim headerFooter As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea As DevExpress.XtraPrinting.PageFooterArea


            ' Criando o link
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl2

            If Licenca_Multilojas = False Then
                ' TituloRelatorio and Figura are set before CreateDocument raises
                ' CreatePageHeaderArea, so the header is built from the current values. In
                ' multistore mode the store text has "LJ" replaced, so "LJ01" becomes " Loja:01".
                TituloRelatorio = "Contas a Pagar Mensal" + ArmazenaDtEscolhida + ArmazenaDataExporta
            Else
                TituloRelatorio = "Contas a Pagar Mensal" + ArmazenaDtEscolhida + ArmazenaDataExporta + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            pageFooterArea = New DevExpress.XtraPrinting.PageFooterArea

            ' [Page #] and [Pages #] are placeholders that the printing system replaces with the
            ' current page number and the page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Passes Nothing as the header, so only the footer comes from here. The page header
            ' comes from the CreatePageHeaderArea handler.
            headerFooter = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea)
            Figura = PictureBox1.Image


            link.PageHeaderFooter = headerFooter
            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.Margins.Left = 10
            link.Margins.Right = 10
            link.Landscape = True

            link.PrintingSystem.ShowMarginsWarning = False
            link.CreateDocument()

            ' ShowPreviewDialog is modal, so the printing system and link are disposed only after
            ' the user closes the preview.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorioFRM = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Removes its own handler on the first paint, so the focus call runs once after the form is
    ''' first drawn and not on every repaint.
    ''' </summary>
    Private Sub FRM_RelatorioContasaPagarMensal_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioContasaPagarMensal_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current flag into the "Marcar" cell of every store row, then flips the flag. The
    ''' button text always names the next action. For example, with the flag True all rows get
    ''' marked, the text becomes "Desmarca Todas" and the next click unmarks them.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            For intRow As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(intRow, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkBonificados_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkOperador_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ChkPeriodo_CheckedChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Applies footerApp to a month footer only when its total is below zero. Other columns, and
    ''' months with a zero or positive total, keep the default appearance.
    ''' </summary>
    Private Sub GridView2_CustomDrawFooterCell(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles GridView2.CustomDrawFooterCell
        Try
            Dim st As String
            st = e.Column.FieldName
            Select Case st
                Case "Jan", "Fev", "Mar", "Abr", "Mai", "Jun", "Jul", "Ago", "Set", "Out", "Nov", "Dez"
                    If UsarCLS.CDblMister(e.Column.SummaryText) < 0 Then
                        DevExpress.Utils.AppearanceHelper.Apply(e.Appearance, footerApp)
                    End If

            End Select

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click anywhere on the store grid toggles between collapsing and expanding all of its
    ''' groups. ArmazenaExpandeLoja records which of the two was done last.
    ''' </summary>
    Private Sub GridControlLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridControlLojas.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                If ArmazenaExpandeLoja = True Then
                    GridView5.CollapseAllGroups()
                    ArmazenaExpandeLoja = False
                Else
                    GridView5.ExpandAllGroups()
                    ArmazenaExpandeLoja = True
                End If

            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The three status boxes work like radio buttons, but all three can be cleared. Clearing the
    ''' other boxes raises their own CheckedChanged whenever their value actually changes, so
    ''' AjustaColunas can run more than once per click.
    ''' </summary>
    Private Sub chkPagas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPagas.CheckedChanged
        Try
            If chkPagas.Checked = True Then
                chkAbertas.Checked = False
                chkExcluidas.Checked = False
            End If
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkAbertas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAbertas.CheckedChanged
        Try
            If chkAbertas.Checked = True Then
                chkPagas.Checked = False
                chkExcluidas.Checked = False
            End If
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkExcluidas_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkExcluidas.CheckedChanged
        Try
            If chkExcluidas.Checked = True Then
                chkAbertas.Checked = False
                chkPagas.Checked = False
            End If
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkAnalitico_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAnalitico.CheckedChanged
        Try
            AjustaColunas(GridControl2, GridView2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Detaches the data source, so the grid shows no rows until a new source is assigned. The plan
    ''' column is switched to "Plano de Contas" in analytic mode and to "Plano de Contas2"
    ''' otherwise.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object)
        Try
            Controle.BeginUpdate()
            Controle.DataSource = Nothing
            If chkAnalitico.Checked = True Then
                ColunaPlano2.FieldName = "Plano de Contas"
                ColunaPlano2.Caption = "Plano de Contas 1"
            Else
                ColunaPlano2.FieldName = "Plano de Contas2"
                ColunaPlano2.Caption = "Plano de Contas 2"
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Ensures EndUpdate follows BeginUpdate even when an error is raised between them, so
            ' the grid does not stay locked against repainting.
            Controle.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' The file name joins the prefix with the period text (" - " removed, then the spaces), the
    ''' date text without spaces and the raw store text. For example, a period "A - B" becomes "AB".
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name pattern as the Excel export with an .html extension, but passes the view
    ''' rather than the grid control.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same name pattern with a .txt extension. The last two arguments are passed straight
    ''' to ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try

            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTContasMensal" & Replace(Replace(ArmazenaDtEscolhida, " - ", ""), " ", "") & Replace(ArmazenaDataExporta, " ", "") & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
