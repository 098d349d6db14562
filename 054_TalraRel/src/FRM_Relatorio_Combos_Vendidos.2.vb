' Builds a combo sales report: the user picks a date range, stores (only with the multi-store
' license) and combos from check-box grids, and the filter runs a stored procedure whose rows fill
' the result grid. The result grid can then be previewed for printing or exported to Excel, HTML
' or text. Loading fills the store grid, checks every store and loads the combos of the checked
' stores, and each later change to a store check box reloads the combo list. Selections travel as
' comma-separated code lists built from each grid's "Marcar" column. Printing and exporting are
' refused while the result grid has no rows.
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks

Partial Public Class FRM_Relatorio_Combos_Vendidos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridControlCombos As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents OutlookPanelLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents btMarcarTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents GridControlLojas As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Both values are appended to export file names; ArmazenaDataExporta is built by
    ''' CarregaRelatorio, and ArmazenaLojaExporta also feeds the print title in multi-store mode.
    ''' </summary>
    Dim ArmazenaDataExporta, ArmazenaLojaExporta As String
    ''' <summary>
    ''' Every exception here is swallowed; when PageLoad returns False the form closes itself before
    ''' it is used.
    ''' </summary>
    Private Sub FRM_RelatorioFaturamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when all loading steps finish; on an exception it logs the error and
    ''' returns False, which makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Produtos Vendidos por Operador"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor
            ' The date editors stay disabled while the grids load and are re-enabled only after
            ' loading succeeds.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            ' With the multi-store license, the stores are loaded and all checked first, so the
            ' combo query at the next step sees every store as selected.
            If Licenca_Multilojas = True Then
                CarregaLojasRelatorios(GridControlLojas)
                MarcandoGradeLoja()
                CarregaCombosPorLojaSelecionada(GridControlCombos, GridView5, -1)
            Else
                OutlookPanelLojas.Visible = False
                ' Without the license the store panel is hidden and only the combos of
                ' Config.NumeroLojaIni are listed; the store view passed in is then ignored.
                CarregaCombosPorLojaSelecionada(GridControlCombos, GridView5, Config.NumeroLojaIni)
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' Cleared only at the end of a successful load.
            CarregandoTela = False
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try
            ' The short date string is converted back to a Date, so both editors hold today with
            ' no time part.
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim Lojas As String = ""
        Dim Combos As String = ""
        Try
            ' An invalid period puts focus back on the start date and loads nothing.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            If Licenca_Multilojas = True Then
                Lojas = RetornaLojasSelecionadas()
                If Lojas = "" Then
                    MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                    LimpaeFoco(GridControlLojas, False)
                    Exit Function
                End If
            Else
                ' In single-store mode the configured default store replaces the grid selection.
                Lojas = ComCLS.ConfigLojaPadrao
            End If
            ' At least one combo must be checked, otherwise the query is not run.
            Combos = RetornaCombosSelecionados()
            If Combos = "" Then
                MontaMsgBox("Escolha algum combo !", 2, Config.paf_nome)
                LimpaeFoco(GridControlCombos, False)
                Exit Function
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Slashes are removed, so a start of dd/mm/yyyy and an end of dd/mm/yyyy give
            ' "DTddmmyyyyaddmmyyyy" for the export file names.
            ArmazenaDataExporta = "DT" + Replace(txtDataInicio.Text, "/", "") + "a" + Replace(txtDataFim.Text, "/", "")
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Lets the wait label and cursor repaint before the blocking query starts.
            Application.DoEvents()

            Dim Comando As String
            Dim datas, dataf As String
            datas = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            dataf = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)
            ' Builds an exec call with four named parameters, one per line: the store list and
            ' combo list as text values formatted by Formata_Texto_Dados, and the two dates
            ' formatted with "-" separators.
            Comando = "exec [Relatorio_Combos_Vendidos]" + vbNewLine
            Comando = Comando + vbTab + "@sLOJAS" + vbTab + vbTab + "= " + Formata_Texto_Dados(Lojas) + "," + vbNewLine
            Comando = Comando + vbTab + "@sCOMBOS" + vbTab + "= " + Formata_Texto_Dados(Combos) + "," + vbNewLine
            Comando = Comando + vbTab + "@dDATA_INI" + vbTab + "=" + datas + "," + vbNewLine
            Comando = Comando + vbTab + "@dDATA_FIM" + vbTab + "=" + dataf + vbNewLine
            ' A copy of the command text is written to a file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' On failure the method exits with False; the Finally block still restores the cursor
            ' and hides the wait label.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl1, Comando, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
            ' An empty result still counts as success; the user is only told and sent back to the
            ' start date.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, Config.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False
        End Try
    End Function


    ''' <summary>
    ''' Closing is routed through CloseFRM, which swallows any exception from Close.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form from anywhere it receives key events.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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
    ''' Each time the result grid is regrouped, all groups are opened again so no rows stay hidden.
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

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try
            ' Printing is refused when the result grid has no rows.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
                Exit Function
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The preview is built from the result grid control itself, so it shows the current
            ' columns, grouping and filtering of that grid.
            Dim Reporte As New PrintableComponentLink(New PrintingSystem)
            Reporte.Component = GridControl1
            If Licenca_Multilojas = False Then
                TituloRelatorio = "Vendas de Combos"
            Else
                TituloRelatorio = "Vendas de Combos" + Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            ' The title and Figura are set before CreateDocument, which builds the pages and
            ' raises the header event this handler draws.
            AddHandler Reporte.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim pageFooterArea1 As New PageFooterArea()
            ' [Page #] is filled with the page number and [Pages #] with the page count.
            pageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            pageFooterArea1.LineAlignment = BrickAlignment.Near
            ' Only the footer area is given; the header slot is Nothing because the marginal
            ' header comes from the handler above.
            Dim pageFooterArea2 As PageHeaderFooter = New PageHeaderFooter(Nothing, pageFooterArea1)
            Figura = PictureBox1.Image
            Reporte.PageHeaderFooter = pageFooterArea2
            Reporte.Margins.Bottom = 5
            Reporte.Margins.Top = 5
            Reporte.Margins.Left = 5
            Reporte.Margins.Right = 5
            Reporte.Landscape = True
            Reporte.PrintingSystem.ShowMarginsWarning = False
            Reporte.CreateDocument()
            Reporte.ShowPreviewDialog()
            PrintRelatorioFRM = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub FRM_RelatorioFaturamento_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself, so focus is moved to the start date only on the first
            ' paint.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioFaturamento_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            MarcandoGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Writes the current ArmazenaMarcado value into every store row and then flips it, so calls
    ''' alternate: with True, all rows get checked, the caption becomes "Desmarca Todas" and the
    ''' next call unchecks them.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            For R As Integer = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(R, "Marcar", ArmazenaMarcado)
            Next R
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

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every store group, tracked in
    ''' ArmazenaExpandeLoja.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ' Excel export uses the grid control, while the HTML and text exports below use
                ' the result view; all three share the same file name pattern with only the
                ' extension changed.
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RLTVendasCombos" + ArmazenaDataExporta + ArmazenaLojaExporta + ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTVendasCombos" + ArmazenaDataExporta + ArmazenaLojaExporta + ".html", "Arquivos Texto (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            If GridView2.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RLTVendasCombos" + ArmazenaDataExporta + ArmazenaLojaExporta + ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Lists the combos of one store, or of every checked store when SomenteALojaX is -1, into
    ''' ControleCombos. ControleLojas must expose a DataSource of DataRowView rows with "Marcar" and
    ''' "Código Loja" columns. Errors are shown in a message box and give False.
    ''' </summary>
    Public Function CarregaCombosPorLojaSelecionada(ByVal ControleCombos As Object, ByVal ControleLojas As Object, Optional ByVal SomenteALojaX As Integer = -1) As Boolean
        CarregaCombosPorLojaSelecionada = False
        Try
            Dim Comando As String
            Dim LOJAS As String = ""
            If SomenteALojaX <> -1 Then
                LOJAS = SomenteALojaX.ToString
            Else
                ' Checked stores 1 and 3 produce the list "1, 3".
                For Each row As DataRowView In ControleLojas.DataSource
                    If CBool(row("Marcar")) = True Then
                        If LOJAS <> "" Then
                            LOJAS += ", "
                        End If
                        LOJAS += CLng(row("Código Loja")).ToString
                    End If
                Next
            End If
            ' An empty selection becomes "-99999" so the IN clause stays valid SQL instead of
            ' being empty.
            If LOJAS = "" Then LOJAS = "-99999"
            ' Every loaded combo comes back with Marcar set to 1, so any reload checks all combos
            ' again and drops the user's earlier choices.
            Comando = "SELECT Convert(bit, 1) As Marcar, Codigo, CodigoLoja,  Descricao FROM [Combo] where [CodigoLoja] IN(" + LOJAS + ") order by CodigoLoja,  Codigo"
            If GridLoadModulo(Config.ConexaoDados, ControleCombos, Comando, Config.TemWEB) = False Then Exit Function
            CarregaCombosPorLojaSelecionada = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Has no Try block, so a missing column or data source raises an exception that
    ''' CarregaRelatorio catches and logs; only combo codes are collected, not their stores.
    ''' </summary>
    Private Function RetornaCombosSelecionados() As String
        Dim Retorno As String = ""
        For Each row As DataRowView In GridView1.DataSource
            If CBool(row("Marcar")) = True Then
                If Retorno <> "" Then
                    Retorno += ", "
                End If
                Retorno += row("Codigo").ToString()
            End If
        Next
        Return Retorno
    End Function
    ''' <summary>
    ''' Reads the same store view that MarcandoGradeLoja fills and returns codes as "1, 3", or an
    ''' empty string when none are checked.
    ''' </summary>
    Private Function RetornaLojasSelecionadas() As String
        Dim Retorno As String = ""
        For Each row As DataRowView In GridView5.DataSource
            If CBool(row("Marcar")) = True Then
                If Retorno <> "" Then
                    Retorno += ", "
                End If
                Retorno += row("Código Loja").ToString()
            End If
        Next
        Return Retorno
    End Function


    Private Sub GridView5_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView5.CellValueChanged
        ' Changes to any column other than the check box are ignored; a check box change rebuilds
        ' the combo list from the stores now checked.
        If e.Column.FieldName = "Marcar" Then
            CarregaCombosPorLojaSelecionada(GridControlCombos, GridView5, -1)
        End If
    End Sub

    Private Sub GridView5_CellValueChanging(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView5.CellValueChanging
        If e.Column.FieldName = "Marcar" Then
            ' Moving focus off the cell closes the editor and posts the new check box value, so
            ' CellValueChanged fires at once rather than when the user leaves the row.
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
