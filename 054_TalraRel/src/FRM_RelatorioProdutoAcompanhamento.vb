' Builds a sales-tracking report for a date range, with one row per cash date (optionally per
' store) and one money column per product group, plus print and export. On load the store list is
' filled and the date fields are reset. Filtrar gathers the checked stores into SQL filters, then
' calls AjustaColunas to rebuild GridView2's columns from the distinct groups sold in the period.
' It then builds per-group subquery text from those columns and passes it to a stored procedure
' whose result fills GridControl1. The grid's column field names must match the procedure's column
' aliases, so AjustaColunas has to run before the subqueries are built.
Imports DevExpress.Utils
Imports DevExpress.Skins
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors

Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports FuncoesDados.FuncoesConta
Imports ClassesMisterChefNet.Configuracoes
Imports FuncoesDados

Public Class FRM_RelatorioProdutoAcompanhamento

    ''' <summary>
    ''' Toggle flag for MarcaDesmarca: it holds the value the next call writes into every store row,
    ''' then flips. It starts False, so the call made in PageLoad leaves all stores unchecked.
    ''' </summary>
    Private MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store list groups are expanded, so each right-click on GridView5 does the
    ''' opposite of the last one.
    ''' </summary>
    Private ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store filter using the "C." alias, e.g. "(C.Loja =1 or C.Loja =3)". It is rebuilt on every
    ''' Filtrar and also read by AjustaColunas.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    ''' <summary>
    ''' SelecaoLojasC with every "C." removed, e.g. "(Loja =1 or Loja =3)", for subqueries on
    ''' Produto that have no alias.
    ''' </summary>
    Dim SelecaoLojas As String = ""

    '*** Load ************************************************************************************************

    Private Sub FRM_RelatorioProdutoAcompanhamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure here is swallowed. A False result from PageLoad closes the form before it is
        ' shown.
        Try
            'skin ****************************************************************************
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            'carrega form *********************************************************************
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

            'foca o form *********************************************************************
            Windows.Forms.Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step finished. On an exception it reports the error and
    ''' returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try

            ' These are set first, ahead of any step that can throw and reach
            ' MontaMsgErro/MontaInsertErro.
            FormularioProgramaErro = "Relatorio Acompanhamento Geral"
            ExeProgramaErro = "TalraRel"

            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid loads and are enabled again at
            ' the end of the branch.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' With a multi-store licence the store panel is filled and the per-store breakdown
            ' starts checked. Without it, the panel and checkbox are hidden and Filtrar uses
            ' ConfigLoja instead.
            If Licenca_Multilojas Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' The courtesy checkbox is offered only when the exclusive-courtesy setting is on.
            If Config.Config_Vendas_Cortesia_Exclusiva = False Then
                ChkCortesias.Visible = False
            End If
            MarcaDesmarca()

            Me.Cursor = Cursors.Default

            Return True

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Function

    Private Sub LimpaCampos()
        Try
            ' The short date string is converted back to a date, which gives today at midnight in
            ' both fields.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch Ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(sender As System.Object, e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid is loaded, even when it has no rows. It returns False on an
    ''' invalid period, no store chosen, a load failure or an exception, and the Finally always
    ''' hides the wait label and restores the cursor.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False

        Dim Comando, Comando2 As String
        Dim d As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'obriga ter uma data selecionada
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                txtDataInicio.Focus()
                Exit Function
            End If

            SelecaoLojas = ""
            SelecaoLojasC = ""

            ' A store row counts as selected when the display text of its Marcar cell is
            ' "Checked". With stores 1 and 3 checked the loop yields "(C.Loja =1 or C.Loja =3" and
            ' the closing parenthesis is added below.
            If Licenca_Multilojas Then
                For d = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(d, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridView5.GetRowCellDisplayText(d, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridView5.GetRowCellDisplayText(d, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' A single-store install always filters on the configured store, so the empty
                ' check below never fires on this path.
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha uma loja !", 2, Config.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            SelecaoLojasC = SelecaoLojasC & ")"

            ' For example, "(C.Loja =1)" becomes "(Loja =1)" for the unaliased subqueries.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            lblAguarde.Visible = True
        
            Me.Cursor = Cursors.WaitCursor
            Windows.Forms.Application.DoEvents()

            ' These dates are formatted for SQL and are used in the group query, the command text
            ' and the procedure parameters.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            ' The panel is visible only under the multi-store licence, so only then is the group
            ' list limited to the chosen stores.
            If OutlookPanelLojas.Visible = True Then
                AjustaColunas(GridControl1, GridView2, "AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC)
            Else
                AjustaColunas(GridControl1, GridView2, "AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio)
            End If

            Dim Prato As DevExpress.XtraGrid.Columns.GridColumn
            Dim ColunasProdutos As String = String.Empty

            Comando = String.Empty
            Comando &= "SELECT C.[Data Caixa] 'Data Caixa', "

            If chkLoja.Checked Then
                Comando &= "RTRIM(CAST(C.Loja AS nchar))+ '-' + L.[Nome Loja]  " & "'Loja', "
            End If

            Comando2 = String.Empty

            ' After AjustaColunas, the columns left after skipping the fixed ones are exactly the
            ' product groups. Each gets a correlated subquery summing Quantidade * Preço for that
            ' cash date and group, aliased with the group name so the result lands in the matching
            ' grid column.
            For Each Prato In GridView2.Columns
                If Prato.FieldName <> "Loja" And Prato.FieldName <> "Data Caixa" And Prato.FieldName <> "Total" And Prato.FieldName <> "Caixa" And Prato.FieldName <> "Período" And Prato.FieldName <> "Operador" Then
                    ' Single quotes are doubled so a group name such as O'X becomes 'O''X' in both
                    ' the filter and the alias.
                    Dim GrupoSql As String = Replace(Prato.FieldName, "'", "''")
                    If ChkCortesias.Checked = False Then
                        ' With the per-store breakdown the subquery is tied to the outer row's
                        ' store; otherwise it sums across all selected stores.
                        If chkLoja.Checked Then
                            Comando2 &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND [Data Caixa] = C.[Data Caixa] AND " & "[Grupo] = '" & GrupoSql & "' AND Loja = C.Loja) " & "'" & GrupoSql & "', "
                        Else
                            Comando2 &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND [Data Caixa] = C.[Data Caixa] AND " & "[Grupo] = '" & GrupoSql & "' AND " & SelecaoLojas & ") " & "'" & GrupoSql & "', "
                        End If
                    Else
                        If chkLoja.Checked Then
                            ' With courtesies checked, courtesy lines (Cortesia = 0 excluded rows)
                            ' are left out of every sum.
                            Comando2 &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND Cortesia = 0 AND [Data Caixa] = C.[Data Caixa] AND " & "[Grupo] = '" & GrupoSql & "' AND Loja = C.Loja) " & "'" & GrupoSql & "', "
                        Else
                            Comando2 &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND Cortesia = 0 AND [Data Caixa] = C.[Data Caixa] AND " & "[Grupo] = '" & GrupoSql & "' AND " & SelecaoLojas & ") " & "'" & GrupoSql & "', "
                        End If
                    End If
                End If
            Next

            Comando &= Comando2

            ' After the For Each, Prato holds the last grid column. AjustaColunas always adds
            ' "Total" last, so this day total is aliased 'Total' and feeds the Total column.
            If ChkCortesias.Checked = False Then
                If chkLoja.Checked Then
                    Comando &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND " & "[Data Caixa] = C.[Data Caixa] AND Loja = C.Loja) " & "'" & Prato.FieldName & "'"
                Else
                    Comando &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND " & "[Data Caixa] = C.[Data Caixa] AND " & SelecaoLojas & ") " & "'" & Prato.FieldName & "'"
                End If
            Else
                If chkLoja.Checked Then
                    Comando &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND Cortesia = 0 AND " & "[Data Caixa] = C.[Data Caixa] AND Loja = C.Loja) " & "'" & Prato.FieldName & "'"
                Else
                    Comando &= "(SELECT SUM(Quantidade * Preço) FROM Produto (nolock) WHERE Composição = 0 AND Cortesia = 0 AND " & "[Data Caixa] = C.[Data Caixa] AND " & SelecaoLojas & ") " & "'" & Prato.FieldName & "'"
                End If
            End If

            Comando &= " FROM Lojas L (nolock) INNER JOIN Produto C (nolock) ON C.[Loja] =  L.[Código Loja]  "

            Comando &= " WHERE Composição = 0 AND "

            ' This applies the same courtesy exclusion as the subqueries to the outer rows.
            If ChkCortesias.Checked Then
                Comando &= " [Cortesia] = 0 AND "
            End If

            Comando &= "C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC

            Comando &= " GROUP BY C.[Data Caixa] "

            ' Grouping and ordering by store only when the breakdown is on keeps one row per store
            ' per date. Otherwise there is one row per date.
            If chkLoja.Checked Then
                Comando &= ", C.Loja, L.[Nome Loja] "
            End If

            Comando &= " ORDER BY"

            If chkLoja.Checked Then
                Comando &= " C.Loja, "
            End If

            Comando &= " C.[Data Caixa]"

            ' The procedure receives the dates, both option flags, the total column name, the
            ' subquery list and the store filter. Quotes inside Comando2 are doubled again because
            ' it travels as a string literal, so 'O''X' becomes ''O''''X''.
            Comando = "EXEC [Proc_Rel_14_AcompanhamentoGeralCasa] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(ChkCortesias.Checked) & "," & crtBooleano(chkLoja.Checked) & ",'" & Replace(Prato.FieldName, "'", "''") & "','" & Replace(Comando2, "'", "''") & "','" & SelecaoLojasC & "'"
            ' The final command text is written to a file before it is run.
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' The procedure's result set replaces the grid data. Its column names must match the
            ' FieldName values that AjustaColunas set.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl1, Comando, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar os dados do relatório !", 3, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            lblAguarde.Visible = True
            Windows.Forms.Application.DoEvents()

            ' Widths are fitted after the data arrives, so they reflect the real values.
            GridView2.BestFitColumns()

            ' An empty result still counts as success. The user is only told and the focus returns
            ' to the start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro foi encontrado !", 2, Config.paf_nome)
                txtDataInicio.Focus()
            End If

            Filtrar = True
            Exit Function

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
            Exit Function
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub btnFim_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form through the same path as the close button.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The dates are reset before closing.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any regrouping of the report, including the Loja grouping made by AjustaColunas, leaves
    ''' every group open.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView5_EndGrouping(sender As Object, e As EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeFaturamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeFaturamento.ItemClick
        Try
            PrintRelatorio()
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True after the preview dialog closes. An empty grid gives a message and returns
    ''' False without building a document.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor

            Dim pcl As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)

            pcl.Component = GridControl1

            ' These shared values are assigned before CreateDocument, which raises
            ' CreateMarginalHeaderArea. The dates are overwritten here with the editors' display
            ' text, replacing the SQL-formatted form set in Filtrar.
            TituloRelatorio = "Acompanhamento Geral da Casa"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            AddHandler pcl.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footerArea As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] and [Pages #] are filled with the current page number and the page count.
            footerArea.Content.Add("Página [Page #] of [Pages #]")
            footerArea.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim footer As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footerArea)

            Figura = PictureBox1.Image
            ' Landscape with 5-unit margins and no margins warning leaves room for the many group
            ' columns.
            pcl.Landscape = True
            pcl.PageHeaderFooter = footer
            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Left = 5
            pcl.Margins.Right = 5
            pcl.PrintingSystem.ShowMarginsWarning = False
            pcl.CreateDocument()
            ' The preview is modal, so the link and its printing system can be disposed right
            ' after it. The printing system is captured first so it can still be disposed once the
            ' link is gone.
            pcl.ShowPreviewDialog()
            Dim ps As IDisposable = pcl.PrintingSystem
            pcl.Dispose()
            ps.Dispose()

            PrintRelatorio = True
            Exit Function

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
            Exit Function
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub FRM_RelatorioProdutoAcompanhamento_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself, so the start date gets focus only on the first paint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutoAcompanhamento_Paint
            txtDataInicio.Focus()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(sender As System.Object, e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub MarcaDesmarca()
        Dim d As Integer

        Try
            For d = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(d, "Marcar", MarcarTodos)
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

    Private Sub btnMenuExportarExcel_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If
            ' Each export needs data in the grid and goes to the Relatorios folder under a fixed
            ' default name.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioAcompanhamentoGeral.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioAcompanhamentoGeral.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioAcompanhamentoGeral.html", "Arquivos Texto (*.html)|*.html")
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub GridView5_MouseDown(sender As Object, e As MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Right-click alternates between collapsing and expanding all store groups. The first
            ' right-click collapses them because ExpandirLojas starts True.
            If e.Button = MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch Ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' This handles both checkboxes. Either option changes the column set or the SQL, so the old
    ''' data and columns are dropped, and the next Filtrar rebuilds them.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ChkCortesias.CheckedChanged, chkLoja.CheckedChanged
        Try
            GridControl1.DataSource = Nothing
            GridView2.Columns.Clear()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Controle and View are typed Object, so their members are resolved at run time. Columns are
    ''' added in the order optional Loja, Data Caixa, one per group, then Total, and Filtrar relies
    ''' on Total being last. BeginUpdate is paired with EndUpdate in the Finally.
    ''' </summary>
    Private Function AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String) As Boolean
        AjustaColunas = False

        Dim Prato As DevExpress.XtraGrid.Columns.GridColumn
        Dim dsProdutos As DataSet

        Dim dblAtual As Integer
        Dim d As Integer
        Dim TotalLojasMarcadas As Integer
        Try

            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                Exit Function
            End If

            TotalLojasMarcadas = 0

            ' Stores are counted only when the breakdown checkbox is shown (multi-store licence).
            ' Per-store group summaries are added only when more than one store is checked.
            If chkLoja.Visible = True Then
                For d = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(d, "Marcar") = "Checked" Then
                        TotalLojasMarcadas = TotalLojasMarcadas + 1
                    End If
                Next
            End If

            View.Columns.Clear()
            Controle.BeginUpdate()

            Controle.DataSource = Nothing
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()

            ' SelecaoWhere is appended after "Composição = 0", so it must start with AND. The
            ' distinct non-empty groups come back sorted, and that order becomes the column order.
            dsProdutos = ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT DISTINCT([Grupo]) FROM Produto C WHERE Grupo <> '' AND Composição = 0 " & SelecaoWhere & " ORDER BY Grupo", Config.TemWEB, True)
            dblAtual = 0

            ' The Loja column becomes group level 0 and is then hidden, so rows nest under one
            ' group per store instead of showing the store in every row.
            If chkLoja.Checked Then
                Prato = View.Columns.Add
                Prato.FieldName = "Loja"
                Prato.Name = "Loja"
                Prato.Caption = "Loja"

                Prato.AppearanceHeader.Options.UseTextOptions = True
                Prato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Prato.AppearanceCell.Options.UseTextOptions = True
                Prato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near

                Prato.OptionsColumn.AllowEdit = False
                Prato.OptionsColumn.AllowFocus = False
                Prato.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                Prato.OptionsColumn.AllowMove = True
                Prato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Prato.OptionsColumn.ReadOnly = True
                Prato.DisplayFormat.FormatString = ""
                Prato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                Prato.Visible = True
                Prato.Width = 150
                Prato.GroupIndex = 0
                Prato.Group()
                Prato.Visible = False

            End If

            Prato = View.Columns.Add
            Prato.FieldName = "Data Caixa"
            Prato.Name = "ColDataCaixa"
            Prato.Caption = "Data Caixa"

            Prato.AppearanceHeader.Options.UseTextOptions = True
            Prato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Prato.AppearanceCell.Options.UseTextOptions = True
            Prato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center

            Prato.OptionsColumn.AllowEdit = False
            Prato.OptionsColumn.AllowFocus = False
            Prato.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            Prato.OptionsColumn.AllowMove = True
            Prato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            Prato.OptionsColumn.ReadOnly = True

            Prato.DisplayFormat.FormatString = "d"
            Prato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            Prato.Visible = True
            Prato.Width = 150

            For d = 0 To dsProdutos.Tables(0).Rows.Count - 1

                ' With courtesies excluded, the group named "CORTESIA" gets no column, because its
                ' sums would all be left out.
                If ChkCortesias.Checked = True And dsProdutos.Tables(0).Rows(d).Item(0) = "CORTESIA" Then
                    Continue For
                End If

                Prato = View.Columns.Add
                ' The group name itself is the FieldName. It has to equal the alias that Filtrar
                ' gives that group's subquery.
                Prato.FieldName = dsProdutos.Tables(0).Rows(d).Item(0)
                Prato.Name = "Col" & dsProdutos.Tables(0).Rows(d).Item(0)
                Prato.Caption = Prato.FieldName

                Prato.AppearanceHeader.Options.UseTextOptions = True
                Prato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Prato.AppearanceCell.Options.UseTextOptions = True
                Prato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

                Prato.OptionsColumn.AllowEdit = False
                Prato.OptionsColumn.AllowFocus = False
                Prato.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                Prato.OptionsColumn.AllowMove = True
                Prato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Prato.OptionsColumn.ReadOnly = True

                Prato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Prato.DisplayFormat.FormatString = "{0:n2}"
                ' Each group column gets a Sum footer. With several stores checked, per-store
                ' group sums are added as well.
                Prato.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                Prato.SummaryItem.DisplayFormat = "{0:n2}"
                Prato.Visible = True
                Prato.Width = 150

                If TotalLojasMarcadas > 1 Then
                    GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, Prato.FieldName, GridView2.Columns(Prato.FieldName), "{0:n2}")
                End If
            Next

            ' Total is added last so that the loop in Filtrar ends on it and uses its FieldName as
            ' the day-total alias.
            Prato = View.Columns.Add
            Prato.FieldName = "Total"
            Prato.Name = "ColTotal"
            Prato.Caption = "Total"

            Prato.AppearanceHeader.Options.UseTextOptions = True
            Prato.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Prato.AppearanceCell.Options.UseTextOptions = True
            Prato.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            Prato.OptionsColumn.AllowEdit = False
            Prato.OptionsColumn.AllowFocus = False
            Prato.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            Prato.OptionsColumn.AllowMove = True
            Prato.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            Prato.OptionsColumn.ReadOnly = True

            Prato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            Prato.DisplayFormat.FormatString = "{0:n2}"
            Prato.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            Prato.SummaryItem.DisplayFormat = "{0:n2}"
            Prato.Visible = True
            Prato.Width = 150

            If TotalLojasMarcadas > 1 Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridView2.Columns("Total"), "{0:n2}")
            End If

            'mensagem de retorno
            Return False

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
            Exit Function
        Finally
            ' EndUpdate runs on every path, including the early exit when no store is chosen,
            ' which returns before BeginUpdate.
            Controle.EndUpdate()
        End Try

    End Function

End Class
