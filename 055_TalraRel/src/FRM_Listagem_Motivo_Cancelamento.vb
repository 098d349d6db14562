''' <summary>
''' Lists every cancellation reason with its operator in a grid, then lets the user preview and
''' print it, or export it to Excel, HTML or text. Loading only prepares the screen: the query runs
''' when the filter button is clicked, and CarregaRelatorio fills GridControl2 through
''' CarregaGridTotalLocal. The row count of GridView1 then decides whether printing and each export
''' may go ahead. Each main routine first records its own name in UsarCLS.RotinaErro, and its catch
''' reports the message through UsarCLS. Printing sets the shared TituloRelatorio and Figura before
''' the DevExpress link builds its pages.
''' </summary>
Public Class FRM_Listagem_Motivo_Cancelamento

#Region "Formulario"
    ''' <summary>
    ''' PageLoadFRM returns True only if every setup step finishes, because True is assigned last.
    ''' Any exception there leaves it False, and the form closes itself.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If PageLoadFRM() = True Then
                Application.DoEvents()
            Else
                Close()
            End If

        Catch ex As Exception
        End Try

    End Sub
#End Region

#Region "Carrega Tela"

    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False

        ' Assigned before the Try, so the routine name is already in place before any step can
        ' fail.
        UsarCLS.RotinaErro = "PageLoadFRM"

        Try

            UsarCLS.FormularioProgramaErro = "Relatorio de Listagem de Motivos de Cancelamento"
            UsarCLS.ExeProgramaErro = "SelleRio Office"

            '2 - Limpa todos os Campos
            Call LimpaTxtTela()

            '3 - Limpa e Foco
            Call LimpaeFoco(btFiltrar, False)

            PageLoadFRM = True

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)

            Call UsarCLS.MontaInsertErro(ex.Message)

        Finally
            ' Runs on both success and failure, so the cursor is never left in the wait state
            ' after setup.
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function

    Private Sub LimpaTxtTela()

        Try

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Filtragem"

    ''' <summary>
    ''' The grid stays empty until this click, because the query is never run on load.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Carrega Relatorio"

    Private Function CarregaRelatorio() As Boolean

        CarregaRelatorio = False

        UsarCLS.RotinaErro = "CarregaRelatorio"

        Try

            ' The progress picture and the wait cursor are shown first. DoEvents lets the form
            ' repaint before the query blocks the thread.
            PbAguarde.Visible = True

            Cursor = System.Windows.Forms.Cursors.WaitCursor
            Application.DoEvents()

            Dim Comando As String

            ' The query is fixed and takes no filter input. It returns every row of the table,
            ' sorted by the reason text.
            Comando = "SELECT "
            Comando &= "	[Cancelamento], "
            Comando &= "	[Operador] "
            Comando &= "FROM "
            Comando &= "	[Motivos Cancelamento] "
            Comando &= "ORDER BY "
            Comando &= "	[Cancelamento]"

            ' The exact query text is written to a local file before it runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Comando)

            ' Exit Function still passes through Finally, which hides the progress picture and
            ' restores the cursor. The function then returns False.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor = System.Windows.Forms.Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is not treated as a failure. The user is told, and the function
            ' still returns True.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                Call LimpaeFoco(btFiltrar, False)
            End If

            CarregaRelatorio = True

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)

        Finally
            PbAguarde.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Function
#End Region

#Region "Fecha Tela"
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Call CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form by the same route as the close menu picture.
            If e.KeyCode = Keys.Escape Then
                Call CloseFRM()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Whenever the user groups by a column, every group is expanded so no rows stay hidden under
    ''' collapsed headings.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuImprime_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            Call PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub

#Region "Imprime"
    Private Function PrintRelatorioFRM() As Boolean

        PrintRelatorioFRM = False
        UsarCLS.RotinaErro = "PrintRelatorioFRM"

        Try

            ' Printing an empty grid is refused with a message, and the function returns False.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            'Imprime Relatorio
            Dim p1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            p1.Component = GridControl2
            ' Both values are set before CreateDocument, which raises CreatePageHeaderArea while
            ' the pages are built.
            TituloRelatorio = "Listagem de Motivos de Cancelamento"

            AddHandler p1.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim pfeFooter As New DevExpress.XtraPrinting.PageFooterArea
            ' The printing system replaces these placeholders on each page. Page 2 of a 3-page
            ' report shows "Página 2 of 3".
            pfeFooter.Content.Add("Página [Page #] of [Pages #]")
            pfeFooter.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing as the header leaves no fixed header content. The page header comes
            ' only from the CreatePageHeaderArea handler.
            Dim phfHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pfeFooter)

            Figura = PictureBox1.Image

            p1.PageHeaderFooter = phfHeaderFooter

            ' DevExpress margins are in hundredths of an inch, so the bottom margin is 0.7 inch
            ' and the top is 1.1 inch.
            p1.Margins.Bottom = 70
            p1.Margins.Top = 110

            p1.CreateDocument()

            ' The preview dialog is modal, so the printing system and the link are disposed only
            ' after the user closes it.
            p1.ShowPreviewDialog()
            p1.PrintingSystem.Dispose()
            p1.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception

            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Cursor = System.Windows.Forms.Cursors.Default

        End Try

    End Function
#End Region

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            ' Every export first checks the row count. The Excel export is given the GridControl,
            ' while the HTML and text exports get the GridView, each with a default folder, file
            ' name and dialog filter.
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "ListagemMotivoDeCancelamento.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemMotivoDeCancelamento.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "ListagemMotivoDeCancelamento.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


End Class
