' Loads an account-plan listing from the database into a DevExpress grid and lets the user reload,
' preview and print, or export it. On load the form registers its skin assembly, sets the shared
' error-context fields and fills GridControl2 through FuncoesDados by running a stored procedure.
' The filter button repeats that same load with no parameters. Printing and the Excel, HTML and
' text exports all read the grid as it is currently filled, and each one first checks
' GridView1.DataRowCount so it stops with a message when the list is empty.
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' The form keeps no fields of its own. Its state is GridControl2 and GridView1, which
''' CarregaRelatorio fills and which the print and export routines later read.
''' </summary>
Public Class FRM_Listagem_Plano_Conta

#Region "Componentes Globais"


#End Region

#Region "Private Sub - Carrega Rotinas Principais de Inicialização"

    ''' <summary>
    ''' =================================================================================================
    ''' Rotina de Carregamento Page-Load 
    ''' SubRotina Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The skin assembly is registered before PageLoadFRM runs, so the skin is available when
        ' the grid is first filled.
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' PageLoadFRM returns False only when its own Catch runs. The form then closes itself
            ' straight from its Load event.
            If PageLoadFRM() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' =================================================================================================  
    ''' Rotina de Carregamento Page-Load 
    ''' </summary>
    ''' <returns></returns>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Function PageLoadFRM() As Boolean

        ' Assigning to the function name sets the default result. Any exit before the final
        ' assignment, including through the Catch, returns False.
        PageLoadFRM = False

        ' Escape and the end menu button both close the form through CloseFRM. The Escape key is
        ' handled in the form's KeyDown routine.
        Try

            'Define Nome do Formulário onde ocorreu o Erro para Rotina de Tratamento
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Listagem de Plano de Contas"
            ' Both error-context values go into shared fields before any step that can fail, so
            ' they are already set when the error routines below are called.
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            'Limpa todos os Campos da Tela / TextBox
            Call LimpaTxtTela()

            'Carrega Grid de Relatório
            Call CarregaRelatorio()

            ' True is reached even if CarregaRelatorio returns False, because that function
            ' handles its own errors and does not throw.
            PageLoadFRM = True

        Catch ex As Exception
            ' The exception message is passed first to MontaMsgErro, with True, and then to
            ' MontaInsertErro. The Finally block still restores the cursor afterwards.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'Normaliza Cursor da Tela
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "Private Sub - Atualiza Movimentações"

    ''' <summary>
    ''' =================================================================================================  
    ''' Rotina de Limpar campos da Tela
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Sub LimpaTxtTela()
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' =================================================================================================  
    ''' Rotina de Clique do Botão Filtrar
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' The filter button runs the same load as startup. No filter values are read from the
            ' screen, so each click simply reloads the full listing.
            Call CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Private Sub - Carrega Rotina de Relatórios do Sistema"

    ''' <summary>
    ''' =================================================================================================  
    ''' Rotina de Carregamento GridControl Relatório
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    Private Function CarregaRelatorio() As Boolean

        ' The default result is False. Only a grid load that completes without error reaches the
        ' True assignment at the end.
        CarregaRelatorio = False

        Try

            'Visualiza Panel Aguarde Consultando Servidor
            lblAguarde.Visible = True

            'Define Cursor Tela
            Cursor = Cursors.WaitCursor
            ' DoEvents lets the waiting label and the wait cursor paint before the database call
            ' blocks the UI thread.
            Application.DoEvents()

            Dim StrSql As String = "SELECT "
            StrSql += "	[Número Plano], "
            StrSql += "	[Nome Conta], "
            StrSql += "	[Percentual Esperado], "
            StrSql += "	[Operador] "
            StrSql += "FROM "
            StrSql += "	[Plano de Contas] "
            StrSql += "ORDER BY "
            StrSql += "	[Número Plano], "
            StrSql += "	[Nome Conta]"

            ' Only this EXEC command is passed to the file write and to the grid loader below. The
            ' SELECT text built above is replaced here.
            StrSql = "EXEC [Proc_Rel_57_ListagemPlanoConta]"

            ' The command text is written to a fixed path on the C: drive before the query runs,
            ' so the file holds the last command even when the load then fails.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSql)

            'Carrega a Grid
            If Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, StrSql, Config.TemWEB) Then
                ' On a failed load the function exits with False. The Finally block still hides
                ' lblAguarde and resets the cursor, so the form never stays in its waiting state.
                MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome)
                Exit Function
            End If

            'Define Cursor Tela
            Cursor = Cursors.Default

            'Oculta Panel Aguarde Consultando Servidor
            lblAguarde.Visible = False

            'Se não Houver Registros, Avisa o Usuário
            If GridView1.DataRowCount = 0 Then
                ' An empty result is not a failure. The user gets an informational message,
                ' LimpaeFoco is called with btFiltrar, and the function still returns True.
                MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
                LimpaeFoco(btFiltrar, False)
            End If

            CarregaRelatorio = True

        Catch ex As Exception
            ' Any exception in the steps above ends up here, so the function returns False. The
            ' Finally block then clears the waiting state.
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'Oculta Panel Aguarde Consultando Servidor
            lblAguarde.Visible = False

            'Define Cursor Tela
            Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "Private Sub - Rotinas de Limpeza Geral do Sistema"

    ''' <summary>
    ''' =================================================================================================
    ''' Rotina de Tratamento KeyDown Formulário - SubRotina KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            ' Only Escape is acted on. Every other key passes through this handler unchanged.
            If e.KeyCode = Keys.Escape Then

                Call CloseFRM()

                ' e.Handled is set to False after the close request, so the key event is still
                ' reported as unhandled.
                e.Handled = False

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' =================================================================================================
    ''' Rotina de Tratamento Fechar o Formulário
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    ''' <remarks></remarks>
    Private Sub CloseFRM()

        Try

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Private Sub - Rotinas de Ação Grid de Relatórios"

    ''' <summary>
    ''' =================================================================================================
    ''' Rotina de Expansão da Rotina de Grupos
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping

        Try
            ' Each time the user finishes grouping columns, every group is expanded again so that
            ' all rows stay visible.
            GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' =================================================================================================  
    ''' Rotina de Impressão do Relatório
    ''' </summary>
    ''' <remarks></remarks>
    ''' =================================================================================================
    Private Function PrintRelatorioFRM() As Boolean

        ' The function returns False when the list is empty or printing throws. Its caller,
        ' btnMenuImprime_ItemClick, ignores the result.
        PrintRelatorioFRM = False

        Try

            'Verifica se Lista Está Sem Dados
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            'Define Cursor Impressão
            Cursor.Current = Cursors.WaitCursor

            ' The link gets a new PrintingSystem of its own. That same instance is disposed once
            ' the preview closes.
            Dim newLink As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            newLink.Component = GridControl2
            ' The report title is set in FuncoesDados before the header handler is attached and
            ' the document is built, so the title is in place when the header is created.
            FuncoesDados.TituloRelatorio = "Listagem de Plano de Contas"

            ' The marginal header comes from the shared FuncoesDados handler. Only the footer is
            ' built locally below.
            AddHandler newLink.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page number and [Pages #] the total page count, for example "Página 3
            ' of 7".
            footer.Content.Add("Página [Page #] of [Pages #]")
            ' BrickAlignment.Near sets the footer's line alignment to the near side.
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Passing Nothing as the header leaves only the footer defined in this
            ' PageHeaderFooter.
            Dim pageHeaderFooter As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)

            ' Figura is assigned from PictureBox1 before CreateDocument runs. If the image is not
            ' a Bitmap, CType throws and the Catch reports the error.
            Figura = CType(PictureBox1.Image, Bitmap)

            newLink.PageHeaderFooter = pageHeaderFooter

            ' All four margins are set to 5.
            newLink.Margins.Bottom = 5
            newLink.Margins.Top = 5
            newLink.Margins.Left = 5
            newLink.Margins.Right = 5

            ' CreateDocument must run before ShowPreviewDialog. The preview is modal, so the
            ' disposal calls below run only after the user closes it.
            newLink.CreateDocument()
            newLink.ShowPreviewDialog()
            newLink.PrintingSystem.Dispose()
            newLink.Dispose()

            PrintRelatorioFRM = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            'Normaliza Cursor da Tela
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "Private Sub - Atualiza Tela"

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina pintura de Formulário
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Private Sub - Rotinas de Ação Menu Superior"

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina de Clique do Botão Fim Menu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            ' The end menu button and the Escape key both close the form through this same
            ' routine.
            Call CloseFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina de Clique do Botão Imprime
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick

        Try

            ' The Boolean result from PrintRelatorioFRM is discarded. Empty-list and error
            ' messages are shown inside that function.
            Call PrintRelatorioFRM()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina de Clique do Botão Exportar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick

        Try

            ' DataRowCount counts the data rows in GridView1. At zero the export is skipped and a
            ' "Lista sem dados" message is shown instead.
            If GridView1.DataRowCount > 0 Then
                ' The Excel export receives GridControl2, while the HTML and text exports receive
                ' GridView1. Each export passes a default folder, a file name and a file-type
                ' filter.
                FuncoesDados.ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "ListagemPlanoDeContas.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina de Clique do Botão Exportar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then
                ' The HTML export uses the same default folder as the Excel export, with its own
                ' file name and filter.
                FuncoesDados.ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemPlanoDeContas.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ==========================================================================================================================
    ''' Rotina de Clique do Botão Exportar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' ==========================================================================================================================
    ''' <remarks></remarks>
    Private Sub btnMenuExportarTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTxt.ItemClick

        Try

            If GridView1.DataRowCount > 0 Then
                ' The text export also passes an empty string and True after the filter. These are
                ' the only extra arguments among the three exports.
                FuncoesDados.ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "ListagemPlanoDeContas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
