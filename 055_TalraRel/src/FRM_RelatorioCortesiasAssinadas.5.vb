' Prints and exports the two grids of a cortesias or assinadas report, and sets the Valor Total
' filter and date fields from the form's check boxes. The print routine and each export handler
' first check that a grid view has rows, then pass a grid or view to shared FuncoesDados routines.
' TipoRelatorio picks the report title and forms part of each file name. The title, date texts and
' logo go into shared FuncoesDados fields before the document is built, while that module's page
' header handler is attached. AjustaFiltros detaches the data from both grids, so the data has to
' be loaded again after it runs.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the preview was shown and closed without an exception. It returns
    ''' False for an empty grid or for any error, which is shown to the user and logged. blnErro
    ''' becomes True only on that success path.
    ''' </summary>
    Private Function PrintProdutos() As Boolean

        Dim blnErro As Boolean = False
        Try

            If GridView2.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Return False
            End If


            Cursor.Current = Cursors.WaitCursor
            ' The printing system is created inline and is disposed along with the link once the
            ' preview closes.
            Dim pls As New PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)


            pls.Component = Me.GridControl1
            ' Any TipoRelatorio other than CORTESIAS, including an empty one, gets the assinadas
            ' title.
            If TipoRelatorio = "CORTESIAS" Then
                FuncoesDados.TituloRelatorio = "Listagem Produtos de Cortesias"
            Else
                FuncoesDados.TituloRelatorio = "Listagem Produtos de Assinadas"
            End If


            ' The date texts are copied as typed, and nothing here validates them.
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            ' The handler must be attached before CreateDocument, because that call builds the
            ' page header area.
            AddHandler pls.CreatePageHeaderArea, AddressOf FuncoesDados.Link_CreatePageHeaderArea

            Dim content As New PageFooterArea
            ' The printing system fills in the bracketed placeholders on each page, for example
            ' giving "Página 2 of 5".
            content.Content.Add("Página [Page #] of [Pages #]")
            content.LineAlignment = BrickAlignment.Near
            Dim phf As New PageHeaderFooter(Nothing, content)
            FuncoesDados.Figura = PictureBox1.Image
            pls.PageHeaderFooter = phf

            pls.Margins.Bottom = 70
            pls.Margins.Top = 100

            pls.CreateDocument()


            ' The preview dialog is modal, so the dispose calls run only after the user closes it.
            pls.ShowPreviewDialog()
            pls.PrintingSystem.Dispose()
            pls.Dispose()

            blnErro = True

        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' This also runs on the empty-grid return, which happens before the wait cursor is
            ' set.
            Cursor.Current = Cursors.Default
        End Try

        Return blnErro

    End Function

    ''' <summary>
    ''' Every export handler follows the same pattern. It shows a message and stops when the view
    ''' has no rows, builds the file name from a fixed prefix plus TipoRelatorio, and discards any
    ''' exception without telling the user. For example, CORTESIAS gives RelatorioCORTESIAS.xls.
    ''' </summary>
    Private Sub PbMenuExcelValores_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcelValores.Click
        Try

            If GridView1.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If

            Call FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "Relatorio" & TipoRelatorio & ".xls", "Arquivos Excel (*.xls)|*.xls")


        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExcelProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcelProdutos.Click
        Try


            If GridView2.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Call FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuHtmlProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuHtmlProdutos.Click
        Try
            If GridView2.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The HTML and TXT exports take the grid view, while the Excel exports take the grid
            ' control.
            Call FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".html", "Arquivos Texto (*.html)|*.html")


        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuHtmlValores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuHtmlValores.Click
        Try


            If GridView1.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Call FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "Relatorio" & TipoRelatorio & ".html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuTxtProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuTxtProdutos.Click
        Try

            If GridView2.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Call FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioProdutos" & TipoRelatorio & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PBMenuTxtValores_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PBMenuTxtValores.Click
        Try
            If GridView1.DataRowCount = 0 Then
                Call FuncoesDados.MontaMsgBox("Lista sem dados!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Sub
            End If
            Call FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "Relatorio" & TipoRelatorio & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuSelecionaTodosProdutos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuSelecionaTodosProdutos.Click
        Try
            Call CarregaTodosProdutos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyUp

        Try
            ' Only the Up and Down arrows reload the products. Because this runs on KeyUp, the
            ' grid has already moved the focused row.
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
                Call CarregaProdutos(True)
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub chkDetalhado_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetalhado.CheckedChanged
        Try

            If chkDetalhado.Checked Then
                Call AtualizaColunas()
            Else
                Call AtualizaColunas()
            End If

            ' This runs on every toggle, so changing the detail box also clears both grids' data.
            AjustaFiltros()

        Catch ex As Exception

        End Try


    End Sub

    Private Function AjustaFiltros() As Boolean
        Try
            ' bEmAberto reads ChkTotalizado and bTotalizado reads ChkEmAberto. The branches below
            ' test only bTotalizado, so ChkEmAberto drives the negative-value filter, and
            ' bEmAberto is not read.
            Dim bEmAberto As Boolean = ChkTotalizado.Checked
            Dim bTotalizado As Boolean = ChkEmAberto.Checked
            Dim bCreditos As Boolean = chkCreditos.Checked
            Dim bDetalhado As Boolean = chkDetalhado.Checked

            ' Detaching the sources empties both grids until the data is loaded again.
            Me.GridControl1.DataSource = Nothing
            Me.GridControl2.DataSource = Nothing

            ' All column filters are cleared first, so afterwards only the Valor Total filter set
            ' below can be active.
            Me.GridView1.ClearColumnsFilter()

            If bDetalhado Then

                Me.GridView1.Columns("Valor Total").FilterInfo = New Columns.ColumnFilterInfo(Columns.ColumnFilterType.Value, Nothing, Nothing, Nothing)
                ' In detailed mode, the end date is hidden when credits or the box behind
                ' bTotalizado is ticked, leaving only the start date.
                If (bCreditos Or bTotalizado) Then
                    'Visible para os dois click bTotalizado or bCreditos
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = False
                    txtDataFim.Visible = False

                Else
                    lblInicio.Visible = True
                    txtDataInicio.Visible = True
                    lblFim.Visible = True
                    txtDataFim.Visible = True
                End If

            Else
                ' Not binds tighter than And, so this reads (Not bCreditos) And bTotalizado. For
                ' example, with credits unticked and ChkEmAberto ticked, only rows with a negative
                ' Valor Total stay and both dates are hidden. If both boxes are ticked, the credit
                ' branch below wins.
                If Not bCreditos And bTotalizado Then
                    Me.GridView1.Columns("Valor Total").FilterInfo = New Columns.ColumnFilterInfo(Columns.ColumnFilterType.Value, Nothing, "[Valor Total]<0", Nothing)
                    lblInicio.Visible = False
                    txtDataInicio.Visible = False
                    lblFim.Visible = False
                    txtDataFim.Visible = False

                    ' This also ticks ChkTotalizado, the box that is read into bEmAberto.
                    ChkTotalizado.Checked = True
                Else
                    If bCreditos Then

                        ' Only positive totals stay. A row with a zero Valor Total is dropped by
                        ' both this filter and the negative one.
                        Me.GridView1.Columns("Valor Total").FilterInfo = New Columns.ColumnFilterInfo(Columns.ColumnFilterType.Value, Nothing, "[Valor Total]>0", Nothing)
                        lblInicio.Visible = True
                        txtDataInicio.Visible = True
                        lblFim.Visible = True
                        txtDataFim.Visible = True

                    Else
                        ' With neither box ticked, the Valor Total filter is removed and the full
                        ' date range is shown.
                        Me.GridView1.Columns("Valor Total").FilterInfo = New Columns.ColumnFilterInfo(Columns.ColumnFilterType.Value, Nothing, Nothing, Nothing)
                        lblInicio.Visible = True
                        txtDataInicio.Visible = True
                        lblFim.Visible = True
                        txtDataFim.Visible = True

                    End If
                End If

            End If

        Catch ex As Exception

        End Try

    End Function


End Class
