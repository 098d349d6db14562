' Builds a report of coupons for a date range and a set of stores, loads it into GridControl2
' through one aggregated SQL query, and lets the user group, print and export it. On load,
' PageLoad puts today in both date boxes, fills the store grid (GridView5) when the licence is
' multi-store, and sets the store marks. It then clears CarregandoTela and calls ConfiguraColuna
' to build the grouping of GridView1. The filter button runs CarregaRelatorio, which reads the
' checked stores and dates. It also fills ArmazenaLojaExporta and ArmazenaDataExporta, which the
' print title and the export file names reuse, so those names reflect the last filter run.
' Changing any grouping or coupon-type checkbox empties the grid, so the user must filter again.
Imports Pelvatra.Util
Imports Fidelidade.MTFAcoes
Imports MisterChefNet
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting.Links
Imports System.Web
Imports Pelvatra.Win.Utilities.IO
Partial Public Class FRM_Relatorio_Cupom_Modo_Emergencial
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' When PageLoad reports failure the form closes itself before use; otherwise DoEvents lets
    ''' pending window messages, such as the first paint, run.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'caso ocorra algum erro na abertura do relatório
        Try
            If Not PageLoad() Then
                Me.Close()
            Else
                Application.DoEvents()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step in the Try finished. RotinaErro and the two error-context
    ''' fields are set before the work so the error routines in the Catch run with them already
    ''' filled.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        'aponta para o nome da rotina em questão
        UsarCLS.RotinaErro = "PageLoad"
        Try
            UsarCLS.FormularioProgramaErro = "Relatorio de Cupons Modo Emergencial"
            UsarCLS.ExeProgramaErro = "Mister Chef Office"
            'limpa txt
            LimpaTxtTela()
            Cursor = Cursors.WaitCursor
            ' The date boxes stay disabled only while the store list is loaded, and are re-enabled
            ' below.
            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False
            'desabilita multilojas se for uma licença single loja
            If Licenca_Multilojas Then
                'carrega lista lojas
                CarregaLojasRelatorios(GridControlLojas)
            Else
                ' With a single-store licence the store panel is hidden, and CarregaRelatorio
                ' takes the store from UsarCLS.ConfigLoja instead of the grid.
                OutlookPanelLojas.Visible = False
            End If
            ' CarregandoTela must be cleared before ConfiguraColuna runs, because that routine
            ' exits at once while the flag is True.
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True
            'marcando grade empresas
            MarcandoGradeLoja()
            'finaliza carregamento da tela
            CarregandoTela = False
            'configuraçao de colunas
            ConfiguraColuna()
            Cursor = Cursors.Default
            'retorno da função
            PageLoad = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' ToShortDateString drops the time, so converting the text back gives today at midnight in
    ''' both boxes.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            'mostra a data de hoje
            txtDataInicio.DateTime = Now.ToShortDateString
            txtDataFim.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub
    'filtra modos de carregamentos 
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            CarregaRelatorio()
        Catch ex As Exception
        End Try
    End Sub
#Region "Verifica Modo Carregamento Relatório"
    ''' <summary>
    ''' Returns False when the period is invalid, when no store is selected, on a load failure, or
    ''' on an exception. An empty result still returns True, after an information message.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        'aponta para o nome da rotina em questão
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try
            'verifica se algum período foi enviado
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            Dim SQL As String
            Dim DataInicio As String
            Dim DataFim As String
            Dim y As Integer
            ' Both store conditions are rebuilt from scratch on each run, so stores from an
            ' earlier filter never carry over.
            SelecaoLoja = ""
            SelecaoLojaC = ""
            If Not Licenca_Multilojas Then
                ' For example, ConfigLoja 3 gives "(C.Loja = 3" and "LJ03". The closing
                ' parenthesis is appended only after the empty-selection check below.
                SelecaoLojaC = "(C.Loja = " & CLng(UsarCLS.ConfigLoja)
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                'marcando empresa selecionada grade dev
                For y = 0 To GridView5.DataRowCount - 1
                    ' Only rows whose Marcar cell displays "Checked" take part.
                    If GridView5.GetRowCellDisplayText(y, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            ' The first checked store opens the condition. For example, checking
                            ' stores 1 and 12 gives "(C.Loja = 1 OR C.Loja = 12)" once closed, and
                            ' "LJ01-12" for the export name.
                            SelecaoLojaC = "(C.Loja = " & CLng(GridView5.GetRowCellDisplayText(y, "Código Loja"))
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(y, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC &= " OR C.Loja = " & CLng(GridView5.GetRowCellDisplayText(y, "Código Loja"))
                            ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(y, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            'verificação de segurança de empresas
            If SelecaoLojaC = "" Then
                ' An empty condition means no store row was checked, so no query is run.
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If
            'completando condição das lojas
            SelecaoLojaC &= ")"
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Gives "DT", then the start text without slashes, then "a", then the end text without
            ' slashes. It is appended to export file names.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")
            ' Holds the same condition without the "C." alias, for example "(Loja = 1 OR Loja =
            ' 12)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' Formata_Data_Dados_ST output is concatenated into the WHERE clause as is, so it must
            ' already be in the form the database expects as a literal.
            DataInicio = UsarCLS.Formata_Data_Dados_ST(txtDataInicio.Text)
            DataFim = UsarCLS.Formata_Data_Dados_ST(txtDataFim.Text)
            SQL = "SELECT "
            ' Loja and the three optional columns are selected only when they will be used as
            ' grouping levels by ConfiguraColuna.
            If Licenca_Multilojas Then
                SQL &= "C.Loja, "
            End If
            If chkDataCaixa.Checked Then
                SQL &= "C.[Data Caixa], "
            End If
            If chkPeriodo.Checked Then
                SQL &= "C.[Período], "
            End If
            If chkCaixa.Checked Then
                SQL &= "C.[Nº Caixa], "
            End If
            SQL &= "	C.[Nº Cupom], "
            SQL &= "	C.[COO], "
            SQL &= "	C.[Ordem Nota Fiscal], "
            SQL &= "	C.[Serie Nota Fiscal], "
            SQL &= "	C.[Subserie Nota Fiscal], "
            ' Adds the coupon's Caixa total to the Saida total in Conta Corrente Assinada for the
            ' same store, day, period, cashier and coupon; COALESCE turns no match into 0. For
            ' example, Caixa rows of 30 and 20 plus a signed-account Saida of 15 give 65.
            SQL &= "	SUM(C.[Valor Total]) + COALESCE((SELECT SUM([Saida]) FROM [Conta Corrente Assinada] WHERE [Loja] = C.[Loja] AND [Data Caixa] = C.[Data Caixa] AND [Período] = C.[Período] AND [Nº Caixa] = C.[Nº Caixa] AND [Nº Cupom] = C.[Nº Cupom]), 0) As [Valor Total] "
            SQL &= "FROM "
            SQL &= "	[Caixa] C "
            SQL &= "WHERE "
            ' Both date bounds are inclusive, and rows flagged as Sangria or Repique are left out.
            SQL &= "    C.[Data Caixa] >= " & DataInicio & " AND C.[Data Caixa] <= " & DataFim & " AND " & SelecaoLojaC & " AND C.[Sangria] = 0 AND C.Repique = 0 "
            ' A row counts only if it has a COO or a positive Ordem Nota Fiscal. chkECF narrows
            ' this to COO > 0 and chkModoEmergencial to Ordem > 0; with neither checked, both
            ' kinds appear.
            SQL &= "    AND (C.COO is not null Or [Ordem Nota Fiscal] >0) "
            If chkECF.Checked Then
                SQL &= "AND [COO] > 0 "
            ElseIf chkModoEmergencial.Checked Then
                SQL &= "AND [Ordem Nota Fiscal]>0 "
            End If
            ' The key columns are always grouped, even when not selected. This gives one row per
            ' coupon per store, day, period and cashier, even if the grid shows none of those
            ' levels.
            SQL &= "GROUP BY "
            SQL &= "    C.Loja, "
            SQL &= "    C.[Data Caixa], "
            SQL &= "    C.[Período], "
            SQL &= "    C.[Nº Caixa], "
            SQL &= "	C.[Nº Cupom], "
            SQL &= "	C.[COO], "
            SQL &= "	C.[Ordem Nota Fiscal], "
            SQL &= "	C.[Serie Nota Fiscal], "
            SQL &= "	C.[Subserie Nota Fiscal]"
            'GR@VA EM DISCO O ARQUIVO PARA USAR EM OPÇOES DE EXPORTA DO RELATÓRIO
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SQL)
            ' On failure only the message is shown; the Finally block still hides the progress
            ' image and resets the cursor.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, SQL, UsarCLS.TemWEB) Then
                MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.Default
            PbAguarde.Visible = False
            'caso nenhum dado encontrado
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If
            CarregaRelatorio = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function
#End Region
    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception
        End Try
    End Sub
    'encerra form com tecla escape
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'botao esc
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
    'manter grade sempre expandida
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    'manter grade sempre expandida
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuImprime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception
        End Try
    End Sub
#Region "Impressão Relatório"
    ''' <summary>
    ''' Prints GridView1's data through a DevExpress component link with its own PrintingSystem.
    ''' TituloRelatorio and Figura are set before CreateDocument, which raises CreatePageHeaderArea
    ''' for Link_CreatePageHeaderArea. The footer shows the page number and the page count.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        PrintRelatorioFRM = False
        'aponta para o nome da rotina em questão
        UsarCLS.RotinaErro = "PrintRelatorio80Coluna"
        Try
            'caso a lista esteja vazia
            If GridView1.DataRowCount = 0 Then
                MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Function
            End If
            Cursor = Cursors.WaitCursor
            'carrega link 
            Dim PStream As New DevExpress.XtraPrinting.PrintableComponentLink(New PrintingSystem)
            'Carrega Grade GridControl2 para Impressão
            PStream.Component = GridControl2
            If Not Licenca_Multilojas Then
                TituloRelatorio = ArmazenaRelatorio
            Else
                ' For example, ArmazenaLojaExporta "LJ01-12" appends " Loja:01-12" to the title.
                TituloRelatorio = ArmazenaRelatorio & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If
            'passando dados da empresa para imprimir
            AddHandler PStream.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea
            Dim PageFooterArea1 As DevExpress.XtraPrinting.PageFooterArea = New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page and [Pages #] the page count.
            PageFooterArea1.Content.Add("Página [Page #] of [Pages #]")
            PageFooterArea1.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim p As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, PageFooterArea1)
            Figura = Me.PictureBox1.Image
            PStream.PageHeaderFooter = p
            'margeens superior e inferior
            PStream.Margins.Bottom = 70
            PStream.Margins.Top = 110
            PStream.CreateDocument()
            ' The preview dialog is modal, so the printing system and the link are disposed only
            ' after the user closes it.
            PStream.ShowPreviewDialog()
            PStream.PrintingSystem.Dispose()
            PStream.Dispose()
            'retorno da funcção
            PrintRelatorioFRM = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor = Cursors.Default
        End Try
    End Function
#End Region
    ''' <summary>
    ''' The handler removes itself, so focus goes to the start date on the first paint only.
    ''' </summary>
    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioComissoes_Paint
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
    ''' Sets every store row's Marcar cell to ArmazenaMarcado, then flips the flag so the next call
    ''' does the opposite. The button text names that next action.
    ''' </summary>
    Private Sub MarcandoGradeLoja()
        Try
            Dim x As Integer
            For x = 0 To GridView5.DataRowCount - 1
                GridView5.SetRowCellValue(x, "Marcar", ArmazenaMarcado)
            Next x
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
    'expande colunas em grande
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        ' A right click toggles all store groups between collapsed and expanded, with
        ' ArmazenaExpandeLoja tracking the current state.
        Try
            'expande grid2
            If e.Button = Windows.Forms.MouseButtons.Right Then
                'grade principal
                If ArmazenaExpandeLoja Then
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
    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged
        Try
            ConfiguraColuna()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing while CarregandoTela is True. It empties the grid and rebuilds the grouping
    ''' levels in a fixed order: Loja, Data Caixa, Período, Nº Caixa. x counts only the levels that
    ''' are included, so a multi-store licence with only Período checked gives Loja 0 and Período 1.
    ''' Each column is made visible before Group and hidden afterwards.
    ''' </summary>
    Private Sub ConfiguraColuna()
        Try
            If CarregandoTela = True Then Exit Sub
            PbAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            Application.DoEvents()
            GridControl2.DataSource = Nothing
            GridView1.ClearGrouping()
            GridView1.GroupSummary.Clear()
            Dim x As Integer = 0
            Dim y As Integer = 0
            If Licenca_Multilojas Then
                ColLoja.Visible = True
                ColLoja.GroupIndex = x
                ColLoja.Group()
                ColLoja.Visible = False
                x = x + 1
            Else
                ColLoja.Visible = False
            End If
            If chkDataCaixa.Checked Then
                ColDataCaixa.Visible = True
                ColDataCaixa.GroupIndex = x
                ColDataCaixa.Group()
                ColDataCaixa.Visible = False
                x = x + 1
            Else
                ColDataCaixa.Visible = False
            End If
            If chkPeriodo.Checked Then
                ColPeriodo.Visible = True
                ColPeriodo.GroupIndex = x
                ColPeriodo.Group()
                ColPeriodo.Visible = False
                x = x + 1
            Else
                ColPeriodo.Visible = False
            End If
            If chkCaixa.Checked Then
                ColCaixa.Visible = True
                ColCaixa.GroupIndex = x
                ColCaixa.Group()
                ColCaixa.Visible = False
                x = x + 1
            Else
                ColCaixa.Visible = False
            End If
            ' The six detail columns always get display positions 0 to 5 in this order.
            ColCupom.VisibleIndex = y
            y = y + 1
            ColCOO.VisibleIndex = y
            y = y + 1
            ColOrdemNotaFiscal.VisibleIndex = y
            y = y + 1
            ColSerieNotaFiscal.VisibleIndex = y
            y = y + 1
            ColSubserieNotaFiscal.VisibleIndex = y
            y = y + 1
            ColValorTotal.VisibleIndex = y
            y = y + 1
            'adiciona somatórios
            GridView1.GroupSummary.Clear()
            ' Each group row shows the sum of Valor Total with two decimals.
            GridView1.GroupSummary.Add(DevExpress.Data.SummaryItemType.Sum, "Valor Total", GridView1.Columns("Valor Total"), "{0:n2}")
            GridView1.OptionsView.ShowGroupedColumns = False
            GridView1.RefreshData()
            Application.DoEvents()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' The file name combines the fixed prefix with the date and store parts saved by
                ' the last CarregaRelatorio run. The Excel export receives the grid control, while
                ' HTML and TXT receive the view.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
                Exit Sub
            Else
                'mensagem de lista vazia
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaHTML.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' Uses the same name parts as the Excel export, with an .html extension.
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & ArmazenaDataExporta & ArmazenaLojaExporta & ".html", "Arquivos Texto (*.html)|*.html")
                Exit Sub
            Else
                'mensagem de lista vazia
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuExportaTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaTXT.Click
        Try
            If GridView1.DataRowCount > 0 Then
                ' Uses the same name parts with a .txt extension.
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RLTCuponsModoEmergencial" & ArmazenaDataExporta & ArmazenaLojaExporta & ".txt", "Arquivos Texto (*.txt)|*.txt", "", True)
                Exit Sub
            Else
                'mensagem de lista vazia
                MontaMsgBox("Lista sem dados !", 2, UsarCLS.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Checking ECF unchecks the emergency-mode box, whose own handler then runs as well. The grid
    ''' is emptied because the SQL coupon filter has changed.
    ''' </summary>
    Private Sub chkECF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkECF.CheckedChanged
        Try
            If chkECF.Checked Then
                chkModoEmergencial.Checked = False
            End If
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This mirrors chkECF: the two coupon-type filters never stay checked together, and any change
    ''' requires a new filter run.
    ''' </summary>
    Private Sub chkModoEmergencial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModoEmergencial.CheckedChanged
        Try
            If chkModoEmergencial.Checked Then
                chkECF.Checked = False
            End If
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub
End Class
