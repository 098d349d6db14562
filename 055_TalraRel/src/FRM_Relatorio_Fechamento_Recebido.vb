' Lists the cash-register closings received for a date range and a set of stores in a grid, with
' print preview and export to Excel, HTML and text. On load, PageLoad sets both dates to today,
' fills the store grid when Licenca_Multilojas is on (otherwise it hides the store panel), and
' clears every store check. The filter button runs CarregaRelatorio, which turns the checked
' stores into an OR condition, builds the SQL and loads GridControl2. Printing and export then
' read from that grid. ArmazenaMarcado and ExpandirLojas keep toggle state between clicks, and
' SelecaoLojas and SelecaoLojasC are rebuilt on each query.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Tutorials

Public Class FRM_Relatorio_Fechamento_Recebido
    Inherits DevExpress.XtraEditors.XtraForm

    'Variaveis para multi-loja----------------------------------------------
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Starts True because the store groups start expanded, so the first right-click collapses
    ''' them.
    ''' </summary>
    Dim ExpandirLojas As Boolean = True
    ''' <summary>
    ''' Store condition without the "G." prefix; this is the form used in the WHERE clause.
    ''' </summary>
    Dim SelecaoLojas As String = ""
    ''' <summary>
    ''' Store condition with the "G." prefix, built first and then copied into SelecaoLojas.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    '-------------------------------------------------------------------------------------------

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' PageLoad returns False only when it caught an exception, so the form closes rather
            ' than staying open half loaded.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
            Application.DoEvents()
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' The routine, form and program names are set before any work so the error handlers below
        ' log them with the message.
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Fechamentos Recebidos"
            UsarCLS.ExeProgramaErro = "SelleRio Office"
            LimpaCampos()
            Me.Cursor = Cursors.WaitCursor
            ' The date fields stay disabled while the store grid loads and are enabled again after
            ' it.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            If Licenca_Multilojas Then
                'Funcao Carrega Lojas > Tira da tela Menu nesta posicao
                CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            ' ArmazenaMarcado starts False, so this first call unchecks every store and labels the
            ' button "Marca Todas". The user must check stores before filtering.
            ClickGradeLoja()
            Me.Cursor = Cursors.Default
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaCampos()
        Try
            ' Going through ToShortDateString keeps today's date and drops the time of day.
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
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            ' An invalid period puts focus back on the start date and returns False without
            ' querying.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            SelecaoLojas = ""
            SelecaoLojasC = ""
            'Tratamento Lojas---------------------------------------------------------
            If Not Licenca_Multilojas Then
                ' Without the multi-store licence, only the configured store is used. The closing
                ' parenthesis is added below, as in the multi-store branch.
                SelecaoLojasC = "(G.Loja = " + UsarCLS.ConfigLoja
            Else
                For var As Integer = 0 To GridView5.DataRowCount - 1 Step 1
                    ' Only rows whose Marcar cell displays as "Checked" are added. The first one
                    ' opens the parenthesis and later ones are joined with OR.
                    If GridView5.GetRowCellDisplayText(var, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(G.Loja = " + GridView5.GetRowCellDisplayText(var, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " OR G.Loja = " + GridView5.GetRowCellDisplayText(var, "Código Loja")
                        End If
                    End If
                Next
            End If
            ' An empty condition means no store was checked. The user gets a message, focus moves
            ' to the store grid, and the function returns False.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC + ")"
            Else
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            ' Example: with stores 1 and 3 checked, SelecaoLojasC is "(G.Loja = 1 OR G.Loja = 3)"
            ' and SelecaoLojas becomes "(Loja = 1 OR Loja = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "G.", "")
            'Fim   Tratamento Lojas-----------------------------------------------------
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' The dates are formatted for SQL into shared variables. PrintRelatorio later
            ' overwrites these with the raw text for its header.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)

            Dim comandoSQL As String = "SELECT "
            comandoSQL += vbTab + "[Loja], "
            comandoSQL += vbTab + "[Nº Caixa], "
            comandoSQL += vbTab + "[Data Caixa], "
            comandoSQL += vbTab + "[Nº Fechamento], "
            comandoSQL += vbTab + "[Período] "
            comandoSQL += "FROM "
            comandoSQL += vbTab + "[Fechamentos Recebidos] "
            comandoSQL += "WHERE "
            ' The range includes both ends. The store condition keeps its parentheses so its OR
            ' terms do not mix with the date ANDs.
            comandoSQL += vbTab + "[Data Caixa] >= " + arzDataUmRelatorio + " AND [Data Caixa] <= " + arzDataDoisRelatorio + " AND " + SelecaoLojas + " "
            ' Grouping by every selected column merges identical rows into one.
            comandoSQL += "GROUP BY "
            comandoSQL += vbTab + "[Loja], "
            comandoSQL += vbTab + "[Nº Caixa], "
            comandoSQL += vbTab + "[Data Caixa], "
            comandoSQL += vbTab + "[Nº Fechamento], "
            comandoSQL += vbTab + "[Período] "
            comandoSQL += "ORDER BY "
            comandoSQL += vbTab + "[Loja], "
            comandoSQL += vbTab + "[Nº Caixa], "
            comandoSQL += vbTab + "[Data Caixa], "
            comandoSQL += vbTab + "[Nº Fechamento], "
            comandoSQL += vbTab + "[Período] "

            ' The query text is written to this file on every run, replacing the previous
            ' contents, before it is executed.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", comandoSQL)
            ' If loading fails, the function returns False, and the Finally block still hides the
            ' progress image and resets the cursor.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, comandoSQL, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False
            ' An empty result shows a notice but still counts as success.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Escape closes the form, the same as the close menu button.
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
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
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Expands all groups after the grouping changes, so the detail rows stay visible.
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorio()
        Catch ex As Exception
        End Try
    End Sub
    Private Function PrintRelatorio() As Boolean
        Dim gr As DevExpress.XtraPrinting.BrickGraphics
        PrintRelatorio = False
        UsarCLS.RotinaErro = "PrintRelatorio"
        Try
            ' There is nothing to print until a query has loaded rows.
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor 'ampulheta
            ' The link prints GridControl2 through its own PrintingSystem, which is disposed at
            ' the end.
            Dim link As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem())
            link.Component = GridControl2
            'Variáveis globais usadas nos eventos para desenhar o seu cabeçalho/rodapé
            TituloRelatorio = "Fechamentos Recebidos"
            ' The header shows the dates exactly as typed, replacing the SQL-formatted values left
            ' by CarregaRelatorio.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' The header handler draws the title, dates and image from these shared variables, so
            ' they are set first.
            AddHandler link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim ph As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image
            link.PageHeaderFooter = ph
            ' The 110-unit top margin leaves room for the drawn header, and the bottom margin
            ' holds the page-number footer.
            link.Margins.Bottom = 70
            link.Margins.Top = 110
            link.CreateDocument()
            link.ShowPreviewDialog()
            ' ShowPreviewDialog is modal, so disposal happens only after the preview window
            ' closes.
            link.PrintingSystem.Dispose()
            link.Dispose()
            PrintRelatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private FocoInicialDado As Boolean = False

    ''' <summary>
    ''' Acts on the first paint only, so focus starts on the start date when the form is shown.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If FocoInicialDado Then Exit Sub
            FocoInicialDado = True
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickGradeLoja()
        Try
            Dim var As Integer
            For var = 0 To GridView5.DataRowCount - 1 Step 1
                ' Every store row gets the current flag value. The flag and button label then
                ' flip, so the next click does the opposite.
                GridView5.SetRowCellValue(var, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            ' Only the right button acts, switching all store groups between collapsed and
            ' expanded.
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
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
    Private Sub PbMenuExportaExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' The Excel export takes GridControl2, while the HTML and text exports take
                ' GridView1. Each export runs only when rows exist.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\SelleRioNet\Relatorios\", "RelatorioFechamentoRecebido.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
