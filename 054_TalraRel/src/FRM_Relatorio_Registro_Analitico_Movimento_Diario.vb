' Windows Forms report screen that collects a date range, store selection and option boxes, runs
' the Proc_Rel_87_Registro_Analitico_Movimento_Diario stored procedure and shows the result in a
' grouped DevExpress grid that can be printed or exported to Excel, HTML or text. Load runs
' PageLoad, which fills and unmarks the store grid, then clears CarregandoTela and applies the
' column grouping. The Filtrar button runs CarregaRelatorio. Besides the query, it stores the
' store and date pieces that printing and the export handlers later use for titles and file names.
' Changing the period or cash box options regroups the grid and drops its data, so the user must
' filter again.
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports ClassesDraveDex.Configuracoes

Imports DevExpress.XtraCharts
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.XtraGrid

Imports vb = Microsoft.VisualBasic
Imports DevExpress.Data

Imports System.Windows.Forms

Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Resources

Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base


Public Class FRM_Relatorio_Registro_Analitico_Movimento_Diario

    ''' <summary>
    ''' Value written to every store row on the next mark/unmark pass. It starts False, so the pass
    ''' during load leaves all stores unmarked and the button reads "Marca Todas". The next click
    ''' marks them all and the button reads "Desmarca Todas".
    ''' </summary>
    Dim ArmazenaMarcado As Boolean = False
    ''' <summary>
    ''' Tracks whether the store groups are expanded, so each right click on the store grid does the
    ''' opposite of the last one.
    ''' </summary>
    Dim ArmazenaExpandeLoja As Boolean = True
    Dim SelecaoLojaC As String = ""
    Dim SelecaoLoja As String = ""
    ''' <summary>
    ''' File name fragment built from both dates, reused by all three exports so their files share
    ''' one base name.
    ''' </summary>
    Dim ArmazenaDataExporta As String
    Dim ArmazenaLojaExporta As String
    ''' <summary>
    ''' Stays True until PageLoad finishes, so option events raised while the form is loading do not
    ''' regroup the grid too early.
    ''' </summary>
    Dim CarregandoTela As Boolean = True
    Dim ArmazenaRelatorio As String = "Cupons ECF e NFD"

    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

            ' When PageLoad reports failure, it has already shown and logged the error, and the
            ' form closes at once.
            If PageLoad() = True Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoad() As Boolean
        PageLoad = False
        Try

            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Cupons ECF e NFD"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

            Call LimpaTxtTela()

            Me.Cursor = Cursors.WaitCursor

            ' The date fields stay locked while the store grid is being filled, then are unlocked
            ' below.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            'preenche as lojas
            If Licenca_Multilojas = True Then
                Call CarregaLojasRelatorios(GridControlLojas)
            Else
                OutlookPanelLojas.Visible = False
            End If

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            'marca as lojas
            Call MarcandoGradeLoja()

            ' Must be cleared before ConfiguraColuna, which does nothing while this flag is True.
            CarregandoTela = False

            Call ConfiguraColuna()

            Me.Cursor = Cursors.Default

            PageLoad = True
        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub LimpaTxtTela()
        Try
            ' Both dates start on today with the time part removed.
            txtDataInicio.DateTime = CDate(Now.ToShortDateString)
            txtDataFim.DateTime = CDate(Now.ToShortDateString)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call CarregaRelatorio()
        Catch ex As Exception

        End Try
    End Sub

    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim CarregaLoja As Boolean = False
        Try

            ' An invalid period leaves the function returning False before any selection or query
            ' state is touched.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both selection strings are reset so each filter run builds them from scratch.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            If Licenca_Multilojas = False Then

                SelecaoLojaC = ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja & ","
                ' A single-store license uses the configured store. For example, store 7 gives
                ' "7," for the query and "LJ07" for names.
                ArmazenaLojaExporta = "LJ" & CDbl(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja).ToString("00")

            Else

                For i As Integer = 0 To GridView5.DataRowCount - 1
                    ' A row counts as selected only when its Marcar cell shows the text "Checked".
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then

                        ' Codes are joined with a trailing comma, and the export tag uses
                        ' two-digit codes joined by dashes. Checking stores 1 and 3 gives "1,3,"
                        ' and "LJ01-03".
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = GridView5.GetRowCellDisplayText(i, "Código Loja") & ","
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & GridView5.GetRowCellDisplayText(i, "Código Loja") & ","
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If

                    End If
                Next

            End If

            ' An empty list means no store was marked, so the user is sent back to the store grid
            ' and no query runs.
            If SelecaoLojaC = "" Then
                vb.MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Call LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' Slashes are stripped from both dates, so a range typed as dd/mm/yyyy becomes
            ' "DTddmmyyyyaddmmyyyy".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the waiting label and cursor show before the blocking query starts.
            Application.DoEvents()

            Dim Sql As String

            ' Arguments go in the order start date, end date, multi-store flag, period option,
            ' cash box option, store list, NFC-e option and SAT option. Apostrophes in the store
            ' list are doubled so it stays one SQL string literal.
            Sql = "EXECUTE [Proc_Rel_87_Registro_Analitico_Movimento_Diario] " & crtData(txtDataInicio.Text) & "," & crtData(txtDataFim.Text) & "," & crtBooleano(Licenca_Multilojas) & "," & crtBooleano(chkPeriodo.Checked) & "," & crtBooleano(chkCaixa.Checked) & ",'" & Replace(SelecaoLojaC, "'", "''") & "'," & crtBooleano(chkNFCe.Checked) & "," & crtBooleano(chkSAT.Checked)

            ' The command text is written to a text file before it is run.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Sql)

            ' A load failure shows a message and exits returning False. The Finally block still
            ' restores the label and cursor.
            If CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, Sql, Config.TemWEB) = False Then
                vb.MsgBox("Erro ao carregar grade !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            Me.lblAguarde.Visible = False

            ' An empty result still returns True. Only the user is told, and focus moves back to
            ' the start date.
            If Me.GridView1.DataRowCount = 0 Then
                vb.MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                Call LimpaeFoco(txtDataInicio, False)
            End If

            CarregaRelatorio = True
        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Opens a modal cupom viewer for the focused result row, passing its cupom number, store and
    ''' cash date. The Atendente and SoProdutos arguments are not read here.
    ''' </summary>
    Private Function CarregaVisualizarCupons(ByVal Atendente As Boolean, ByVal SoProdutos As Boolean) As Boolean
        CarregaVisualizarCupons = False
        Try
            Dim dataCaixa As String
            Dim numCupom As String = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Nº Cupom"))
            Dim numLoja As String = Formata_Numerico_Dados(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Loja"))

            ' The date is passed in the form crtData produces, not as the grid shows it.
            dataCaixa = crtData(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Data Caixa"))

            Dim OBJ_FRM_Visualiza_Cupons As New FRM_Visualiza_Cupons
            OBJ_FRM_Visualiza_Cupons.numCupom = numCupom
            OBJ_FRM_Visualiza_Cupons.numLoja = numLoja
            OBJ_FRM_Visualiza_Cupons.dataCaixa = dataCaixa
            OBJ_FRM_Visualiza_Cupons.arzTipo = "CUPONS CAIXA FECHADO"
            OBJ_FRM_Visualiza_Cupons.ShowDialog()

            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            Application.DoEvents()

            CarregaVisualizarCupons = True
        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Escape
                    ' Escape closes the form through the same path as the Fim menu item.
                    Call CloseFRM()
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

    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            ' Grouping changes would otherwise leave new groups collapsed, so every change
            ' re-expands all rows.
            Me.GridView1.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        Try

            ' Printing needs loaded rows. An empty grid shows a message and returns False.
            If Me.GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.WaitCursor

            ' Initialize a PrintingSystem object.
            Dim ps As New PrintingSystem()
            ' Initialize a PrintableComponentLink. 
            Dim pcl As New PrintableComponentLink(ps)

            ' The preview renders the whole grid control, including its current grouping.
            pcl.Component = Me.GridControl2

            ' With several stores, the title ends with the export tag, where "LJ" becomes "
            ' Loja:". For example, "LJ01-03" gives "Cupons ECF e NFD Loja:01-03".
            If Licenca_Multilojas = False Then
                TituloRelatorio = ArmazenaRelatorio
            Else
                TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' Subscribe to the CreateMarginalHeaderArea event. 
            AddHandler pcl.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea

            ' The footer holds DevExpress page number placeholders that are filled in for each
            ' page.
            Dim pf As PageFooterArea = New PageFooterArea()
            ' Specify the footer text. 
            pf.Content.Add("Página [Page #] of [Pages #]")
            pf.LineAlignment = BrickAlignment.Near
            Dim ph As PageHeaderFooter = New PageHeaderFooter(Nothing, pf)

            ' The title and logo are set before CreateDocument, the same point at which the header
            ' handler is attached.
            Figura = PictureBox1.Image

            pcl.PageHeaderFooter = ph

            pcl.Margins.Bottom = 5
            pcl.Margins.Top = 5
            pcl.Margins.Right = 5
            pcl.Margins.Left = 5

            ' Generate a report. 
            pcl.CreateDocument()

            ' Show the Preview of the created document. 
            pcl.ShowPreviewDialog()

            ' ShowPreviewDialog is modal, so both objects are disposed only after the preview
            ' closes.
            pcl.Dispose()
            ps.Dispose()

            PrintRelatorioFRM = True
        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' The first paint of the form moves focus to the start date.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself before moving focus, so later repaints keep the user's
            ' focus.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
            Call LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            Call MarcandoGradeLoja()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MarcandoGradeLoja()
        Try
            ' Writes the same value to all store rows, then flips the stored value and button
            ' caption, so repeated clicks alternate between marking all and unmarking all.
            For i As Integer = 0 To Me.GridView5.DataRowCount - 1
                'marca tudo
                GridView5.SetRowCellValue(i, "Marcar", Me.ArmazenaMarcado)
            Next

            If Me.ArmazenaMarcado = True Then
                btMarcarTodos.Text = "Desmarca Todas"
                Me.ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                Me.ArmazenaMarcado = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A right click on the store grid collapses or expands all of its groups in turn.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try

            If e.Button = Windows.Forms.MouseButtons.Right Then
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

    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, chkCaixa.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds grid grouping from the license and option boxes. The data source is cleared first,
    ''' so results grouped the old way are never shown and the user must filter again.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela = True Then
                Exit Sub
            End If

            Me.lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            GridControl2.DataSource = Nothing

            If Licenca_Multilojas = True Then
                ColLoja.Visible = True
                ' Each active grouping calls Group on its column in the order store, period, cash
                ' box. An inactive option only hides its column.
                ColLoja.Group()
            Else
                ColLoja.Visible = False
            End If

            If chkPeriodo.Checked = True Then
                ColPeriodo.Visible = True
                ColPeriodo.Group()
            Else
                ColPeriodo.Visible = False
            End If

            If chkCaixa.Checked = True Then
                ColCaixa.Visible = True
                ColCaixa.Group()
            Else
                ColCaixa.Visible = False
            End If

            ' Grouped columns appear only as group rows, not again as data columns.
            GridView1.OptionsView.ShowGroupedColumns = False
            Me.GridView1.RefreshData()

            Application.DoEvents()

        Catch ex As Exception
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            Call ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            Call PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try

            ' Export runs only with loaded rows, which exist only after a successful filter, so
            ' the date and store fragments are already set. Excel exports the grid control, while
            ' HTML and text export the view.
            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosExcel(GridControl2, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        Try

            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosHTML(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try

            If Me.GridView1.DataRowCount > 0 Then
                Call ExportaRelatoriosTXT(GridView1, "C:\Ms\DraveDex\Relatorios\", "RLTCuponsECFeNFD" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                Call MontaMsgBox("Lista sem dados !", 2, Config.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkNFCe_CheckedChanged(sender As Object, e As EventArgs) Handles chkNFCe.CheckedChanged
        ' NFC-e and SAT exclude each other: this handler sets SAT to the opposite value. SAT's
        ' handler then sets NFC-e to the value it already has, which raises no further change, so
        ' the pair settles with exactly one box checked.
        If chkNFCe.Checked = True Then
            chkSAT.Checked = False
        Else
            chkSAT.Checked = True
        End If
    End Sub

    Private Sub chkSAT_CheckedChanged(sender As Object, e As EventArgs) Handles chkSAT.CheckedChanged
        ' Mirror of the NFC-e handler. Turning SAT on turns NFC-e off, and turning it off turns
        ' NFC-e back on.
        If chkSAT.Checked = True Then
            chkNFCe.Checked = False
        Else
            chkNFCe.Checked = True
        End If
    End Sub
End Class
