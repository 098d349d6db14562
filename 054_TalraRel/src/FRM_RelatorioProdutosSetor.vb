' Builds a sales-by-sector report for a date range and one or more stores, shows it in a grouped
' grid, and prints or exports it. On load the form fills the store grid when multi-store is
' licensed and sets every store's check state. Filtrar reads the checked stores into two filter
' strings, has AjustaColunas rebuild the report grid's columns, and then builds a SQL command with
' one summed column per sector column plus a total. Changing any grouping option clears the grid,
' so the next filter run rebuilds the layout. Printing and the export buttons read whatever the
' report grid currently holds, and all of them refuse to run on an empty grid.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraPrinting
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.FuncoesDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Public Class FRM_RelatorioProdutosSetor
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Value that MarcaDesmarca writes into every store's check box on its next call. It flips
    ''' after each call, so the button alternates between checking and unchecking all stores.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so a right-click knows whether to collapse or
    ''' expand them. It starts True because the store grid opens expanded.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store filter with the outer query's "C." alias, for example "(C.Loja = 3 or C.Loja = 5)".
    ''' Filtrar rebuilds it on every run.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    ''' <summary>
    ''' The same filter as SelecaoLojasC with every "C." removed, used inside subqueries that read
    ''' Produto without an alias.
    ''' </summary>
    Dim SelecaoLojas As String = ""
#Region "Carga Inicial"
    Private Sub FRM_RelatorioProdutosSetor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The skin assembly is registered before PageLoad so the form's controls can pick up
            ' the custom skin.
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            ' When PageLoad reports failure it has already shown and logged the error, and the
            ' form closes instead of opening half-initialised.
            If Not PageLoad() Then Me.Close() : Exit Sub
            Application.DoEvents()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Prepares the form and returns True only if every step ran without an exception. The Load
    ''' handler depends on that result.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim Acc As Boolean = False
        Try
            FormularioProgramaErro = "Relatorio de Produtos por Setor"
            ExeProgramaErro = "TalraRel"
            ' Both date boxes are reset to today before anything else, so the first filter covers
            ' a single day.
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date boxes stay disabled while the store list loads, and are enabled again once
            ' loading succeeds.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With a multi-store licence the store grid is loaded and the per-store grouping box
            ' starts checked. Otherwise the store panel is hidden and Filtrar falls back to
            ' ConfigLoja.
            If Licenca_Multilojas = True Then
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
            ' The courtesy exclusion option appears only when that configuration is enabled.
            If Config.Config_Vendas_Cortesia_Exclusiva = False Then ChkCortesias.Visible = False
            MarcaDesmarca()
            Me.Cursor = Cursors.Default
            Acc = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Acc
    End Function
    Private Sub LimpaCampos()
        Try
            ' ToShortDateString drops the time part, and the string converts back to a Date, so
            ' the box holds today at midnight.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Filtro"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs the report. It validates the period, builds the store filters, rebuilds the grid
    ''' columns through AjustaColunas, and then generates and runs SQL whose column aliases match
    ''' those grid columns. It returns True when the grid loads, even if no rows come back. Every
    ''' early exit passes through Finally, which hides the wait label and restores the cursor.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Dim Acc As Boolean = False
        Dim Coluna As GridColumn
        Try
            Me.Cursor = Cursors.WaitCursor
            ' An invalid period returns False straight away. Finally still restores the cursor.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then txtDataInicio.Focus() : Exit Function
            SelecaoLojasC = "" : SelecaoLojas = ""
            If Licenca_Multilojas Then
                For n As Integer = 0 To GridView5.DataRowCount - 1
                    ' A store counts as selected only when its check cell's display text is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(n, "Marcar") = "Checked" Then
                        ' The first checked store opens the parenthesised list and each later one
                        ' adds " or C.Loja = code". Checking stores 3 and 5 gives "(C.Loja = 3 or
                        ' C.Loja = 5".
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja = " + GridView5.GetRowCellDisplayText(n, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " or C.Loja = " + GridView5.GetRowCellDisplayText(n, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja = " + ConfigLoja
            End If
            ' With no store checked the user is told to pick one and the method returns False
            ' before any query is built.
            If SelecaoLojasC = "" Then MontaMsgBox("Escolha uma loja !", 2, Config.paf_nome) : GridControlLojas.Focus() : Exit Function
            ' The closing parenthesis is added only after the empty check above, so an empty
            ' selection never becomes "()".
            SelecaoLojasC = SelecaoLojasC + ")"
            ' Replace removes every "C." occurrence, turning "(C.Loja = 3 or C.Loja = 5)" into
            ' "(Loja = 3 or Loja = 5)" for the unaliased subqueries.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor : Application.DoEvents()
            ' Both dates are reformatted and stored in the shared report fields, and those strings
            ' are then concatenated straight into the SQL text below.
            FuncoesDados.arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            FuncoesDados.arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)
            ' AjustaColunas must run before the command is built, because the loop further down
            ' takes its sector names from the columns it creates in GridView2.
            If OutlookPanelLojas.Visible = True Then
                AjustaColunas(GridControl1, GridView2, " AND C.[Data Caixa] >= " + arzDataUmRelatorio + " AND C.[Data Caixa] <= " + CStr(arzDataDoisRelatorio) + " AND " + SelecaoLojasC)
            Else
                AjustaColunas(GridControl1, GridView2, " AND C.[Data Caixa] >= " + arzDataUmRelatorio + " AND C.[Data Caixa] <= " + CStr(arzDataDoisRelatorio))
            End If
            Dim Comando As String = ""
            Dim Parametro_Where As String
            Comando = "" : Parametro_Where = ""
            ' Every row is keyed by cash date. Each optional key that is checked is added both
            ' here in the SELECT and later in GROUP BY and ORDER BY, so these three places must
            ' stay in step.
            Comando = Comando + "SELECT C.[Data Caixa] 'Data Caixa',"
            If ChkCaixa.Checked Then Comando = Comando + " C.[Nº Caixa] 'Caixa',"
            If ChkPeriodo.Checked Then Comando = Comando + " C.[Período] 'Período',"
            If ChkOperador.Checked Then Comando = Comando + " C.[Operador] 'Operador',"
            ' The store code is cast to text so it can be joined to the store name. Store 3 with
            ' name N shows as "3-N" in a single Loja column.
            If chkLoja.Checked Then Comando = Comando + " CAST(C.[Loja] AS NVARCHAR) + '-' + L.[Nome Loja] 'Loja',"
            Parametro_Where = "[Data Caixa] >= " + arzDataUmRelatorio + " AND [Data Caixa] <= " + CStr(arzDataDoisRelatorio) + " AND " + SelecaoLojas
            ' Every grid column that is not a key column or Total is treated as a sector. BALCÃO,
            ' CARTÃO, MESA and ENTREGA come from AjustaColunas depending on configuration.
            For Each Coluna In GridView2.Columns
                If Coluna.FieldName <> "Loja" And Coluna.FieldName <> "Data Caixa" And Coluna.FieldName <> "Total" And Coluna.FieldName <> "Caixa" And Coluna.FieldName <> "Período" And Coluna.FieldName <> "Operador" Then
                    ' Each sector column is a correlated subquery that sums quantity times price
                    ' for non-composition items on the same cash date. It matches the outer row's
                    ' caixa, period, operator and store when those keys are grouped.
                    Comando = Comando + "(SELECT SUM(Quantidade * Preço) FROM Produto WHERE [Data Caixa] = C.[Data Caixa] AND Composição = 0"
                    If ChkCaixa.Checked Then Comando = Comando + " AND [Nº Caixa] = C.[Nº Caixa]"
                    If ChkPeriodo.Checked Then Comando = Comando + " AND [Período] = C.[Período]"
                    If ChkOperador.Checked Then Comando = Comando + " AND [Operador] = C.[Operador]"
                    ' With courtesies excluded, the subquery keeps only rows with Cortesia = 0, as
                    ' the outer WHERE also does.
                    If ChkCortesias.Checked Then Comando = Comando + " AND Cortesia = 0"
                    ' When stores are grouped, the subquery matches the outer row's store.
                    ' Otherwise it sums across every selected store using the unaliased
                    ' SelecaoLojas list.
                    If chkLoja.Checked Then Comando = Comando + " AND [Loja] = C.[Loja]" Else Comando = Comando + " AND " + SelecaoLojas
                    ' The sector name is used both as the Setor value to match and as the column
                    ' alias, so it must equal the grid column's FieldName. With BALCÃO this
                    ' produces "... AND [Setor] = 'BALCÃO') 'BALCÃO', ".
                    Comando = Comando + " AND [Setor] = '" + Coluna.FieldName + "') '" + Coluna.FieldName + "', "
                End If
            Next
            ' This last subquery has no sector filter, so it sums every sector for the row and
            ' acts as the row total.
            Comando = Comando + "(SELECT SUM(Quantidade * Preço) FROM Produto WHERE [Data Caixa] = C.[Data Caixa] AND Composição = 0"
            If ChkCaixa.Checked Then Comando = Comando + " AND [Nº Caixa] = C.[Nº Caixa]"
            If ChkPeriodo.Checked Then Comando = Comando + " AND [Período] = C.[Período]"
            If ChkOperador.Checked Then Comando = Comando + " AND [Operador] = C.[Operador]"
            If ChkCortesias.Checked Then Comando = Comando + " AND Cortesia = 0"
            If chkLoja.Checked Then Comando = Comando + " AND [Loja] = C.[Loja]" Else Comando = Comando + " AND " + SelecaoLojas
            ' After the loop, Coluna still holds the view's last column. AjustaColunas always adds
            ' that column last as "Total", so this alias binds to the Total column.
            Comando = Comando + ") '" + Coluna.FieldName + "'"
            ' Produto is the outer table with alias C. Lojas is left-joined only to supply the
            ' store name, so sales whose store has no Lojas row are still kept.
            Comando = Comando + " FROM Produto C LEFT OUTER JOIN "
            Comando = Comando + "Lojas L ON C.[Loja] = L.[Código Loja] "
            Comando = Comando + "WHERE C.Composição = 0 AND"
            If ChkCortesias.Checked Then Comando = Comando + " Cortesia = 0  AND"
            ' The outer date and store filters limit which key combinations appear as rows. The
            ' subqueries then compute the amounts for those rows.
            Comando = Comando + " C.[Data Caixa] >= " + arzDataUmRelatorio + " AND C.[Data Caixa] <= " + CStr(arzDataDoisRelatorio) + " AND " + SelecaoLojasC
            Comando = Comando + " GROUP BY C.[Data Caixa]"
            If ChkCaixa.Checked Then Comando = Comando + ", C.[Nº Caixa]"
            If ChkPeriodo.Checked Then Comando = Comando + ", C.[Período]"
            If ChkOperador.Checked Then Comando = Comando + ", C.[Operador]"
            ' Nome Loja must be grouped as well because it appears in the SELECT next to the store
            ' code.
            If chkLoja.Checked Then Comando = Comando + ", C.[Loja]" : Comando = Comando + ", L.[Nome Loja]"
            Comando = Comando + " ORDER BY"
            ' When stores are grouped, rows are ordered by store first, which matches the store
            ' grouping being first in the grid.
            If chkLoja.Checked Then Comando = Comando + " C.[Loja],"
            Comando = Comando + " C.[Data Caixa]"
            If ChkCaixa.Checked Then Comando = Comando + ", C.[Nº Caixa]"
            If ChkPeriodo.Checked Then Comando = Comando + ", C.[Período]"
            If ChkOperador.Checked Then Comando = Comando + ", C.[Operador]"
            ' The generated SQL text is saved to a fixed file before it is executed.
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            ' If the grid load fails, the user gets a message and the method returns False.
            If CarregaGridTotalLocal(FuncoesDados.ConexaoFuncoesDados, GridControl1, Comando, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados do relatório !", 3, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = True
            Application.DoEvents()
            ' Widths are fitted after the data arrives so the numeric columns size to their
            ' values.
            GridView2.BestFitColumns()
            ' An empty result is reported to the user but still returns True, because the query
            ' itself ran.
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Nenhum registro foi encontrado !", 2, Config.paf_nome) : txtDataInicio.Focus()
            Acc = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return Acc
    End Function

#End Region

#Region "Facilidade"
    ''' <summary>
    ''' The close button and the Escape key both go through FechaTela, which resets the dates before
    ''' closing.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    FechaTela() : e.Handled = False : Exit Sub
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The dates are reset to today before the form closes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Whenever grouping changes, all groups are expanded so the rows stay visible. The store grid
    ''' below does the same.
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

#Region "Imprimir"
    Private Sub btnMenuImprimeFaturamento_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeFaturamento.ItemClick
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previews the report grid as a landscape document with a page-number footer. It returns False
    ''' on an empty grid or when an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        Dim Acc As Boolean = False
        Dim rpr As PageHeaderFooter
        Dim foot As PageFooterArea
        Dim prt As PrintableComponentLink
        Try
            ' An empty grid exits before any printing objects are created.
            If GridView2.DataRowCount = 0 Then MsgBox("Lista sem dados !", MsgBoxStyle.Information, Config.paf_nome) : Exit Function
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim ps As PrintingSystem = New PrintingSystem
            prt = New PrintableComponentLink(ps)
            prt.Component = GridControl1
            ' The title and the shared report dates are set here from the date boxes' text,
            ' replacing the SQL-formatted values Filtrar stored. Filtrar sets them again on each
            ' run before using them.
            TituloRelatorio = "Vendas por Setor"
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
            ' The marginal header area is drawn by Link_CreateInnerPageHeaderArea. The footer
            ' carries page numbering.
            AddHandler prt.CreateMarginalHeaderArea, New CreateAreaEventHandler(AddressOf Link_CreateInnerPageHeaderArea)
            foot = New PageFooterArea
            foot.Content.Add("Página [Page #] of [Pages #]")
            foot.LineAlignment = BrickAlignment.Near
            rpr = New PageHeaderFooter(Nothing, foot)
            ' The form's picture box image is handed to the shared Figura field.
            Figura = CType(PictureBox1.Image, Bitmap)
            prt.PageHeaderFooter = rpr
            prt.Margins.Bottom = 5
            prt.Margins.Top = 5
            prt.Margins.Left = 5
            prt.Margins.Right = 5
            prt.Landscape = True
            prt.PrintingSystem.ShowMarginsWarning = False
            ' The document must be created before the preview can show it.
            prt.CreateDocument()
            ' The preview dialog is modal, so the link and printing system are disposed only after
            ' the user closes it.
            prt.ShowPreviewDialog()
            prt.Dispose() : ps.Dispose()
            Acc = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
        Return Acc
    End Function
    ''' <summary>
    ''' Runs on every repaint, but focus goes to the start date only on the first one.
    ''' </summary>
    Private Sub FRM_RelatorioProdutosSetor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' A Static local in an instance method is kept per form instance, so each new form
            ' moves focus once.
            Static focoInicial As Boolean
            If Not focoInicial Then
                focoInicial = True
                txtDataInicio.Focus()
            End If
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
    ''' Writes MarcarTodos into every store row's check cell and then flips the flag and the button
    ''' caption, so the next call does the opposite.
    ''' </summary>
    Private Sub MarcaDesmarca()
        Try
            For n = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(n, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then btMarcarTodos.Text = "Desmarcar Todos" : MarcarTodos = False Else btMarcarTodos.Text = "Marcar Todos" : MarcarTodos = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Each export checks for data first and then hands the report grid to a shared exporter with a
    ''' fixed folder, file name and file dialog filter.
    ''' </summary>
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 2, Config.paf_nome) : Exit Sub
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 2, Config.paf_nome) : Exit Sub
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 2, Config.paf_nome) : Exit Sub
            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosVendasPorSetor.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Any change to the grouping or courtesy options clears the data and columns, because the
    ''' current layout and query no longer match. The next Filtrar rebuilds both.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged, ChkCaixa.CheckedChanged, ChkPeriodo.CheckedChanged, ChkOperador.CheckedChanged, chkLoja.CheckedChanged
        Try
            GridControl1.DataSource = Nothing
            GridView2.Columns.Clear()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds GridView2's columns for the current options. Checked grouping keys become hidden
    ''' grouped columns, in the order Loja, Caixa, Período, Operador. The enabled sector columns and
    ''' a Total column follow, each with a summed footer. Controle and View are late-bound Object
    ''' parameters.
    ''' </summary>
    Private Sub AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String)
        Dim UpdateIniciado As Boolean = False
        Try
            Dim Coluna As GridColumn
            Dim Indice As Integer
            Dim ContaGroup As Integer
            ' Filtrar has already closed the store list before calling, so from there this guard
            ' passes.
            If SelecaoLojasC = "" Then MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome) : Exit Sub
            ContaGroup = 0
            ' Checked stores are counted only when the store option is shown, that is, under a
            ' multi-store licence. Otherwise the count stays 0.
            If chkLoja.Visible = True Then
                For n As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(n, "Marcar") = "Checked" Then
                        ContaGroup = ContaGroup + 1
                    End If
                Next
            End If
            ' UpdateIniciado is set only after BeginUpdate, so the early exit above never reaches
            ' an unmatched EndUpdate in Finally. Grouping is always cleared on GridView2 itself.
            View.Columns.Clear() : Controle.BeginUpdate() : UpdateIniciado = True : Controle.DataSource = Nothing : GridView2.ClearGrouping()
            Indice = 0
            If chkLoja.Checked Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "Loja" : Coluna.Name = "ColLoja" : Coluna.Caption = "Loja"
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatString = "" : Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None : Coluna.Width = 150
                ' Indice gives each grouping key the next group level. With store and operator
                ' checked, Loja gets level 0 and Operador level 1.
                Coluna.GroupIndex = Indice : Coluna.Group() : Coluna.Visible = False : Indice = Indice + 1
            End If
            Coluna = View.Columns.Add()
            Coluna.FieldName = "Data Caixa" : Coluna.Name = "ColData Caixa" : Coluna.Caption = "Data Caixa"
            Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
            ' The date column is shown with a short date format and cannot be grouped, so rows
            ' inside each group stay in date order.
            Coluna.DisplayFormat.FormatString = "d" : Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime : Coluna.Width = 150 : Coluna.Visible = True
            If ChkCaixa.Checked Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "Caixa" : Coluna.Name = "Col" + Coluna.FieldName : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatString = "" : Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None : Coluna.Width = 150
                Coluna.GroupIndex = Indice : Coluna.Group() : Coluna.Visible = False : Indice = Indice + 1
            End If
            If ChkPeriodo.Checked Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "Período" : Coluna.Name = "Col" + Coluna.FieldName : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatString = "" : Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None : Coluna.Width = 150
                Coluna.GroupIndex = Indice : Coluna.Group() : Coluna.Visible = False : Indice = Indice + 1
            End If
            If ChkOperador.Checked Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "Operador" : Coluna.Name = "Col" + Coluna.FieldName : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatString = "" : Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None : Coluna.Width = 150
                Coluna.GroupIndex = Indice : Coluna.Group() : Coluna.Visible = False : Indice = Indice + 1
            End If
            ' Each sector column exists only when its configuration does not disable it. Its
            ' FieldName is also the Setor value Filtrar matches in SQL.
            If Config.Config_Controle_Nao_Usar_Balcao = False Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "BALCÃO" : Coluna.Name = "ColBALCÃO" : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : Coluna.DisplayFormat.FormatString = "{0:n2}" : Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True : Coluna.Width = 150
            End If
            If Config.Config_Controle_Nao_Usar_Cartao = False Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "CARTÃO" : Coluna.Name = "ColCARTÃO" : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : Coluna.DisplayFormat.FormatString = "{0:n2}" : Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True : Coluna.Width = 150
            End If
            If Config.Config_Controle_Nao_Usar_Mesas = False Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "MESA" : Coluna.Name = "ColMESA" : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : Coluna.DisplayFormat.FormatString = "{0:n2}" : Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True : Coluna.Width = 150
            End If
            If Config.Config_Controle_Nao_Usar_Delivery = False Then
                Coluna = View.Columns.Add()
                Coluna.FieldName = "ENTREGA" : Coluna.Name = "ColENTREGA" : Coluna.Caption = Coluna.FieldName
                Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
                Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : Coluna.DisplayFormat.FormatString = "{0:n2}" : Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : Coluna.SummaryItem.DisplayFormat = "{0:n2}"
                Coluna.Visible = True : Coluna.Width = 150
            End If
            ' Total is always added last. Filtrar relies on this when it names its final total
            ' subquery.
            Coluna = View.Columns.Add()
            Coluna.FieldName = "Total" : Coluna.Name = "Col" + Coluna.FieldName : Coluna.Caption = Coluna.FieldName
            Coluna.AppearanceHeader.Options.UseTextOptions = True : Coluna.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            Coluna.AppearanceCell.Options.UseTextOptions = True : Coluna.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            Coluna.OptionsColumn.AllowEdit = False : Coluna.OptionsColumn.AllowFocus = False : Coluna.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False : Coluna.OptionsColumn.AllowMove = True : Coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True : Coluna.OptionsColumn.ReadOnly = True
            Coluna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric : Coluna.DisplayFormat.FormatString = "{0:n2}" : Coluna.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum : Coluna.SummaryItem.DisplayFormat = "{0:n2}"
            Coluna.Visible = True : Coluna.Width = 150
            ' Group summaries are cleared on every rebuild so repeated filtering does not stack
            ' duplicate sums.
            GridView2.GroupSummary.Clear()
            ' Group sums are added only when more than one store is checked or a caixa, operator
            ' or period grouping is active.
            If ContaGroup > 1 Or ChkCaixa.Checked Or ChkOperador.Checked Or ChkPeriodo.Checked Then
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "BALCÃO", GridView2.Columns("BALCÃO"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "CARTÃO", GridView2.Columns("CARTÃO"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "MESA", GridView2.Columns("MESA"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "ENTREGA", GridView2.Columns("ENTREGA"), "{0:n2}")
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", GridView2.Columns("Total"), "{0:n2}")
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' EndUpdate runs even when building a column throws, so the grid does not stay locked
            ' in update mode.
            If UpdateIniciado Then Controle.EndUpdate()
        End Try
    End Sub

#End Region

#Region "Expandir Lojas"

    ''' <summary>
    ''' A right-click on the store grid toggles between collapsing and expanding all its groups. The
    ''' first right-click collapses them, because ExpandirLojas starts True.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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

#End Region

End Class
