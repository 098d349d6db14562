''' <summary>
''' Lists franchise points for a chosen date range and set of stores. When the multi-store license
''' is on, stores are picked in GridView5. Filtrar turns the choices into a SQL query that joins
''' [Pontos Franquia] to [Lojas] and loads the rows into GridControl2. That grid is then the source
''' for the print preview and for the Excel, HTML and text exports, each of which refuses to run
''' while the result is empty. Form-level flags carry state between events: MarcarTodos decides what
''' the next select-all click writes, ExpandirLojas tracks the store grid's group state, and the
''' store filter strings are rebuilt on every filter run.
''' </summary>
Public Class FRM_Listagem_Pontos_Franquias
    Inherits DevExpress.XtraEditors.XtraForm


    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Assumes the store groups start expanded, so the first right click collapses them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    Dim PodeFechar As Boolean
    ''' <summary>
    ''' Store filter built by Filtrar, using the C alias of [Pontos Franquia]; SelecaoLojas below
    ''' holds the same text with the alias removed.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Public NomeRelatorio As String
    Dim AberturaTela As Boolean = True

#Region "Carrega a Página"


    ''' <summary>
    ''' If PageLoad reports failure, the form closes before it is shown; any exception here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. On an exception it reports the message and
    ''' returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' Records this routine's name in the shared error context before any work starts; Filtrar
        ' and PrintGridControl overwrite RotinaErro with their own names.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Listagem de Pontos de Franquias"
            UsarCLS.ExeProgramaErro = "TalraRel"

            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date fields are disabled while the store grid loads and are enabled again once
            ' it is filled.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ' Without the multi-store license there is nothing to pick, so Filtrar falls back
                ' to UsarCLS.ConfigLoja.
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' The first call writes False into every row and leaves MarcarTodos True, so the grid
            ' opens with nothing checked.
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short-date string converts back to a Date at midnight, so both fields show today
            ' with no time part.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub


#End Region

#Region "Filtra Relatório"

    ''' <summary>
    ''' Returns True once the query has run, even when it finds no rows. It returns False when the
    ''' period is invalid, no store is checked, the grid fails to load, or an exception occurs.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False
        UsarCLS.RotinaErro = "Filtrar"
        Try

            ' faz verificações
            Dim sSQL As String
            Dim x As Integer

            Try

                ' An invalid period stops the run before the cursor or the progress picture
                ' change.
                If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                    txtDataInicio.Focus()
                    Exit Function
                End If
                Me.Cursor = Cursors.WaitCursor
                PbAguarde.Visible = True
                Application.DoEvents()
                ' Both filters are cleared so that stores from an earlier run never carry over.
                SelecaoLojasC = ""
                SelecaoLojas = ""
                If Licenca_Multilojas = True Then
                    For x = 0 To Me.GridView5.DataRowCount - 1
                        ' The check box is tested through its display text, so only rows whose
                        ' text is exactly "Checked" count.
                        If Me.GridView5.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                            If SelecaoLojasC = "" Then
                                ' Val reads the leading number of the displayed code, so a
                                ' non-numeric code becomes 0.
                                SelecaoLojasC = "(C.[Código Loja] = " & Val(Me.GridView5.GetRowCellDisplayText(x, "Código Loja"))
                            Else
                                SelecaoLojasC = SelecaoLojasC & " or C.[Código Loja] = " & Val(Me.GridView5.GetRowCellDisplayText(x, "Código Loja"))
                            End If
                        End If
                    Next
                Else
                    SelecaoLojasC = "(C.[Código Loja] = " & UsarCLS.ConfigLoja
                End If
                ' An empty string here means the license is on and no row was checked.
                If SelecaoLojasC = "" Then
                    MontaMsgBox("Escolha alguma loja!", 2, UsarCLS.paf_nome) : GridControlLojas.Focus() : Exit Function
                End If
                ' Closes the OR group. With stores 1 and 3 checked, the result is "(C.[Código
                ' Loja] = 1 or C.[Código Loja] = 3)", and SelecaoLojas becomes "([Código Loja] = 1
                ' or [Código Loja] = 3)".
                SelecaoLojasC = SelecaoLojasC & ")"
                SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
                ' These shared fields get the dates formatted for SQL here; PrintGridControl later
                ' replaces them with the raw text of the date fields.
                arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
                arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)
                sSQL = "SELECT [Lojas].[Nome Loja], C.*"
                sSQL = sSQL & " FROM [Pontos Franquia] C INNER JOIN [Lojas] ON [Lojas].[Código Loja] = C.[Código Loja]"
                sSQL = sSQL & " WHERE C.[Data Pontuação] >= " & arzDataUmRelatorio & " AND C.[Data Pontuação] <= " & arzDataDoisRelatorio
                sSQL = sSQL & " AND " & SelecaoLojasC

                ' On failure the method exits early, and the outer Finally still hides the
                ' progress picture and restores the cursor.
                If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, sSQL, UsarCLS.TemWEB) = False Then
                    MontaMsgBox("Erro ao carregar grade!", 2, UsarCLS.paf_nome)
                    Exit Function
                End If
                Me.Cursor = Cursors.Default
                PbAguarde.Visible = False

                ' An empty result still counts as success; the message only tells the user and
                ' returns focus to the start date.
                If GridView1.DataRowCount = 0 Then
                    MontaMsgBox("Nenhum registro foi encontrado!", 2, UsarCLS.paf_nome)
                    txtDataInicio.Focus()
                End If

                Filtrar = True

            Catch ex As Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try

        Finally

            ' Runs on every exit path, including the early Exit Function calls, so the wait cursor
            ' never stays on screen.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try

    End Function

#End Region

#Region "Menu de Operações"

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case 27 ' ESC
                    FechaTela()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the dates to today before closing; both the menu button and Esc come through here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every change in grouping re-expands all groups, so rows never stay hidden under a collapsed
    ''' header.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Botões"

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes one value into every visible store row, then flips MarcarTodos and sets the button
    ''' caption to the action the next click will take.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            Dim x As Integer
            For x = 0 To Me.GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar Todos" : MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos" : MarcarTodos = True
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A right click anywhere on the store grid switches all groups between collapsed and expanded,
    ''' based on ExpandirLojas instead of the grid's current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
                    Me.GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    Me.GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Impressão do Relatório"

    Private Sub PbMenuImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimir.Click
        Try
            PrintGridControl(False, "Listagem de Pontos Por Loja")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a landscape printable document from GridControl2, with a page-number footer and a
    ''' header produced by Link_CreatePageHeaderArea. It returns True once the dialog closes, and
    ''' returns False with a message when there are no rows.
    ''' </summary>
    Private Function PrintGridControl(ByVal Impresso As Boolean, ByVal Titulo As String) As Boolean

        PrintGridControl = False
        UsarCLS.RotinaErro = "PrintGridControl"
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem informações!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim PageHeaderFooter1 As DevExpress.XtraPrinting.PageHeaderFooter
            Dim pageFooterArea As DevExpress.XtraPrinting.PageFooterArea
            Dim Link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            GridControl2.DataSource = GridControl2.DataSource
            Link.Component = Me.GridControl2
            TituloRelatorio = Titulo
            ' The header period comes from the text of the date fields as shown, not from the
            ' SQL-formatted values Filtrar stored.
            arzDataUmRelatorio = Me.txtDataInicio.Text
            arzDataDoisRelatorio = Me.txtDataFim.Text
            ' The handler is attached before CreateDocument, because the header area is produced
            ' while the document is built.
            AddHandler Link.CreatePageHeaderArea, _
               New DevExpress.XtraPrinting.CreateAreaEventHandler(AddressOf Link_CreatePageHeaderArea)


            pageFooterArea = New DevExpress.XtraPrinting.PageFooterArea
            ' The bracketed tokens are DevExpress placeholders that are replaced with the current
            ' page and the total page count.
            pageFooterArea.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            PageHeaderFooter1 = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea)
            Figura = CType(PictureBox1.Image, Bitmap)
            Link.PageHeaderFooter = PageHeaderFooter1
            Link.Margins.Bottom = 70
            Link.Margins.Top = 110
            Link.Margins.Left = 10
            Link.Margins.Right = 10
            Link.Landscape = True
            Link.PrintingSystem.ShowMarginsWarning = False
            Link.CreateDocument()
            ' The print menu passes False, so it always previews. With True, the print dialog
            ' opens only when ImpressoraEscolhida is not empty; otherwise a preview is shown.
            If Impresso Then
                If ImpressoraEscolhida = "" Then
                    Link.ShowPreviewDialog()
                Else
                    Link.PrintDlg()
                End If
            Else
                Link.ShowPreviewDialog()
            End If
            ' Runs after the modal dialog closes; on an exception these disposals are skipped.
            Link.PrintingSystem.Dispose()
            Link.Dispose()
            PrintGridControl = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region

#Region "Exportação do Relatório"

    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            ' Each export checks the result grid first, so an empty listing never produces a file.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome) : Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.xls", "Arquivos xml (*.xml)|*.xml")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome) : Exit Sub
            End If
            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados!", 2, UsarCLS.paf_nome) : Exit Sub
            End If
            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosPontosFranquia.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_Listagem_Pontos_Franquias_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' Unhooking the handler keeps later repaints from pulling focus back to the start date
            ' while the user works elsewhere.
            RemoveHandler Me.Paint, AddressOf FRM_Listagem_Pontos_Franquias_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

End Class
