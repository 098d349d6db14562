' Shows a report window that lists cancellation reasons in a DevExpress grid and lets the user
' preview it for printing or export it to Excel, HTML or text. On load it sets the shared
' error-context values and focuses the filter button; if that setup fails, the form closes itself.
' The filter button runs a stored procedure into GridControl2, and the row count of its GridView1
' then gates printing and each export. The data and print routines show and record exceptions
' through MontaMsgErro and MontaInsertErro, while the button and key handlers discard exceptions
' silently.
Imports System.Windows.Forms
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Public Class FRM_Listagem_Motivo_Cancelamento

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The skin assembly is registered before setup runs, so the skin can be used. A False
            ' result from PageLoadFRM closes the form instead of letting it show.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If (PageLoadFRM()) Then

                Application.DoEvents()

            Else

                Me.Close()

            End If

        Catch ex As Exception

        Finally


        End Try

    End Sub
    Private Function PageLoadFRM() As Boolean

        ' The result starts as False, so an exception during setup leaves it False, and the Load
        ' handler then closes the form.
        PageLoadFRM = False

        Try

            ' Shared values in ClasseFuncoesGerais are set first, so they are in place before any
            ' later step here can fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Listagem de Motivos de Cancelamento"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()

            FuncoesDados.LimpaeFoco(btFiltrar, False)

            PageLoadFRM = True


        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            ' Finally resets the cursor whether setup succeeded or threw.
            Me.Cursor = Cursors.Default

        End Try

    End Function

    Private Sub LimpaTxtTela()

        Try


        Catch ex As Exception

        Finally


        End Try

    End Sub



    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            CarregaRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    Private Function CarregaRelatorio() As Boolean

        ' The function returns False when the grid load fails or an exception occurs. An empty
        ' result still returns True.
        CarregaRelatorio = False

        Try

            lblAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            ' DoEvents lets the wait label and cursor repaint before the blocking query starts.
            Application.DoEvents()

            ' Monta Comando
            Dim Comando As String = "SELECT "
            Comando &= vbTab & "[Cancelamento], "
            Comando &= vbTab & "[Operador] "
            Comando &= "FROM "
            Comando &= vbTab & "[Motivos Cancelamento] "
            Comando &= "ORDER BY "
            Comando &= vbTab & "[Cancelamento]"

            ' This replaces the SELECT text built above, so the grid is filled only from the
            ' stored procedure call.
            Comando = "EXEC [Proc_Rel_59_ListagemMotivoCancelamento]"

            ' The final command text is written to a fixed local file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' CarregaGridTotalLocal runs the command on Config.ConexaoDados and fills
            ' GridControl2. On False, the user gets a message and the function exits with False,
            ' and Finally still hides the label and restores the cursor.
            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Comando, Config.TemWEB) Then

                FuncoesDados.MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)

                Exit Function

            End If

            Me.Cursor = Cursors.Default

            lblAguarde.Visible = False

            ' With zero rows, the user is told and focus returns to the filter button. The load
            ' still counts as successful.
            If GridView1.DataRowCount = 0 Then

                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)

                FuncoesDados.LimpaeFoco(btFiltrar, False)

            End If

            CarregaRelatorio = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            ' Finally repeats the cleanup so the label and cursor are restored after an early exit
            ' or an exception.
            lblAguarde.Visible = False

            Me.Cursor = Cursors.Default
        End Try

    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' At form level, Escape closes the window through CloseFRM.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Try

            If e.KeyCode = Keys.Escape Then

                CloseFRM()

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After any change in grouping, every group is expanded so that grouped rows stay visible in
    ''' the grid.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try

            GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

        Try

            PrintRelatorioFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' An empty grid shows a message and returns False. Otherwise one PrintableComponentLink over
    ''' GridControl2 is built, given a header event, a page-number footer and 5-unit margins, and
    ''' then shown in a preview.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean

        PrintRelatorioFRM = False

        Try

            ' Gradel Vazio
            If GridView1.DataRowCount = 0 Then

                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)

                Exit Function

            End If

            Windows.Forms.Cursor.Current = Cursors.WaitCursor


            ' Create a printing system to add the components to print.
            Dim PS As New DevExpress.XtraPrinting.PrintingSystem()

            ' Create individual links to print the controls.
            Dim Link1 As New DevExpress.XtraPrinting.PrintableComponentLink(PS)
            Link1.Component = GridControl2

            ' Adiciona Cabeçalho
            FuncoesDados.TituloRelatorio = "Listagem de Motivos de Cancelamento"

            AddHandler Link1.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            ' Create rodape
            Dim PageFooterAreaInner As New DevExpress.XtraPrinting.PageFooterArea()
            ' DevExpress replaces the bracketed placeholders with the current page and the total
            ' page count, e.g. "Página 2 of 3".
            PageFooterAreaInner.Content.Add("Página [Page #] of [Pages #]")

            PageFooterAreaInner.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Nothing is passed for the header part, so the page header comes only from the
            ' CreateMarginalHeaderArea handler.
            Dim MyPageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterAreaInner)

            ' Chama Função que Seta logo Marca
            FuncoesDados.Figura = Me.PictureBox1.Image

            Link1.PageHeaderFooter = MyPageHeaderFooter

            Link1.Margins.Bottom = 5
            Link1.Margins.Top = 5
            Link1.Margins.Right = 5
            Link1.Margins.Left = 5

            ' CreateDocument builds the pages. ShowPreviewDialog is modal, so the link and
            ' printing system are disposed only after the preview closes.
            Link1.CreateDocument()
            Link1.ShowPreviewDialog()

            Link1.Dispose()
            PS.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

        End Try


    End Function

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each export handler checks for rows, then passes a default folder, a file name and a dialog
    ''' filter in "description|pattern" form to a FuncoesDados routine. The Excel export takes the
    ''' control, while HTML and text take the view.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then

                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ListagemMotivoDeCancelamento.xls", "Arquivos Excel (*.xls)|*.xls")

            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub

            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then

                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemMotivoDeCancelamento.html", "Arquivos html (*.html)|*.html")

            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub

            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then

                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemMotivoDeCancelamento.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

            Else

                FuncoesDados.MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Sub

            End If

        Catch ex As Exception

        End Try


    End Sub

End Class
