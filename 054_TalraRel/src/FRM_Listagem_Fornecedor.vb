' Shows a supplier listing report on a DevExpress grid. On load it sets shared error-context names
' and puts focus on the filter button. The filter button runs a stored procedure command through
' CarregaGridTotalLocal into GridControl2, and GridView1 then shows the rows. Menu items print,
' export or close, and each one first checks GridView1.DataRowCount, so the grid must be loaded
' before any output is made. Printing assigns shared FuncoesDados members that a shared
' page-header handler uses.
Imports DevExpress.Utils
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Data
Imports SegurancaMisterChef.FuncoesDados
Imports Util

Public Class FRM_Listagem_Fornecedor

#Region "Rotinas de Tela"

    ''' <summary>
    ''' Registers the skin assembly before anything else on load, then closes the form when
    ''' PageLoadFRM returns False.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' DoEvents lets pending paint messages run so the form draws before control returns.
            If PageLoadFRM() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean
        Dim RetornoBol As Boolean = False
        Try
            ' Sets shared fields on ClasseFuncoesGerais that name this screen and program, before
            ' any step that could fail.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Listagem de Fornecedores"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            LimpaTxtTela()

            'Coloca Foco Botao filtrar
            LimpaeFoco(btFiltrar, False)
            ' Stays False if an exception is raised; that error is shown and logged, and the Load
            ' handler then closes the form.
            RetornoBol = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return RetornoBol
    End Function

    Private Sub LimpaTxtTela()
        Try
            'Limpa Txt
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The Boolean result is ignored because CarregaRelatorio already shows and logs its own
    ''' errors.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fills the grid with the report rows. It returns True when the load succeeds, even when no
    ''' rows come back, and False when the grid fails to load or an exception is caught.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim RetornoBol As Boolean = False

        Try
            ' The wait label and cursor are set, and DoEvents lets them paint before the blocking
            ' query runs.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            'Monta comando
            Dim ComandoStr As String = "EXEC [Proc_Rel_58_ListagemFornecedor]"

            ' Writes the command text to a fixed local path before running it.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoStr)

            'Carrega Grid
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, ComandoStr, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                ' Exit Function returns False, and Finally still hides the label and restores the
                ' cursor.
                Exit Function
            End If

            'Libera tela
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not treated as a failure: the user is told and focus goes back to
            ' the filter button.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                'Coloca Foco Botao filtrar
                LimpaeFoco(btFiltrar, False)
            End If

            RetornoBol = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return RetornoBol
    End Function

    ''' <summary>
    ''' A form-level KeyDown only sees Escape pressed inside a child control when the form's
    ''' KeyPreview is enabled.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                'Fecha Tela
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
    ''' After each grouping change, all groups are expanded so the rows stay visible instead of
    ''' collapsing under group headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Prints GridControl2 through a temporary PrintingSystem and link, then shows a preview. It
    ''' returns False for an empty grid or an error.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim RetornoBol As Boolean = False
        Dim SistemaImpressao As DevExpress.XtraPrinting.PrintingSystem = Nothing
        Dim Relator As DevExpress.XtraPrinting.PrintableComponentLink = Nothing
        Try
            ' Returns before any printing object is created; Finally disposes only the objects
            ' that are not Nothing.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            SistemaImpressao = New DevExpress.XtraPrinting.PrintingSystem
            Relator = New DevExpress.XtraPrinting.PrintableComponentLink(SistemaImpressao)

            Relator.Component = GridControl2

            ' These shared values are assigned before CreateDocument raises
            ' CreateMarginalHeaderArea, so the shared handler wired below runs after they are set.
            FuncoesDados.TituloRelatorio = "Listagem de Fornecedores"

            AddHandler Relator.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim pageFooterArea1 As New DevExpress.XtraPrinting.PageFooterArea
            ' [Page #] and [Pages #] are DevExpress placeholders that are filled with the current
            ' page number and the total page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' Passing Nothing as the header builds only a footer.
            Dim headerFooter1 As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, pageFooterArea1)

            Dim maFigura As System.Drawing.Bitmap
            maFigura = PictureBox1.Image
            FuncoesDados.Figura = maFigura

            Relator.PageHeaderFooter = headerFooter1

            Relator.Margins.Bottom = 5
            Relator.Margins.Top = 5
            Relator.Margins.Right = 5
            Relator.Margins.Left = 5

            'Visualiza
            Relator.CreateDocument()

            ' The preview dialog is modal, so the disposal in Finally runs only after the user
            ' closes it.
            Relator.ShowPreviewDialog()

            RetornoBol = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            ' Disposes the link before the PrintingSystem that it was created with.
            If Relator IsNot Nothing Then Relator.Dispose()
            If SistemaImpressao IsNot Nothing Then SistemaImpressao.Dispose()
        End Try

        Return RetornoBol
    End Function

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Menu"

    ''' <summary>
    ''' Uses the same CloseFRM path as the Escape key.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' Excel export receives GridControl2, while the HTML and text exports receive
                ' GridView1; each receives a default folder, a file name and a save-dialog filter.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView1.DataRowCount > 0 Then
                ' The text export takes two more arguments, an empty string and True, which are
                ' passed through unchanged.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemDeFornecedores.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
