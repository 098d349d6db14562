' Builds a report form that shows, per cash date and optionally per store, the totals of each
' product group, with print, Excel, text and HTML export. Loading runs PageLoad, which resets the
' dates, loads the store list when the licence allows several stores and sets the store check
' marks through MarcaDesmarca. AjustaColunas rebuilds the result grid's columns from the distinct
' product groups in the database, so the column set follows the data rather than a fixed layout.
' Several class fields are toggle states shared between handlers, and changing either check box
' clears the result grid so a stale layout is never shown.
Imports DevExpress.XtraEditors
Imports Stimulsoft.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.GridControl
Imports DevExpress.XtraGrid.Views.Grid

Public Class FRM_RelatorioProdutoAcompanhamento
    Inherits DevExpress.XtraEditors.XtraForm
#Region "---------------> Declaração"
    ''' <summary>
    ''' Holds the value the next MarcaDesmarca call writes into every store row, not the current
    ''' state; it flips after each call.
    ''' </summary>
    Dim MarcarTodos As Boolean = False
    ''' <summary>
    ''' Tracks whether the store grid's groups are currently expanded, so each right click in
    ''' GridView5 does the opposite of the last one.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' When SelecaoLojasC is empty, AjustaColunas shows a message and builds no columns.
    ''' </summary>
    Dim SelecaoLojasC As String = "", SelecaoLojas As String = "" '-- Para a clausula do 'in' do comando select

#End Region

    Private Sub FRM_RelatorioProdutoAcompanhamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' A False result means PageLoad caught an exception, so the form closes instead of
            ' staying open half-initialised.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub
#Region "--------> ROTINAS DE CARGAS"
    ''' <summary>
    ''' Returns True only when every step finishes; an exception is shown and logged through
    ''' UsarCLS, and the result stays False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio Acompanhamento Geral"
            UsarCLS.ExeProgramaErro = "TalraRel"
            LimpaCampos()
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The date editors stay disabled while the store list loads and are re-enabled just
            ' after it.
            Me.txtDataFim.Enabled = False
            Me.txtDataInicio.Enabled = False

            ' With the multi-store licence the store check box starts checked and the store grid
            ' is filled; otherwise both the check box and the store panel are hidden, so the
            ' report runs without a store column.
            If Licenca_Multilojas = True Then
                Me.chkLoja.Visible = True
                Me.chkLoja.Checked = True
                CarregaLojasRelatorios(Me.GridControlLojas) '-- Carrega lista de lojas
            Else
                Me.chkLoja.Visible = False
                Me.chkLoja.Checked = False
                Me.OutlookPanelLojas.Visible = False
            End If
            Me.txtDataFim.Enabled = True
            Me.txtDataInicio.Enabled = True
            ''-- Vê se é para trabalhar com cortesias exclusivas
            If UsarCLS.Config_Vendas_Cortesia_Exclusiva = False Then
                Me.ChkCortesias.Visible = False
            End If
            MarcaDesmarca()
            Cursor = System.Windows.Forms.Cursors.Default
            PageLoad = True
        Catch Ex As Exception
            ' Errors are both shown to the user and recorded; the wait cursor set above is not
            ' restored on this path.
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "LimpaCampos"
    Private Sub LimpaCampos()
        Try
            ' Converting to a short date string and back drops the time part, so both editors hold
            ' today at midnight.
            Me.txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            Me.txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "btFiltrar_Click"
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "PbMenuFim_Click"
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "FRM_Bloqueio2_KeyDown"
    ''' <summary>
    ''' Escape closes the form through FechaTela, which resets the dates before closing.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "FechaTela"
    Private Sub FechaTela()
        Try
            LimpaCampos()
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "GridView2_EndGrouping"
    ''' <summary>
    ''' Re-expands every group after grouping changes, so grouped rows stay visible instead of
    ''' collapsed.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "GridView5_EndGrouping"
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "PbMenuImprimeFaturamento_Click"
    Private Sub PbMenuImprimeFaturamento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimeFaturamento.Click
        Try
            PrintRelatorio()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "PrintRelatorio"
    ''' <summary>
    ''' Prints GridControl1 through a DevExpress component link; returns False when the grid is
    ''' empty or an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        UsarCLS.RotinaErro = "PrintRelatorio"
        Try
            ' GridView2 is the view whose rows are printed, so an empty view stops here with a
            ' message.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim MyImprimeGrafico As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            MyImprimeGrafico.Component = GridControl1
            ' These shared values are assigned before CreateDocument, which raises
            ' CreatePageHeaderArea while the pages are built.
            TituloRelatorio = "Acompanhamento Geral da Casa" '-- descrição que vai aparecer no relatório
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            AddHandler MyImprimeGrafico.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim PageFooterArea2 As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is replaced by the page number and [Pages #] by the page count.
            PageFooterArea2.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea2.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            ' The footer is the second argument, so the pages get the page-number footer and no
            ' header from this object.
            Dim yoobee As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea2)
            Figura = CType(PictureBox1.Image, Bitmap) '-- Figura
            ' Landscape fits the variable number of group columns better; the top margin of 110 is
            ' larger than the bottom margin of 70.
            MyImprimeGrafico.Landscape = True
            MyImprimeGrafico.PageHeaderFooter = yoobee
            MyImprimeGrafico.Margins.Bottom = 70
            MyImprimeGrafico.Margins.Top = 110
            MyImprimeGrafico.PrintingSystem.ShowMarginsWarning = False
            MyImprimeGrafico.CreateDocument()
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            MyImprimeGrafico.ShowPreviewDialog()
            MyImprimeGrafico.PrintingSystem.Dispose()
            MyImprimeGrafico.Dispose()
            PrintRelatorio = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
#End Region
#Region "FRM_RelatorioProdutoAcompanhamento_Paint"
    Private Sub FRM_RelatorioProdutoAcompanhamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutoAcompanhamento_Paint
            ' This runs on the first paint only, so the start date takes focus when the form
            ' first shows.
            Me.txtDataInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "btMarcarTodos_Click"
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcaDesmarca()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "MarcaDesmarca"
    Private Sub MarcaDesmarca()
        Try
            For i As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(i, "Marcar", MarcarTodos)
            Next
            If MarcarTodos = True Then
                Me.btMarcarTodos.Text = "Desmarcar todos"
                MarcarTodos = False
            Else
                Me.btMarcarTodos.Text = "Marcar todos"
                MarcarTodos = True
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "PbMenuExportarExcel_Click"
    Private Sub PbMenuExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarExcel.Click
        Try
            ' Each export first checks GridView2 for rows, so an empty result gives a message
            ' instead of an empty file.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The Excel export is given the grid control, while the text and HTML exports below
            ' are given GridView2; the folder, file name and file-dialog filter string are passed
            ' through unchanged.
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", _
              "RelatorioAcompanhamentoGeral.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "PbMenuExportarTXT_Click"
    Private Sub PbMenuExportarTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXT.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", _
            "RelatorioAcompanhamentoGeral.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "PbMenuExportarHtml_Click"
    Private Sub PbMenuExportarHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtml.Click
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", _
            "RelatorioAcompanhamentoGeral.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "GridView5_MouseDown"
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button toggles; the first right click collapses all store groups
            ' because ExpandirLojas starts True.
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
#End Region

#Region "ChkCortesias_CheckedChanged"
    ''' <summary>
    ''' Handles both the courtesy and store check boxes, because each changes which columns
    ''' AjustaColunas builds; clearing the data source and columns forces a fresh build before new
    ''' data is shown.
    ''' </summary>
    Private Sub ChkCortesias_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCortesias.CheckedChanged, chkLoja.CheckedChanged
        Try
            Me.GridControl1.DataSource = Nothing
            Me.GridView2.Columns.Clear()
        Catch ex As Exception

        End Try
    End Sub
#End Region

#Region "AjustaColunas"
    ''' <summary>
    ''' Controle and View are typed Object, so every member call on them is late-bound. Column order
    ''' is hidden grouped Loja (when chkLoja is checked), Data Caixa, one column per product group,
    ''' then Total; each FieldName must match a column of the data later bound to the grid.
    ''' </summary>
    Private Function AjustaColunas(ByVal Controle As Object, ByVal View As Object, ByVal SelecaoWhere As String) As Boolean
        AjustaColunas = False
        Try
            Dim ColunaAjusta As GridColumn
            Dim Ds_O As DataSet
            Dim i, j As Integer
            Dim k As Integer = 0

            '-- Verifica se tem loja selecionada
            If SelecaoLojasC = "" Then
                ' This check runs before BeginUpdate, so the grid is left untouched when no store
                ' is selected.
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            k = 0 'inicia zero
            '------------------------------
            If chkLoja.Visible Then
                '---------------------------------------
                'Verifica se tem lojas marcadas
                For i = 0 To GridView5.DataRowCount - 1
                    ' The check state is read as display text, so a row counts only when its cell
                    ' shows "Checked". k stays 0 when chkLoja is hidden.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        k = k + 1
                    End If
                Next
                '----------------------------------------
            End If
            ' Clearing columns, data source, grouping and group summaries first keeps columns from
            ' an earlier run out of the new layout.
            View.Columns.Clear()

            Controle.BeginUpdate()
            Controle.DataSource = Nothing
            GridView2.ClearGrouping()
            GridView2.GroupSummary.Clear()


            '-- Carrega as linhas
            Ds_O = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT DISTINCT([Grupo]) FROM Produto C WHERE Grupo <> '' AND Composição = 0 " & SelecaoWhere & " ORDER BY Grupo", UsarCLS.TemWEB)

            '---------------------------Loja
            j = 0 'inicia zero
            ' The store column is grouped at index 0 and then hidden, so stores appear as group
            ' rows rather than as a data column.
            If chkLoja.Checked = True Then
                ColunaAjusta = View.Columns.Add()
                ColunaAjusta.FieldName = "Loja"
                ColunaAjusta.Name = "Loja"
                ColunaAjusta.Caption = "Loja"
                ColunaAjusta.AppearanceHeader.Options.UseTextOptions = True
                ColunaAjusta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                ColunaAjusta.AppearanceCell.Options.UseTextOptions = True
                ColunaAjusta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                ColunaAjusta.OptionsColumn.AllowEdit = False
                ColunaAjusta.OptionsColumn.AllowFocus = False
                ColunaAjusta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
                ColunaAjusta.OptionsColumn.AllowMove = True
                ColunaAjusta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                ColunaAjusta.OptionsColumn.ReadOnly = True
                ColunaAjusta.DisplayFormat.FormatString = ""
                ColunaAjusta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.None
                ColunaAjusta.Visible = True
                ColunaAjusta.Width = 150
                ColunaAjusta.GroupIndex = 0
                ColunaAjusta.Group()
                ColunaAjusta.Visible = False
            End If

            '------------------------
            ColunaAjusta = View.Columns.Add()
            ColunaAjusta.FieldName = "Data Caixa"
            ColunaAjusta.Name = "ColDataCaixa"
            ColunaAjusta.Caption = "Data Caixa"
            ColunaAjusta.AppearanceHeader.Options.UseTextOptions = True
            ColunaAjusta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center 'near far dá para jogar para esquerda no cabeçalho
            ColunaAjusta.AppearanceCell.Options.UseTextOptions = True
            ColunaAjusta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center 'near far
            ColunaAjusta.OptionsColumn.AllowEdit = False
            ColunaAjusta.OptionsColumn.AllowFocus = False
            ColunaAjusta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            ColunaAjusta.OptionsColumn.AllowMove = True
            ColunaAjusta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            ColunaAjusta.OptionsColumn.ReadOnly = True
            ' The "d" format shows the cash date as a short date with no time.
            ColunaAjusta.DisplayFormat.FormatString = "d"
            ColunaAjusta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
            ColunaAjusta.Visible = True
            ColunaAjusta.Width = 150

            '-- Carrega a primeira linha com os valores do banco de dados
            '--------------------------------------------------------------
            For i = 0 To Ds_O.Tables(0).Rows.Count - 1

                ' Skips a group only when courtesies are excluded and the group is exactly
                ' "CORTESIA". Example: groups BEBIDAS, CORTESIA and PRATOS with ChkCortesias
                ' checked give the columns Data Caixa, BEBIDAS, PRATOS and Total.
                If Not (ChkCortesias.Checked = True And Ds_O.Tables(0).Rows(i).Item(0) = "CORTESIA") Then
                    '------Cria as outras colunas
                    ColunaAjusta = View.Columns.Add()

                    ' The group name serves as field name and caption, and with a "Col" prefix as
                    ' the column name, so one group name maps to one column.
                    ColunaAjusta.FieldName = CStr(Ds_O.Tables(0).Rows(i).Item(0)) 'grupos
                    ColunaAjusta.Name = "Col" & Ds_O.Tables(0).Rows(i).Item(0)
                    ColunaAjusta.Caption = ColunaAjusta.FieldName
                    ColunaAjusta.AppearanceHeader.Options.UseTextOptions = True
                    ColunaAjusta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near 'near far cabeçalho
                    ColunaAjusta.AppearanceCell.Options.UseTextOptions = True
                    ColunaAjusta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far 'near far
                    ColunaAjusta.OptionsColumn.AllowEdit = False
                    ColunaAjusta.OptionsColumn.AllowFocus = False
                    ColunaAjusta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
                    ColunaAjusta.OptionsColumn.AllowMove = True
                    ColunaAjusta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                    ColunaAjusta.OptionsColumn.ReadOnly = True

                    ColunaAjusta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    ColunaAjusta.DisplayFormat.FormatString = "{0:n2}"

                    ' The footer sum covers every row of the column, across all stores.
                    ColunaAjusta.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum 'count sum verificar as possibilidades
                    ColunaAjusta.SummaryItem.DisplayFormat = "{0:n2}"
                    ColunaAjusta.Visible = True
                    ColunaAjusta.Width = 150

                    'coloca total da coluna
                    If k > 1 Then
                        ' Per-store subtotals are added only when more than one store row is
                        ' checked, since a single store group would repeat the footer total.
                        GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, ColunaAjusta.FieldName, _
                         GridView2.Columns.Item(ColunaAjusta.FieldName), "{0:n2}")
                    End If
                End If
            Next

            ' The Total column is added last so it sits after every group column; its values come
            ' from the bound data, not from summing the group columns here.
            ColunaAjusta = View.Columns.Add()

            ColunaAjusta.FieldName = "Total"
            ColunaAjusta.Name = "ColTotal"
            ColunaAjusta.Caption = "Total"
            ColunaAjusta.AppearanceHeader.Options.UseTextOptions = True
            ColunaAjusta.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near 'near far cabeçalho
            ColunaAjusta.AppearanceCell.Options.UseTextOptions = True
            ColunaAjusta.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far 'near far
            ColunaAjusta.OptionsColumn.AllowEdit = False
            ColunaAjusta.OptionsColumn.AllowFocus = False
            ColunaAjusta.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False
            ColunaAjusta.OptionsColumn.AllowMove = True
            ColunaAjusta.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
            ColunaAjusta.OptionsColumn.ReadOnly = True
            ColunaAjusta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            ColunaAjusta.DisplayFormat.FormatString = "{0:n2}"
            ColunaAjusta.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
            ColunaAjusta.SummaryItem.DisplayFormat = "{0:n2}"
            ColunaAjusta.Visible = True
            ColunaAjusta.Width = 150

            'coloca total da coluna
            If k > 1 Then
                ' Same rule as the group columns: a per-store Total subtotal only when more than
                ' one store is checked.
                GridView2.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Total", _
                 GridView2.Columns.Item("Total"), "{0:n2}")
            End If
            '--------------------------------------------------------------

            AjustaColunas = False
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            ' EndUpdate runs in Finally so the grid resumes painting even when an exception is
            ' raised while the columns are built.
            Controle.EndUpdate()
        End Try
    End Function
#End Region

End Class
