' Runs the CMV (cost of goods sold) sales report: the user picks a date range, the stores and
' grouping options, and the grid fills from a stored procedure call. On load, PageLoad sets the
' dates and store controls, then clears CarregandoTela so that checkbox changes can rebuild the
' grid grouping through ConfiguraColunas. Filtrar checks the period and turns the checked store
' rows into a filter string. It writes the procedure call to a text file and loads the result into
' GridControl1, which GridView2 displays. Printing and the Excel, TXT and HTML exports all read
' that same loaded grid.
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraGrid
Imports ClassesMisterChefNet

Partial Public Class FRM_RelatorioProdutosCMV
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the custom skin assembly and then runs PageLoad. If PageLoad reports failure, the
    ''' form closes before it is shown. Any exception raised here is swallowed.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            ' PageLoad returns False whenever its own try block fails, so a setup error ends in
            ' closing the form rather than leaving a half-configured screen.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finishes. The error class receives the form and
    ''' program names first, so errors reported later are tagged with them.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            'Carregando Classe de Erros
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de CMV"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            'Deixando os campos vazios
            LimpaCampos()
            ' Cursor
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store list and options are being prepared,
            ' and are enabled again near the end of setup.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store license, the store column becomes the first grid group and the
            ' store checkbox starts checked. Without one, the store column, the checkbox and the
            ' store selection panel are all hidden.
            If FuncoesDados.Licenca_Multilojas Then
                ColLoja.GroupIndex = 0
                ColLoja.Visible = True
                chkLoja.Visible = True
                chkLoja.Checked = True

                'Carregando as Lojas
                FuncoesDados.CarregaLojasRelatorios(GridControlLojas)
            Else
                ColLoja.GroupIndex = -1
                ColLoja.Visible = False
                chkLoja.Visible = False
                chkLoja.Checked = False

                OutlookPanelLojas.Visible = False
            End If

            chkGrupo.Checked = True
            chkSubgrupo.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The courtesy filter checkbox is shown only when the configuration marks courtesy
            ' sales as exclusive.
            If Not Config.Config_Vendas_Cortesia_Exclusiva Then
                ChkCortesias.Visible = False
            End If

            ' Sets every store row's mark to the current MarcarTodos value and flips the flag, so
            ' the button text then describes the next click.
            MarcaDesmarca()

            ' ConfiguraColunas does nothing while CarregandoTela is True. The checkbox assignments
            ' above therefore change the grouping only once the flag is cleared here.
            CarregandoTela = False
            ConfiguraColunas()
            Me.Cursor = Cursors.Default

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' The flag is cleared again in Finally, so a failure part-way through setup still lets
            ' later checkbox changes rebuild the grouping.
            CarregandoTela = False
        End Try
    End Function

    ''' <summary>
    ''' Resets both period dates to today. The short date string is converted back to a DateTime,
    ''' which drops the time of day.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtDataInicio.DateTime = Microsoft.VisualBasic.Now.ToShortDateString
            txtDataFim.DateTime = Microsoft.VisualBasic.Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report and loads it into GridControl1. It returns False when the period is
    ''' invalid, no store is selected, the grid load fails or an exception occurs. It returns True
    ''' even when the query brings back no rows, after telling the user so.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim strGrupo As String
        Dim strSql As String
        Dim strGroupBy As String
        Dim strCampos As String
        Dim strWhere As String
        Dim i As Integer

        Filtrar = False

        Try
            ' An invalid period stops the run here, before any store filter or shared date field
            ' is touched.
            If Not FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ' Both store filter strings are shared fields, so they are reset on each run to avoid
            ' carrying over a previous selection.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            'Responsável pela seleção das Lojas para as Querys
            If FuncoesDados.Licenca_Multilojas Then
                ' Reads the mark column as display text and keeps only rows showing "Checked". It
                ' appends each store code, so stores 1 and 3 give "(C.Loja IN (1,3" at this point.
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja IN (" + GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + "," + GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
                ' Closes the IN list; "(C.Loja IN (1,3" becomes "(C.Loja IN (1,3)". With no stores
                ' marked, the string stays empty and the check below stops the run.
                If SelecaoLojasC <> "" Then
                    SelecaoLojasC = SelecaoLojasC + ")"
                End If
            Else
                'Rotina utilizada apartir da NFCe (IdLoja)
                SelecaoLojasC = "(C.Loja =" + ClasseFuncoesGerais.ConfigLoja
            End If
            ' Only the multi-store branch can leave the filter empty, because the single-store
            ' branch always writes the configured store.
            If SelecaoLojasC = "" Then
                FuncoesDados.MontaMsgBox("Escolha alguma loja!", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Adds the outer parenthesis for both branches. The multi-store example becomes
            ' "(C.Loja IN (1,3))" and the single-store form becomes "(C.Loja =5)" for store 5.
            SelecaoLojasC = SelecaoLojasC + ")"
            ' Derives the product-table version of the filter by swapping the alias, giving
            ' "(P.Loja IN (1,3))". This version is passed to the procedure below.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "P.")

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' Lets the "please wait" label and the wait cursor paint before the long-running query
            ' starts.
            Application.DoEvents()

            ' Both report dates are stored on shared FuncoesDados fields in database format with
            ' "-" separators. ImprimeProdutos later overwrites the same fields with the raw text
            ' of the date editors.
            FuncoesDados.arzDataUmRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            FuncoesDados.arzDataDoisRelatorio = FuncoesDados.Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            If Not chkCustoAtual.Checked Then
                strGrupo = "P.[Preço Compra] / P.[Dividido por]"
            Else
                strGrupo = "E.[Preço Compra] / E.[Dividido por]"
            End If

            'Campos que serão utilizados na consulta
            strCampos = "	P.[Código Produto], " + vbNewLine

            strCampos = strCampos + "	P.[Nome Produto], " + vbNewLine

            If chkLoja.Checked Then
                strCampos = strCampos + "	P.Loja, " + vbNewLine
            End If

            If chkGrupo.Checked Then
                strCampos = strCampos + "	P.Grupo, " + vbNewLine
            End If

            If chkSubgrupo.Checked Then
                strCampos = strCampos + "	P.Subgrupo, " + vbNewLine
            End If

            strCampos = strCampos + "	Sum(P.Quantidade) 'Qtde Venda', " + vbNewLine
            strCampos = strCampos + "	Sum((" + strGrupo + ") * P.[Quantidade]) / Sum(P.Quantidade) 'CMV', " + vbNewLine
            strCampos = strCampos + "	100 * (Sum((" + strGrupo + ") * P.Quantidade) / Sum(P.Preço * P.Quantidade)) '% CMV', " + vbNewLine
            strCampos = strCampos + "	Sum((" + strGrupo + ") * P.Quantidade) 'Total Custo', " + vbNewLine
            strCampos = strCampos + "	Sum(P.Preço * P.Quantidade) / Sum(P.Quantidade) 'Preço Venda', " + vbNewLine
            strCampos = strCampos + "	Sum(P.Preço * P.Quantidade) 'Total Vendas', " + vbNewLine
            strCampos = strCampos + "	(Sum(P.Preço * P.Quantidade) - Sum((" + strGrupo + ") * P.Quantidade)) / Sum(Quantidade) 'Margem Contribuição', " + vbNewLine
            strCampos = strCampos + "	Sum(P.Preço * P.Quantidade) - Sum((" + strGrupo + ") * P.Quantidade) 'Total Margem', " + vbNewLine

            'Condições que serão utilizadas na consulta
            strWhere = "WHERE " + vbNewLine
            strWhere = strWhere + "	P.Composição = 0 And " + vbNewLine

            If ChkCortesias.Checked Then
                strWhere = strWhere + "	P.Cortesia = 0 And " + vbNewLine
            End If

            strWhere = strWhere + "	P.[Data Caixa] >= " + FuncoesDados.arzDataUmRelatorio + " And " + vbNewLine
            strWhere = strWhere + "	P.[Data Caixa] <= " + FuncoesDados.arzDataDoisRelatorio + " And " + vbNewLine
            strWhere = strWhere + SelecaoLojas + " And " + vbNewLine

            If Not chkCustoAtual.Checked Then
                strWhere = strWhere + "	P.[Preço Compra] > 0 And " + vbNewLine
            Else
                strWhere = strWhere + "	E.[Preço Compra] > 0 And " + vbNewLine
            End If

            strWhere = strWhere + "	P.Preço > 0 " + vbNewLine

            'Subquery para obter a porcentagem do produto de acordo com o total de produtos vendidos.
            If Not chkCustoAtual.Checked Then
                strCampos = strCampos + "	100 * (Sum(P.Quantidade) / (SELECT Sum(P1.Quantidade) FROM Produto P1 (nolock) INNER JOIN [Estoque] E1 (nolock) On	P1.[Código Produto] = E1.[Código Produto] And	P1.[Loja] = E1.[Loja] " + Replace(strWhere, "P.", "P1.") + ")) '% Vendas Qtde' " + vbNewLine
            Else
                strCampos = strCampos + "	100 * (Sum(P.Quantidade) / (SELECT Sum(P1.Quantidade) FROM Produto P1 (nolock) INNER JOIN [Estoque] E1 (nolock) On	P1.[Código Produto] = E1.[Código Produto] And	P1.[Loja] = E1.[Loja] " + Replace(Replace(strWhere, "P.", "P1."), "E.", "E1.") + ")) '% Vendas Qtde' " + vbNewLine
            End If

            'Agrupamentos
            strGroupBy = "	P.[Código Produto], " + vbNewLine

            strGroupBy = strGroupBy + "	P.[Nome Produto], " + vbNewLine

            If chkLoja.Checked Then
                strGroupBy = strGroupBy + "	P.Loja, " + vbNewLine
            End If

            If chkGrupo.Checked Then
                strGroupBy = strGroupBy + "	P.Grupo, " + vbNewLine
            End If

            If chkSubgrupo.Checked Then
                strGroupBy = strGroupBy + "	P.Subgrupo" + vbNewLine
            End If

            strSql = "SELECT " + strCampos + vbNewLine
            strSql = strSql + "FROM " + vbNewLine
            strSql = strSql + "	[Produto] P (nolock)" + vbNewLine
            strSql = strSql + "	INNER JOIN [Estoque] E (nolock) On" + vbNewLine
            strSql = strSql + "		P.[Código Produto] = E.[Código Produto] And" + vbNewLine
            strSql = strSql + "		P.[Loja] = E.[Loja]" + vbNewLine
            strSql = strSql + strWhere + vbNewLine
            strSql = strSql + "GROUP BY " + vbNewLine
            strSql = strSql + strGroupBy

            ' The procedure receives both dates, then one flag each for current cost, store,
            ' group, subgroup and courtesy. The store filter comes last as a quoted string, with
            ' its single quotes doubled so that it stays a single SQL literal.
            strSql = "EXEC [Proc_Rel_12_ProdutoCMV] " &
                      FuncoesDados.arzDataUmRelatorio & "," &
                      FuncoesDados.arzDataDoisRelatorio & "," &
                      FuncoesDados.crtBooleano(chkCustoAtual.Checked) & "," &
                      FuncoesDados.crtBooleano(chkLoja.Checked) & "," &
                      FuncoesDados.crtBooleano(chkGrupo.Checked) & "," &
                      FuncoesDados.crtBooleano(chkSubgrupo.Checked) & "," &
                      FuncoesDados.crtBooleano(ChkCortesias.Checked) & ",'" &
                      Replace(SelecaoLojas, "'", "''") & "'"

            ' Writes the exact command text to a local file before it is executed.
            FuncoesDados.Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", strSql)

            ' Loads the command result into the report grid. A False return shows an error message
            ' and leaves the function early, and Finally then restores the cursor and label.
            If Not FuncoesDados.CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, strSql, Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar grade!", 2, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not treated as a failure. The user is told, and the focus goes
            ' back to the start date.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro foi encontrado!", 1, Config.paf_nome)
                txtDataInicio.Focus()
            End If

            Filtrar = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early exits after the wait label was shown,
            ' so the form never stays in the busy state.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Escape closes the form through the same path as the exit button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the dates before closing. Both the exit button and the Escape key end up here.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub LimpaProdutos()
        Try
            GridControl1.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every time the report grid is regrouped, all its groups are expanded so the product rows
    ''' stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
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
    ''' Every time the store grid is regrouped, all its groups are expanded too.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            ImprimeProdutos()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens a landscape print preview of the report grid with a page header and page numbering. It
    ''' returns False when the grid has no rows or when an exception occurs.
    ''' </summary>
    Private Function ImprimeProdutos() As Boolean
        ImprimeProdutos = False

        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())

            link.Component = GridControl1

            'Incluir cabeçalho e rodapé
            FuncoesDados.TituloRelatorio = "Venda de Produtos CMV"
            ' The header fields are set on shared FuncoesDados fields just before the header
            ' handler is attached. The dates here are the raw editor text, which replaces the
            ' database-format values that Filtrar stored.
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            AddHandler link.CreateMarginalHeaderArea, AddressOf FuncoesDados.Link_CreateInnerPageHeaderArea

            ' Cria o objeto de rodapé
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the page number and the page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            ' Only the footer area is supplied; the upper part of the page comes from the marginal
            ' header handler attached above.
            Dim RODAPE As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            FuncoesDados.Figura = PictureBox1.Image

            link.PageHeaderFooter = RODAPE

            link.Margins.Bottom = 5
            link.Margins.Top = 5
            link.Margins.Left = 5
            link.Margins.Right = 5

            link.Landscape = True
            ' The document must be created before the preview opens. The preview is modal, so the
            ' printing system and the link are disposed only after the user closes it.
            link.CreateDocument()

            link.ShowPreviewDialog()
            link.PrintingSystem.Dispose()
            link.Dispose()

            ImprimeProdutos = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The handler removes itself on the first paint, so the start date receives the focus once and
    ''' later repaints leave the focus alone.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosCMV_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosCMV_Paint
            txtDataInicio.Focus()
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
    ''' Toggles all store marks in one pass. Repeated calls alternate between marking and unmarking
    ''' every row, and the button text always names the action the next click will perform.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next

            If MarcarTodos Then
                btMarcarTodos.Text = "Desmarcar Todos"
                MarcarTodos = False
            Else
                btMarcarTodos.Text = "Marcar Todos"
                MarcarTodos = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports the loaded report grid to Excel, offering a fixed default folder and file name.
    ''' Nothing is exported while the grid is empty.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.xls", "Arquivos Excel (*.xls)|*.xls")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports the report view to a text file with the same empty-grid guard.
    ''' </summary>
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exports the report view to HTML with the same empty-grid guard.
    ''' </summary>
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.MontaMsgBox("Não existem dados!", 1, Config.paf_nome)
            Else
                FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendaProdutosCMV.html", "Arquivos Texto (*.html)|*.html")
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A right click anywhere on the store grid toggles between collapsing and expanding all of its
    ''' groups, and ExpandirLojas remembers the current state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas Then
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

    ''' <summary>
    ''' One handler serves the store, group, subgroup and courtesy checkboxes. Any of them changing
    ''' rebuilds the grouping, which also clears the loaded result.
    ''' </summary>
    Private Sub chkLoja_CheckedChanged(sender As Object, e As EventArgs) Handles ChkCortesias.CheckedChanged, chkLoja.CheckedChanged, chkGrupo.CheckedChanged, chkSubgrupo.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds GridView2's grouping from the checkboxes in the fixed order store, group, subgroup.
    ''' Group indexes are counted only over the checked boxes, so with the store box unchecked,
    ''' group gets index 0 and subgroup gets index 1. It does nothing while CarregandoTela is True.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            If Not CarregandoTela Then
                lblAguarde.Visible = True
                Me.Cursor = Cursors.WaitCursor

                Application.DoEvents()

                ' The current result is dropped because it was shaped for the old grouping. The
                ' user must run the filter again to see data.
                GridControl1.DataSource = Nothing

                GridView2.ClearGrouping()

                Dim i As Integer = 0

                ' Each column is made visible before Group() and hidden right after, so it appears
                ' only as a group header and never as a data column.
                If chkLoja.Checked Then
                    ColLoja.Visible = True
                    ColLoja.GroupIndex = i
                    ColLoja.Group()
                    ColLoja.Visible = False
                    i = i + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkGrupo.Checked Then
                    ColGrupo.Visible = True
                    ColGrupo.GroupIndex = i
                    ColGrupo.Group()
                    ColGrupo.Visible = False
                    i = i + 1
                Else
                    ColGrupo.Visible = False
                End If

                If chkSubgrupo.Checked Then
                    ColSubgrupo.Visible = True
                    ColSubgrupo.GroupIndex = i
                    ColSubgrupo.Group()
                    ColSubgrupo.Visible = False
                    i = i + 1
                Else
                    ColSubgrupo.Visible = False
                End If

                ' Keeps grouped columns out of the data area, which matches the hiding done above.
                GridView2.OptionsView.ShowGroupedColumns = False

                GridView2.RefreshData()

                Application.DoEvents()
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
