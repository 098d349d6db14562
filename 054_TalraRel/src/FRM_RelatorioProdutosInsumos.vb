' Runs the supply-spending report: the user picks a date range, grouping options and, with a
' multi-store licence, stores, then Filtrar sends them to the stored procedure
' Proc_Rel_13_GastosInsumos and binds the result to GridControl1. The grouping checkboxes drive
' ConfiguraColunas, which rebuilds GridView2's group levels. GridView5 holds the store list, with
' its Marcar column toggled in bulk by MarcaDesmarca. CarregandoTela is shared state that keeps
' the checkbox handlers from regrouping while PageLoad sets defaults. Loaded results can be
' previewed for printing or exported to Excel, text or HTML.
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrinting
Partial Public Class FRM_RelatorioProdutosInsumos

    'Local para armazenar auxiliar para marcar e desmarcar grid
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether GridView5's store groups are expanded. It starts True, and each right-click
    ''' in GridView5_MouseDown flips it.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True

    'Variaveis Para Lojas
    Dim SelecaoLojasC As String = ""
    'Variáveis para configuração
    Dim SelecaoLojas As String = ""
    'local que evita execucoes dos controles antes do carregamento da tela
    Dim CarregandoTela As Boolean = True
    'indica se o foco inicial ja foi posto na data inicial
    Dim FocoInicialDado As Boolean = False

#Region "Configuração e Carregamento da Tela"
    ''' <summary>
    ''' Registers the skin assembly, then runs PageLoad and closes the form when PageLoad reports
    ''' failure; any other exception is swallowed here.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosInsumos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'controle de skins
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            ' Lets pending window messages run before the load handler returns.
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The return value starts as False and becomes True only at the end of the Try, so any
    ''' exception while setting up leads the Load handler to close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            'form e funçoes de erro
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Comissoes"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'zera os campos
            LimpaCampos()

            'cursor 
            Cursor = Cursors.WaitCursor

            ' The date fields stay disabled while setup runs and are re-enabled once the
            ' checkboxes have their defaults.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' In multi-store mode, store grouping starts at level 0 and the store list is loaded
            ' into GridControlLojas. Otherwise the store column, checkbox and store panel are all
            ' hidden.
            If Licenca_Multilojas = True Then
                'lojas
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                'lojas
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If


            ' Setting these raises the shared CheckedChanged handler, but CarregandoTela is still
            ' True, so ConfiguraColunas returns at once; grouping is applied a single time further
            ' down.
            ChkFornecedor.Checked = False
            chkGrupo.Checked = True
            chkSubgrupo.Checked = True
            ChkCortesias.Checked = False

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' When hidden, the courtesy checkbox stays unchecked, so the procedure always receives
            ' the unchecked value for that parameter.
            If Config.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If

            'MarcaDesmarca
            MarcaDesmarca()

            ' The flag must be cleared before ConfiguraColunas, which exits immediately while it
            ' is True.
            CarregandoTela = False

            ConfiguraColunas()

            'cursor 
            Cursor = Cursors.Default

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Clearing it again in Finally keeps the checkboxes working even if setup failed
            ' partway.
            CarregandoTela = False
        End Try
    End Function

    Private Sub LimpaCampos()
        'Dados Fixos
        Try
            ' ToShortDateString drops the time part, and the string converts back to a Date,
            ' giving today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Botões principais"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the period, builds the store list and the EXECUTE command, then loads the grid.
    ''' Returns False on an invalid period, no store chosen, a failed load or an exception, and True
    ''' otherwise, even when no rows come back.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Try

            Dim i As Integer

            'cursor 
            Cursor = Cursors.WaitCursor

            'valida as datas
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                ' The invalid period is reported inside VerificaPeriodoValido, so here only focus
                ' is moved.
                txtDataInicio.Focus()
                Return False
            End If

            'Loja
            SelecaoLojasC = String.Empty

            If Licenca_Multilojas Then
                ' Collects the code of each GridView5 row whose Marcar cell displays "Checked",
                ' each followed by a comma. For example, marked stores 1 and 3 give "1,3,".
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = GridView5.GetRowCellDisplayText(i, "Código Loja") & ","
                        Else
                            SelecaoLojasC = SelecaoLojasC & GridView5.GetRowCellDisplayText(i, "Código Loja") & ","
                        End If
                    End If
                Next
            Else
                ' A single-store licence uses only the default store, with no trailing comma.
                ' Concatenating with "" turns the value into a string.
                SelecaoLojasC = "" & ComCLS.ConfigLojaPadrao
            End If

            ' Empty only in multi-store mode when no store row is marked.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Return False
            Else
                'ok
            End If

            lblAguarde.Visible = True
            'cursor 
            Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            'atribui valores as variáveis de acordo com o escolhido pelo usuário
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            ' These shared date values are set in the formatted form here, and PrintRelatorio
            ' later overwrites them with the raw field text.
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            Dim sComando As String

            ' Argument order must match the procedure: start date, end date, then flags for group,
            ' subgroup, supplier, store and courtesy, then the store list in quotes, e.g. '1,3,'.
            ' All values are joined into the command text.
            sComando = "EXECUTE [Proc_Rel_13_GastosInsumos] " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & "," & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & "," & crtBooleano(chkGrupo.Checked) & "," & crtBooleano(chkSubgrupo.Checked) & "," & crtBooleano(ChkFornecedor.Checked) & "," & crtBooleano(chkLoja.Checked) & "," & crtBooleano(ChkCortesias.Checked) & ",'" & SelecaoLojasC & "'"

            'grava comando para consulta
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", sComando)

            ' CarregaGridTotalLocal runs the command and binds GridControl1. On False the Finally
            ' block still hides the wait label.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, sComando, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatório !", 3, Config.paf_nome)
                Return False
            End If

            'cursor 
            Cursor = Cursors.Default
            lblAguarde.Visible = False

            'aviso caso nenhumm registro tenha sido encontrado
            If GridView2.DataRowCount = 0 Then
                ' An empty result is not treated as a failure; the method still returns True.
                MontaMsgBox("Nenhum registro foi encontrado !", 2, Config.paf_nome)
                txtDataInicio.Focus()
            Else
                'ok
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Finally runs on every exit, including the early Returns above, so the label and
            ' cursor are always restored.
            lblAguarde.Visible = False
            'cursor 
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                ' Escape closes the form through the same path as the exit button.
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Resets the dates to today before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Grid setado para expandir grupos sempre ao carregar um novo grupo"
    ''' <summary>
    ''' Grouping ends after each ConfiguraColunas rebuild, so every new group level opens fully
    ''' expanded.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Impressao"

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintRelatorio()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds a print preview of GridControl1. Before CreateDocument it sets the shared values
    ''' TituloRelatorio, arzDataUmRelatorio, arzDataDoisRelatorio and Figura, and attaches
    ''' Link_CreateInnerPageHeaderArea to the marginal header event. Returns False on an empty grid
    ''' or an exception.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False

        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If


            'cursor 
            Cursor.Current = Cursors.WaitCursor

            Dim ps As New PrintingSystem()
            Dim link As New PrintableComponentLink(ps)

            link.Component = GridControl1
            TituloRelatorio = "Gastos com Insumos Vendidos"
            ' The raw field text replaces the formatted dates that Filtrar stored.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            'adiciona paginações
            Dim footer As New PageFooterArea()
            ' [Page #] is the page number and [Pages #] the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = BrickAlignment.Center
            ' Only a footer is supplied; the header slot is Nothing because the marginal header
            ' comes from the event handler.
            Dim pageHF As PageHeaderFooter = New PageHeaderFooter(Nothing, footer)

            Figura = PictureBox1.Image

            link.PageHeaderFooter = pageHF

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Right = 5
            link.Margins.Left = 5

            ' The document is built only after the handler, footer and margins are set, so all of
            ' them apply.
            link.CreateDocument()

            link.ShowPreviewDialog()

            ' ShowPreviewDialog is modal, so disposal happens only after the preview closes.
            link.Dispose()
            ps.Dispose()

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            'cursor 
            Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Runs on every repaint, but focus goes to the start date only on the first paint.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosInsumos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If FocoInicialDado = True Then Exit Sub
            FocoInicialDado = True
            txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

#Region "Botoes para marcar e desmarcar GRid e combo"
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Try
            'marca e desmara todos
            Dim i As Integer

            For i = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos = True Then
                btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Configuração das colunas"
    Private Sub ChkFornecedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkFornecedor.CheckedChanged, _
                                                                                                                ChkCortesias.CheckedChanged, _
                                                                                                                chkGrupo.CheckedChanged, _
                                                                                                                chkSubgrupo.CheckedChanged, _
                                                                                                                chkLoja.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds GridView2's group levels from the checkboxes in a fixed order: store, supplier,
    ''' group, subgroup. GroupCount hands out consecutive indexes, so with store off and supplier
    ''' and group on, supplier gets 0 and group gets 1. It does nothing during load.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            If CarregandoTela = True Then Exit Sub

            lblAguarde.Visible = True
            'cursor 
            Cursor = Cursors.WaitCursor
            System.Windows.Forms.Application.DoEvents()

            ' Unbinding clears the loaded results, so after any checkbox change the user must
            ' filter again to see data.
            GridControl1.DataSource = Nothing

            GridView2.ClearGrouping()

            Dim GroupCount As Integer = 0

            If chkLoja.Checked = True Then
                ' Each column is made visible, given its index and grouped, then hidden again, so
                ' it appears only as a group level. Unchecked columns are simply hidden.
                ColLoja.Visible = True
                ColLoja.GroupIndex = GroupCount
                ColLoja.Group()
                ColLoja.Visible = False
                GroupCount += 1
            Else
                ColLoja.Visible = False
            End If

            If ChkFornecedor.Checked = True Then
                ColFornecedor.Visible = True
                ColFornecedor.GroupIndex = GroupCount
                ColFornecedor.Group()
                ColFornecedor.Visible = False
                GroupCount += 1
            Else
                ColFornecedor.Visible = False
            End If

            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = GroupCount
                ColGrupo.Group()
                ColGrupo.Visible = False
                GroupCount += 1
            Else
                ColGrupo.Visible = False
            End If

            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = GroupCount
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                GroupCount += 1
            Else
                ColSubgrupo.Visible = False
            End If

            ' Grouped columns are also kept out of the row area.
            GridView2.OptionsView.ShowGroupedColumns = False
            GridView2.RefreshData()

            System.Windows.Forms.Application.DoEvents()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            'cursor 
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Exportar Relatório para Excel"
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            ' Exports the whole grid using the default folder, file name and file filter; an empty
            ' grid is rejected first.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioGastosInsumos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioGastosInsumos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioGastosInsumos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' A right-click anywhere in the store grid collapses all store groups or expands them again,
    ''' alternating on each click.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
