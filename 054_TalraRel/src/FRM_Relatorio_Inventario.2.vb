' Builds an inventory report form: the user picks a date range and, with the multi-store licence,
' the stores to include, and the grid is filled from the Proc_Rel_41_Inventario procedure.
' PageLoad runs once on load to set defaults, tick the store grid and build the grouping, and the
' grid layout is rebuilt by ConfiguraColuna whenever a grouping checkbox changes. Filtrar turns
' the checked stores into a Loja filter and into export suffixes. Those suffixes are then shared
' through form-wide variables with the print title and the export file names. Printing and the
' export buttons refuse to run while the result grid is empty.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports MenuPAF
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports RenbeTia
Imports DevExpress.XtraCharts

Partial Public Class FRM_Relatorio_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaração de Variavel"

#End Region

#Region "Page Load"
    ''' <summary>
    ''' Registers the custom skin assembly before anything is drawn, then closes the form straight
    ''' away when PageLoad reports a failure, so a half-initialised report is never shown.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            Dim Carregar_Tela As Boolean = PageLoad()
            If Carregar_Tela = False Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Carrega Dados Tela"
    ''' <summary>
    ''' Returns True only when every setup step finished. On an exception the error is shown and
    ''' logged, the result stays False, and the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        '============================================================================================================
        ' Rotina   : PageLoad       
        ' Objetivo : Carrega Dados Formulario
        '============================================================================================================
        Dim RetPageLoad As Boolean = False
        Try
            '04.0.1
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Inventario"
            ' Records the screen and executable names that MontaMsgErro and MontaInsertErro use to
            ' tag any error raised from here on.
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            ' The date boxes stay disabled while the store grid and checkboxes are being set up
            ' and are only re-enabled near the end.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With the multi-store licence the store grid is filled; otherwise the store panel is
            ' hidden, and Filtrar later uses the configured store instead.
            If Licenca_Multilojas Then
                '05.2.1
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            ' Default grouping is by inventory code, with the reason column shown. Each assignment
            ' can raise chkLoja_CheckedChanged, so ConfiguraColuna is guarded by CarregandoTela.
            chkOperador.Checked = False
            chkInventario.Checked = True
            chkGrupo.Checked = False
            chkSubgrupo.Checked = False
            chkEstoque.Checked = False
            chkMotivo.Checked = True
            chkTotalizadorValor.Checked = False
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Runs the mark-all toggle once so the store grid starts in a known state and the
            ' button caption shows the opposite action.
            MarcandoGradeLoja()
            ' The flag is cleared before ConfiguraColuna because that method exits at once while
            ' CarregandoTela is True. The layout is then built exactly once, using the defaults
            ' above.
            CarregandoTela = False
            ConfiguraColuna()
            Me.Cursor = Cursors.Default
            RetPageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Cleared again in Finally, so a failure part-way through setup cannot leave the
            ' checkboxes permanently unable to rebuild the grid.
            CarregandoTela = False
        End Try
        Return RetPageLoad
    End Function
#End Region

#Region "Limpa Campos"
    Private Sub LimpaTxtTela()
        '04.0.1
        Try
            ' Both dates start as today. The short-date string is converted back to a DateTime,
            ' which drops the time of day.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "Filtrar"
    ''' <summary>
    ''' Returns True after the grid has been loaded, even when no rows came back. An invalid period,
    ''' no store chosen or a failed grid load leave the result False.
    ''' </summary>
    Private Function Filtrar() As Boolean
        '===============================================================================================
        'Rotina   : Filtrar
        'Objetivo : Gera relatório de inventário
        '===============================================================================================
        Dim RetFiltrar As Boolean = False
        Try
            Dim Str, DtF, DtI As String
            Dim count As Integer
            DtI = Nothing
            DtF = Nothing
            '04.0.1
            'informa intervalo válido
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            SelecaoLoja = VazioTxt
            SelecaoLojaC = VazioTxt
            Me.Cursor = Cursors.WaitCursor
            ' Single-store mode builds the filter from the configured store alone. Note that no
            ' space follows the equals sign here, unlike the multi-store branch.
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(I.Loja =" & ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja).ToString("00")
            Else
                ' Walks every row of the store grid and compares the displayed text of the Marcar
                ' cell with "Checked". Each ticked store adds an OR term to the filter and a
                ' two-digit code to the export suffix. For example, with stores 1 and 3 ticked
                ' this gives "(I.Loja = 1 OR I.Loja = 3" and "LJ01-03".
                For count = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(count, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(I.Loja = " & GridView5.GetRowCellDisplayText(count, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(count, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR I.Loja = " & GridView5.GetRowCellDisplayText(count, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(count, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' An empty filter means no store was ticked. The user is told and focus moves to the
            ' store grid, and the closing parenthesis has not yet been added at this point.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If


            ' The parenthesis closes the group only after the loop, so that every OR term sits
            ' inside it.
            SelecaoLojaC = SelecaoLojaC & ")"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            'coloca na data de planilha para exportar
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' SelecaoLoja is the same filter with the "I." alias stripped, for example "(Loja = 1
            ' OR Loja = 3)", for use where the query has no alias.
            SelecaoLoja = Replace(SelecaoLojaC, "I.", "") 'Localizando a coluna Loja da primeira Table(dbo.Produtos) para
            'colocar o Alias I. na frente na hora do filtro avançado da segunda tabela(dbo.Estoque Cadastro)
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and the cursor repaint before the query blocks the UI thread.
            Application.DoEvents()

            'Parametros
            DtI = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            DtF = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            Str += "SELECT "
            Str += "    I.[Loja], "
            Str += "    I.[Código Inventario], "
            Str += "    I.[Operador], "
            Str += "    I.[Data], "
            Str += "    E.[Grupo], "
            Str += "    E.[Subgrupo], "
            Str += "    I.[Código Produto], "
            Str += "    E.[Nome Produto], "
            Str += "    I.[Inventário], "
            Str += "    I.[Estoque], "
            Str += "    I.[Diferença], "
            Str += "    ISNULL(I.[Unidade], E.[Unidade]) 'Unidade', "
            Str += "    I.[Valor], "
            Str += "    I.[Motivo], "
            Str += "    CAST(I.[Código Estoque] AS nvarchar) + ' - ' + ISNULL(EC.[Nome Estoque], 'ESTOQUE CENTRAL') 'Código Estoque' "
            Str += "FROM "
            Str += "    [Inventario] I LEFT OUTER JOIN Estoque E ON I.[Código Produto] = E.[Código Produto] AND I.Loja = E.Loja LEFT OUTER JOIN [Estoque Cadastro] EC ON I.[Código Estoque] = EC.[Código Estoque] AND I.Loja = EC.Loja "
            Str += "WHERE "
            Str += "    I.Data >= " & DtI & " AND I.Data <= " & DtF & " AND " & SelecaoLojaC & Space(1)
            Str += "ORDER BY "
            Str += "    I.[Código Produto]"

            ' Str is replaced by the stored-procedure call, so this EXEC is what actually runs.
            ' The store filter is passed as a quoted string, with its single quotes doubled so
            ' that it stays one literal.
            Str = "EXEC [Proc_Rel_41_Inventario] " & DtI & "," & DtF & ",'" & Replace(SelecaoLojaC, "'", "''") & "'"

            ' Writes the final command text to a fixed local file before it is executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Str)

            'Executa Procedure que Retorna os Dados Tela
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Str, Configuracoes.Config.TemWEB) Then
                MsgBox("Erro ao carregar grade !", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            Application.DoEvents()
            ' Column widths are fitted after the data arrives. An empty result is reported, and
            ' focus goes back to the start date.
            GridView2.BestFitColumns()
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
                txtDataInicio.Focus()
            End If
            RetFiltrar = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including early returns, so the wait label and the wait
            ' cursor are always reset.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return RetFiltrar
    End Function
#End Region

#Region "Evento Form"
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form through the same path as the exit button.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        Finally

        End Try

    End Sub
    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Eventos"

    ''' <summary>
    ''' Empties the result grid by removing its data source.
    ''' </summary>
    Private Sub LimpaProdutos()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the store grid fully expanded after any regrouping.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Imprimir FRM"

    ''' <summary>
    ''' Prints the result grid in landscape through a preview dialog. It returns False when the grid
    ''' is empty or when building the document fails.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        '===================================================================================================
        'Rotina   : PrintRelatorioFRM
        'Objetivo : Imprimi FRM
        '===================================================================================================
        Dim RetPrint As Boolean = False
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            Dim link As New PrintableComponentLink(New PrintingSystem())
            Dim Area As PageFooterArea
            Dim Head As PageHeaderFooter
            link.Component = GridControl1 ' Specify the control to be printed.
            ' The report title adds the store codes from the last Filtrar in multi-store mode. For
            ' example, "LJ01-03" becomes "Inventário Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Inventário"
            Else
                TituloRelatorio = "Inventário" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The header handler is attached before CreateDocument, because that call raises
            ' CreateMarginalHeaderArea while the pages are built. TituloRelatorio and Figura are
            ' assigned beforehand for the same reason.
            AddHandler link.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Area = New PageFooterArea()
            ' [Page #] is the current page and [Pages #] the total page count.
            Area.Content.Add("Página [Page #] of [Pages #]")
            Area.LineAlignment = BrickAlignment.Near
            ' The header/footer object takes no header content and uses Area as its footer, so
            ' every page carries the page-number line.
            Head = New PageHeaderFooter(Nothing, Area)

            'carrega logo da empresa para a figura
            Figura = PictureBox1.Image
            link.PageHeaderFooter = Head
            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 10
            link.Margins.Right = 10
            link.Landscape = True
            link.CreateDocument()
            ' ShowPreviewDialog blocks until the preview is closed, after which the printing
            ' system and the link are disposed.
            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()
            RetPrint = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
        Return RetPrint
    End Function
#End Region

#Region "Eventos Form"

    ''' <summary>
    ''' Detaches itself on the first paint, so focus moves to the start date only once and later
    ''' repaints do not steal focus.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Botão Marca Todas Lojas e Desmarca Todas Lojas"
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Works as a toggle. It writes the current ArmazenaMarcado value to every Marcar cell, then
    ''' flips the flag and sets the button caption to the next action. With the flag True, all rows
    ''' are ticked, the caption becomes "Desmarca Todas" and the next click unticks them.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim Cont As Integer
            For Cont = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(Cont, "Marcar", ArmazenaMarcado)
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
#End Region

#Region "GridView5 (Grid Loja)"

    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' A right-click on the store grid switches between collapsing and expanding all
            ' groups. ArmazenaExpandeLoja remembers which state comes next.
            If e.Button = MouseButtons.Right Then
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

#End Region

#Region "Configura Coluna Grid"
    ''' <summary>
    ''' Every grouping or display checkbox shares this handler, so any change rebuilds the whole
    ''' grid layout.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged, chkMotivo.CheckedChanged, chkOperador.CheckedChanged, chkInventario.CheckedChanged, chkTotalizadorValor.CheckedChanged, chkEstoque.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds GridView2 from scratch each time: it clears the grouping and group summaries, then
    ''' regroups in a fixed order in which each optional level takes the next index. The order is
    ''' store (multi-store only), date, operator, inventory, stock, group and subgroup. For example,
    ''' with multi-store and only chkInventario ticked, Loja is 0, Data is 1 and Inventario is 2.
    ''' </summary>
    Private Sub ConfiguraColuna()
        '04.0.1
        Try
            Dim GroupId, Cont, Cont2, ContAux As Integer
            ' Skipped while CarregandoTela is set, so that the checkbox defaults assigned in
            ' PageLoad do not each trigger a rebuild.
            If CarregandoTela = True Then Exit Sub
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()
            '=============================================================================================
            'Totalizador Lojas
            '=============================================================================================
            ContAux = 0
            ' Counts the ticked stores into ContAux. The count is not read later in this method.
            If Licenca_Multilojas Then
                For Cont = 0 To GridView5.DataRowCount - 1
                    '05.2.1
                    If GridView5.GetRowCellDisplayText(Cont, "Marcar") = "Checked" Then
                        ContAux = ContAux + 1
                    End If
                Next
            End If
            '04.0.1
            GroupId = 0
            Cont2 = 0
            'loja
            If Licenca_Multilojas Then
                ' Each grouped column is made visible, grouped and then hidden again. Hiding it
                ' has no effect on the grouping, because ShowGroupedColumns is turned off below.
                ColLoja.Visible = True
                ColLoja.GroupIndex = GroupId
                ColLoja.Group()
                ColLoja.Visible = False
                GroupId = GroupId + 1
            Else
                ColLoja.Visible = False
            End If
            'data
            ColData.Visible = True
            ColData.GroupIndex = GroupId
            ColData.Group()
            ColData.Visible = False
            GroupId = GroupId + 1
            'operador
            If chkOperador.Checked = True Then
                ColOperador.Visible = True
                ColOperador.GroupIndex = GroupId
                ColOperador.Group()
                ColOperador.Visible = False
                GroupId = GroupId + 1
            Else
                ColOperador.Visible = False
            End If
            'inventário
            If chkInventario.Checked = True Then
                ColInventario.Visible = True
                ColInventario.GroupIndex = GroupId
                ColInventario.Group()
                ColInventario.Visible = False
                GroupId = GroupId + 1
            Else
                ColInventario.Visible = False
            End If
            'estoque
            If chkEstoque.Checked = True Then
                ColEstoque.Visible = True
                ColEstoque.GroupIndex = GroupId
                ColEstoque.Group()
                ColEstoque.Visible = False
                GroupId = GroupId + 1
            Else
                ColEstoque.Visible = False
            End If
            'grupo
            If chkGrupo.Checked = True Then
                ColGrupo.Visible = True
                ColGrupo.GroupIndex = GroupId
                ColGrupo.Group()
                ColGrupo.Visible = False
                GroupId = GroupId + 1
            Else
                ColGrupo.Visible = False
            End If
            'subgrupo
            If chkSubgrupo.Checked = True Then
                ColSubgrupo.Visible = True
                ColSubgrupo.GroupIndex = GroupId
                ColSubgrupo.Group()
                ColSubgrupo.Visible = False
                GroupId = GroupId + 1
            Else
                ColSubgrupo.Visible = False
            End If


            ' The detail columns get consecutive visible positions starting at 0, from code
            ' through value. Motivo, when shown, takes the next position after Valor.
            ColCodigo.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColProduto.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColQtdeContada.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColQtdeAtual.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColDiferenca.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColUnidade.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            ColValor.VisibleIndex = Cont2
            Cont2 = Cont2 + 1
            If chkMotivo.Checked = True Then
                ColMotivo.Visible = True
                ColMotivo.VisibleIndex = Cont2
            Else
                ColMotivo.Visible = False
            End If

            ' The per-group sum of Valor, formatted to two decimals, is added only when
            ' chkTotalizadorValor is ticked. GroupSummary was cleared above, so unticking it
            ' removes the sum.
            If chkTotalizadorValor.Checked Then
                GridView2.GroupSummary.Add(SummaryItemType.Sum, "Valor", GridView2.Columns("Valor"), "{0:n2}")
            End If

            GridView2.OptionsView.ShowGroupedColumns = False

            ' The view is refreshed and the columns refitted so the new grouping and summaries are
            ' drawn at once.
            GridView2.RefreshData()
            GridView2.BestFitColumns()
            Application.DoEvents()
        Catch ex As Exception
            '04.0.1
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' The wait label and cursor are reset on every path, including the early exit during
            ' setup.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Exportação Configuração"
    ''' <summary>
    ''' Exports the grid to Excel under the default report folder. The file name combines the date
    ''' and store suffixes set by the last Filtrar.
    ''' </summary>
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' HTML export of the view, using the same date-and-store file name.
    ''' </summary>
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' TXT export of the view, using the same composed file name. The last two arguments are passed
    ''' through to ExportaRelatoriosTXT unchanged.
    ''' </summary>
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTInventario" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "BarManager"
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

    ''' <summary>
    ''' The toolbar export buttons use a fixed file name instead of the date-and-store name, and
    ''' they also refuse to export an empty grid.
    ''' </summary>
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioInventario.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' HTML export from the toolbar, with the fixed name RelatorioInventario.html.
    ''' </summary>
    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioInventario.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' TXT export from the toolbar, with the same trailing arguments as the composed-name version.
    ''' </summary>
    Private Sub btnMenuExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTxt.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioInventario.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
