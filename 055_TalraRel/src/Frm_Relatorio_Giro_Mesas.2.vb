' Builds a table-turnover report. The user picks a date range and, under a multi-store licence,
' the stores to include. The filter then composes a grouped SQL query over [Giro de Mesas]: each
' table's row count is its turnover, shown with summed and average revenue, and the result loads
' into GridControl2. The query's optional grouping fields and the grid grouping built by
' ConfiguraColunas follow the same checkboxes, so the two must change together. State held outside
' these methods (CarregandoTela, MarcarTodos, ExpandirLojas, arzDataUmRelatorio,
' arzDataDoisRelatorio) links loading, store selection, filtering and printing. The loaded grid
' feeds print preview and Excel, HTML and text export, and each of these stops with a message when
' the grid has no rows.
Partial Public Class FRM_Relatorio_Giro_Mesas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region "Carrega Loads"

    ''' <summary>
    ''' If PageLoad reports failure, the form closes itself before it is used; any exception raised
    ''' here is ignored.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

            Application.DoEvents()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after every setup step has run. An exception is shown and logged through
    ''' UsarCLS and leaves the result False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad"

        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Giro de Mesas"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"

            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor

            ' The date fields stay disabled while the store list is loading and are enabled again
            ' once it is done.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            If Licenca_Multilojas = True Then
                'Carrega Loja's
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Applies the current MarcarTodos value to every store row and then flips it, the same
            ' action as the select-all button.
            ClickGradeLoja()

            ' CarregandoTela must be cleared before ConfiguraColunas runs, because that routine
            ' returns at once while it is True and the grid grouping would not be built.
            CarregandoTela = False
            ConfiguraColunas()

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Both dates get today's short date string, so the default range covers a single day.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            'Limpa campos 
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Carrega Relatórios"

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the grid has loaded, even when it has no rows. It returns False when the
    ''' period is invalid, no store is selected, the grid load fails or an exception occurs.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            Dim ComandoSQL As String
            Dim i As Integer

            'Verifica se o periodo é valido
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                txtDataInicio.Focus()
                Exit Function
            End If

            ConfiguraColunas()

            ' SelecaoLojasC becomes a parenthesised OR list for the WHERE clause. For example,
            ' with stores 1 and 3 checked it reads "(G.Loja = 1 OR G.Loja = 3", and the closing
            ' parenthesis is added after the empty check. A single-store licence always uses
            ' UsarCLS.ConfigLoja.
            SelecaoLojas = ""
            SelecaoLojasC = ""
            If Licenca_Multilojas = False Then
                'Seleção de Loja 
                SelecaoLojasC = "(G.Loja = " & UsarCLS.ConfigLoja
            Else
                For i = 0 To GridView5.DataRowCount - 1
                    ' A store counts as selected only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR G.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            End If

            'Verifica se foi selecionado alguma loja
            If SelecaoLojasC = "" Then
                ' An empty selection can only happen under a multi-store licence when no row is
                ' checked, because the single-store branch always fills the filter.
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            Else
                'Fecha select
                SelecaoLojasC &= ")"
            End If

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            'Rotina para Carregar Grade de Vendas
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            ' Both formatted dates are joined directly into the WHERE clause, so
            ' Formata_Data_Dados_ST must return a literal the database accepts. The printing
            ' routine later overwrites these same variables with the raw field text.
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            ' Optional fields must be added under the same conditions and in the same order here
            ' and in GROUP BY, and they must match the grouping in ConfiguraColunas. For example,
            ' under a multi-store licence with only Período ticked, the query selects Loja,
            ' Período, Mesa and the aggregates, grouped by Loja, Período, Mesa.
            ComandoSQL = "SELECT "
            If Licenca_Multilojas = True Then ComandoSQL &= "G.Loja, "
            If chkDataCaixa.Checked = True Then ComandoSQL &= "G.[Data Caixa], "
            If chkPeriodo.Checked = True Then ComandoSQL &= "G.[Período], "
            If chkCaixa.Checked = True Then ComandoSQL &= "G.[Nº Caixa], "
            ComandoSQL &= "	G.Mesa, "
            ' Giro counts the rows for each table in the group, and Faturamento Medio divides the
            ' summed revenue by that count. A table with 4 rows totalling 200 therefore shows Giro
            ' 4 and an average of 50.
            ComandoSQL &= "	COUNT(G.Mesa) 'Giro', "
            ComandoSQL &= "	SUM(G.[Faturamento]) 'Faturamento', "
            ComandoSQL &= "	SUM(G.[Faturamento]) / COUNT(G.Mesa) 'Faturamento Medio' "
            ComandoSQL &= "FROM "
            ComandoSQL &= "	[Giro de Mesas] G "
            ComandoSQL &= "WHERE "
            ComandoSQL &= "	G.[Data Caixa] >= " & arzDataUmRelatorio & " AND G.[Data Caixa] <= " & arzDataDoisRelatorio & " "
            ComandoSQL &= "    AND " & SelecaoLojasC & " "
            ComandoSQL &= "GROUP BY "
            If Licenca_Multilojas = True Then ComandoSQL &= "G.Loja, "
            If chkDataCaixa.Checked = True Then ComandoSQL &= "G.[Data Caixa], "
            If chkPeriodo.Checked = True Then ComandoSQL &= "G.[Período], "
            If chkCaixa.Checked = True Then ComandoSQL &= "G.[Nº Caixa], "
            ComandoSQL &= "	G.Mesa"

            ' The final SQL text is written to a file before the query runs, so the exact
            ' statement can be inspected afterwards.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoSQL)

            'Carrega Grade 
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, ComandoSQL, UsarCLS.TemWEB) = False Then
                ' On a failed load the function returns False; the Finally block still hides the
                ' wait indicator and restores the cursor.
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default

            'Caso não tenho nada trazido 
            PbAguarde.Visible = False
            ' An empty result still counts as success: the user gets a message and focus returns
            ' to the start date through LimpaeFoco.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Encerra tela caso a tecla ESC seja pressionada "

    ''' <summary>
    ''' Closes the form through CloseFRM, the same path as the Escape key.
    ''' </summary>
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form; other keys are left alone.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Escape
                    CloseFRM()
                    e.Handled = False
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Expandir GRID Automático"

    ''' <summary>
    ''' Groups are expanded again after every regrouping, so the grid shows the detail rows of each
    ''' group.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The store list is expanded after grouping in the same way.
    ''' </summary>
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Imprimir Relatório "

    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorio80Coluna()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wraps GridControl2 in a printable link, adds a page header through Link_CreatePageHeaderArea
    ''' and a page-number footer, then shows a preview. It returns False when the grid is empty or
    ''' an exception occurs.
    ''' </summary>
    Private Function PrintRelatorio80Coluna() As Boolean
        PrintRelatorio80Coluna = False
        UsarCLS.RotinaErro = "PrintRelatorio80Coluna"

        Try
            Dim PrintSys As DevExpress.XtraPrinting.PrintingSystem
            Dim Link As DevExpress.XtraPrinting.PrintableComponentLink
            Dim Footer As DevExpress.XtraPrinting.PageFooterArea
            Dim x As DevExpress.XtraPrinting.PageHeaderFooter

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If

            Cursor.Current = Cursors.WaitCursor

            PrintSys = New DevExpress.XtraPrinting.PrintingSystem
            Link = New DevExpress.XtraPrinting.PrintableComponentLink(PrintSys)
            Link.Component = Me.GridControl2                               'Linka componenete ao Grid
            TituloRelatorio = "Giro de Mesas"
            ' The raw field text replaces the formatted query dates in these shared variables, so
            ' a later filter formats them again before querying.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The handler is attached to a new link on each print, and the link is disposed after
            ' the preview, so handlers do not pile up.
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            'Cria Rodapé
            Footer = New DevExpress.XtraPrinting.PageFooterArea()
            ' The printing system fills [Page #] with the page number and [Pages #] with the page count.
            Footer.Content.Add("Página [Page #] of [Pages #]")
            Footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near

            x = New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, Footer)
            Figura = PictureBox1.Image

            'Seta Rodapé e tamanho de página do Relatório
            Link.PageHeaderFooter = x
            Link.Margins.Bottom = 70
            ' The top margin is larger than the bottom one, which leaves room above the grid for
            ' the header area.
            Link.Margins.Top = 110
            Link.CreateDocument()
            ' ShowPreviewDialog is modal, so the link and the printing system are disposed only
            ' after the user closes the preview.
            Link.ShowPreviewDialog()
            Link.Dispose()
            PrintSys.Dispose()

            PrintRelatorio80Coluna = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Foca campo Data Inicio"

    ''' <summary>
    ''' Runs on the first paint only and sends focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Marcar Todos"

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets every store row's Marcar cell to MarcarTodos and then inverts the flag. MarcarTodos and
    ''' the button caption therefore always describe what the next click will do.
    ''' </summary>
    Private Sub ClickGradeLoja()
        Try
            Dim i As Integer

            'Click na Grade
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

#Region "Exporta Excel"

    ''' <summary>
    ''' Excel export is given the grid control, while the HTML and text exports are given GridView1.
    ''' </summary>
    Private Sub PbMenuExportaExcelComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcelComissoes.Click
        Try

            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Exporta HTML"

    ''' <summary>
    ''' Stops with a message on an empty grid, as the other exports do.
    ''' </summary>
    Private Sub PbMenuExportarHtmlComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarHtmlComissoes.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.html", "Arquivos html (*.html)|*.html")
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Exporta TXT"

    ''' <summary>
    ''' The extra empty string and True are passed straight to ExportaRelatoriosTXT.
    ''' </summary>
    Private Sub PbMenuExportarTXTComissoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportarTXTComissoes.Click
        Try
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Sub
            End If

            ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosCreditosPromoter.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Expande e Recolhe itens "

    ''' <summary>
    ''' A right click toggles all store groups between collapsed and expanded. ExpandirLojas tracks
    ''' which action comes next, separately from the view's own state.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                'Rotina alterar visão 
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

#Region "Null"

    ''' <summary>
    ''' One handler serves all three grouping checkboxes. Regrouping clears the grid's data, so the
    ''' report must be filtered again afterwards.
    ''' </summary>
    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDataCaixa.CheckedChanged, chkPeriodo.CheckedChanged, chkCaixa.CheckedChanged
        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the data source and all existing grouping, then rebuilds the groups in a fixed order
    ''' (Loja, Data Caixa, Período, Caixa), each one taking the next free GroupIndex. For example,
    ''' without a multi-store licence and with Data Caixa and Caixa ticked, Data Caixa gets index 0
    ''' and Caixa gets index 1. Each column is shown briefly while it is grouped and hidden
    ''' afterwards. Mesa, Giro, Faturamento and Faturamento Medio always take visible positions 0 to
    ''' 3.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Try
            Dim ColunasAgrupadas As Integer
            Dim Qt As Integer
            Dim ColunasVisiveis As Integer

            ' Does nothing while CarregandoTela is True, which lets PageLoad defer the grouping
            ' until setup has finished.
            If CarregandoTela = True Then Exit Sub

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            'Conta lojas selecionadas
            Qt = 0
            If Licenca_Multilojas = True Then
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        Qt = Qt + 1
                    End If
                Next
            End If

            ' The previous result is dropped because its columns may no longer match the new
            ' grouping.
            GridControl2.DataSource = Nothing

            'Desagrupa colunas
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()

            'Agrupa Colunas
            ColunasAgrupadas = 0
            ColunasVisiveis = 0

            'Agrupa colunas por valor padão
            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = ColunasAgrupadas
                ColLoja.Group()
                ColLoja.Visible = False
                ColunasAgrupadas = ColunasAgrupadas + 1
            Else
                ColLoja.Visible = False
            End If

            If chkDataCaixa.Checked = True Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = ColunasAgrupadas
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                ColunasAgrupadas = ColunasAgrupadas + 1
            Else
                ColDataCaixa.Visible = False
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = ColunasAgrupadas
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                ColunasAgrupadas = ColunasAgrupadas + 1
            Else
                ColPeriodo.Visible = False
            End If

            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = ColunasAgrupadas
                ColCaixa.Group()
                ColCaixa.Visible = False
                ColunasAgrupadas = ColunasAgrupadas + 1
            Else
                ColCaixa.Visible = False
            End If

            'Setar as colunas visiveis
            ColMesa.VisibleIndex = ColunasVisiveis
            ColunasVisiveis = ColunasVisiveis + 1

            ColGiro.VisibleIndex = ColunasVisiveis
            ColunasVisiveis = ColunasVisiveis + 1

            ColFaturamento.VisibleIndex = ColunasVisiveis
            ColunasVisiveis = ColunasVisiveis + 1

            ColFaturamentoMedio.VisibleIndex = ColunasVisiveis
            ColunasVisiveis = ColunasVisiveis + 1

            ' With grouped columns hidden from the data area, only the four fixed columns show
            ' beside the group rows.
            GridView1.OptionsView.ShowGroupedColumns = False
            GridView1.RefreshData()
            GridView1.BestFitColumns()
            Application.DoEvents()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True) : UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

End Class
