' Reports how many units of each product were sold in a chosen date and time range, optionally
' broken down by store, product group and sale date, and shows the totals in GridControl1 for
' preview printing or Excel export. Loading resets the period to today, fills and ticks the store
' list when Licenca_Multilojas is on, and turns on the default breakdowns. The filter button runs
' CarregaRelatorio2, which validates the period, turns the ticked stores into an OR filter,
' concatenates a grouped SQL command and loads the grid. That run also sets the shared fields
' (arzDataUmFiltro, arzDataDoisFiltro, ArmazenaDataExporta, ArmazenaLojaExporta) that printing and
' export read, so they describe the last filter run rather than the current screen.
Imports TalraRel.FuncoesDados
Imports System.Data.SqlClient
Imports TalraRel.Util
Imports TalraRel.Controles
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting

Partial Public Class FRM_Relatorio_Produto_Vendido_Data
    Inherits DevExpress.XtraEditors.XtraForm

    '-------------------------------------------------------------------------------------------------
    '----------------Rotinas de Maniupulação de Tela--------------------------------------------------
    '-------------------------------------------------------------------------------------------------


    Private Sub FRM_RelatorioProdutosVendidos_Load(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles MyBase.Load
        ' If PageLoad returns False, its error has already been shown and logged, so the form
        ' simply closes itself.
        Try
            If PageLoad() Then
                Application.DoEvents()
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when every setup step runs without an exception. RotinaErro and the two
    ''' program fields are set first so that MontaMsgErro and MontaInsertErro can tag any error with
    ''' this routine and form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim MontaResult As Boolean = False
        UsarCLS.RotinaErro = "PageLoad"
        Try

            UsarCLS.FormularioProgramaErro = "Relatorio Total Refeicao Empregado por Data"
            UsarCLS.ExeProgramaErro = "TalraRel"

            Me.Cursor = Cursors.WaitCursor

            LimpaTxtTela()

            ' The logo is copied into a new Bitmap inside the Using block, so the file is released
            ' while the picture box keeps the copy; printing later reuses it as Figura.
            If File.Exists(UsarCLS.Config_Geral_Logo_Caminho) Then
                Using imgLogo As Image = Image.FromFile(UsarCLS.Config_Geral_Logo_Caminho)
                    PictureBox1.Image = New Bitmap(imgLogo)
                End Using
            End If

            txtDataFim.Enabled = False
            txtDataInicio.Enabled = False

            ' In multi-store mode the store grid is filled and the store breakdown starts on;
            ' otherwise the panel is hidden and queries filter on UsarCLS.ConfigLoja alone.
            If Licenca_Multilojas Then
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ChkData.Checked = True
            chkGrupo.Checked = True

            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Writes the current arzMarcado into every store row and then flips the flag and
            ' caption, so the next btMarcarTodos click applies the opposite state.
            TickMarcadoOuNao()

            LoadFrm = False
            ConfiguraColuna()

            Me.Cursor = Cursors.Default

            MontaResult = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return MontaResult
    End Function

    Private Sub LimpaTxtTela()
        Try

            ' Only the date part is kept, and the times default to 00:00:00 and 23:59:59, so a
            ' same-day range covers the whole day.
            txtDataInicio.DateTime = Now.ToShortDateString()
            txtHoraInicio.Time = "00:00:00"

            txtDataFim.DateTime = Now.ToShortDateString()
            txtHoraFim.Time = "23:59:59"

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            ' The Boolean result is ignored; errors are already reported inside the call.
            CarregaRelatorio2()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same validation and store filter as CarregaRelatorio2, but it selects the day, month and
    ''' year of the sale timestamp next to Data Caixa. It then rewrites Data Caixa from them row by
    ''' row and binds the DataSet itself.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim MontaResult As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            ' On an invalid period the focus returns to the start date, and Exit Try jumps to
            ' Finally, so the function returns False.
            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Try
            End If

            ' Times are compared only when both dates are the same day. For example, 18:00 to
            ' 08:00 on one day is rejected, while 18:00 on one day to 08:00 on the next is
            ' accepted.
            If DateValue(txtDataInicio.Text) = DateValue(txtDataFim.Text) Then
                If TimeValue(txtHoraInicio.Text) > TimeValue(txtHoraFim.Text) Then
                    UsarCLS.MontaMsgBox("Hora Inicial menor que Hora Final !", 2, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            Dim Com As String

            ' Both filters are cleared on each run so a previous store selection cannot carry
            ' over.
            SelecaoLojaC = ""
            SelecaoLoja = ""

            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(P.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & Double.Parse(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Each ticked row adds its code in grid order. With stores 1 and 12 ticked, this
                ' gives "(P.Loja = 1 OR P.Loja = 12" and the export tag "LJ01-12". A non-numeric
                ' code makes Double.Parse throw, and the outer Catch reports it.
                For i As Integer = 0 To Me.GridView5.DataRowCount - 1
                    If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & Double.Parse(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & Double.Parse(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If

                Next
            End If

            ' This can only stay empty in multi-store mode with no row ticked. The closing
            ' parenthesis is added only after this check.
            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Try
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            arzDataUmFiltro = txtDataInicio.Text
            arzDataDoisFiltro = txtDataFim.Text

            ' Slashes are removed from the date text, so dd/MM/yyyy to dd/MM/yyyy becomes
            ' "DTddMMyyyyaddMMyyyy", which the Excel file name uses.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The store filter is built only with "P." prefixes, so SelecaoLoja ends up with the
            ' same text as SelecaoLojaC.
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the progress bar and wait cursor paint before the blocking query
            ' starts.
            Application.DoEvents()

            ' Each string joins a date box with its time box, and the result is concatenated into
            ' the WHERE clause unchanged.
            Dim DataInicio As String = UsarCLS.Formata_DataRelatorios_Dados_ST(Me.txtDataInicio.Text, Me.txtHoraInicio.Text)
            Dim DataFim As String = UsarCLS.Formata_DataRelatorios_Dados_ST(Me.txtDataFim.Text, Me.txtHoraFim.Text)

            '--------------Cria Comando de Consulta no Banco
            Com = "SELECT "
            ' Every optional column added to the SELECT is also added to the GROUP BY below.
            ' Adding a column to only one of them makes the aggregate query fail.
            If chkLoja.Checked Then
                Com = Com & "P.[Loja], "
            End If

            If chkGrupo.Checked Then
                Com = Com & "P.[Grupo], "
            End If

            If ChkData.Checked Then
                Com = Com & "P.[Data Caixa], "
                ' The Dia, Mes and Ano aliases are read by the loop after the query to rebuild
                ' Data Caixa.
                Com = Com & "DAY(P.[Data/Hora Venda]) 'Dia', "
                Com = Com & "MONTH(P.[Data/Hora Venda]) 'Mes', "
                Com = Com & "YEAR(P.[Data/Hora Venda]) 'Ano', "
            End If

            Com = Com & "    C.[Nome Empresa], "
            Com = Com & "    P.[Código Produto], "
            Com = Com & "    P.[Nome Produto], "
            ' Quantity is summed once for each distinct combination of the selected columns.
            Com = Com & "    SUM(P.Quantidade) 'Quantidade' "

            Com = Com & "FROM "
            ' The left join keeps sales that have no matching customer, with Nome Empresa null. A
            ' match needs both the customer code and the customer's store.
            Com = Com & "    [Produto] P LEFT OUTER JOIN"
            Com = Com & vbTab & vbTab & "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            Com = Com & "WHERE "
            ' Both bounds are inclusive, matching the 00:00:00 and 23:59:59 defaults.
            Com = Com & "    P.[Data/Hora Venda] >= " & DataInicio & " AND P.[Data/Hora Venda] <= " & DataFim & " AND "
            Com = Com & SelecaoLojaC

            '** Só considera o ultimo estágio da composição e não traz os estornos. **
            Com = Com & " AND P.[Composição] = " & 0 & " "

            Com = Com & "GROUP BY "
            If chkLoja.Checked Then
                Com = Com & "P.[Loja], "
            End If
            If ChkData.Checked Then
                Com = Com & "P.[Data Caixa], "
                Com = Com & "DAY(P.[Data/Hora Venda]), "
                Com = Com & "MONTH(P.[Data/Hora Venda]), "
                Com = Com & "YEAR(P.[Data/Hora Venda]), "
            End If
            If chkGrupo.Checked Then
                Com = Com & "P.[Grupo], "
            End If
            Com = Com & "    C.[Nome Empresa], "
            Com = Com & "    P.[Código Produto], "
            Com = Com & "    P.[Nome Produto]"

            ' The final command text is written to a fixed file before it runs.
            Call UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Com)

            Dim dsT As New DataSet
            dsT = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Com, False)

            Dim ii As Integer = 0

            ' For each row with all three parts present, Data Caixa is replaced by the calendar
            ' date of the sale timestamp. CDate parses the "d/m/yyyy" text under the current
            ' culture.
            For ii = 0 To dsT.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsT.Tables(0).Rows(ii).Item("Dia")) And Not IsDBNull(dsT.Tables(0).Rows(ii).Item("Mes")) And Not IsDBNull(dsT.Tables(0).Rows(ii).Item("Ano")) Then
                    dsT.Tables(0).Rows(ii).Item("Data Caixa") = CDate(dsT.Tables(0).Rows(ii).Item("Dia") & "/" & dsT.Tables(0).Rows(ii).Item("Mes") & "/" & dsT.Tables(0).Rows(ii).Item("Ano"))
                End If
            Next

            Me.GridControl1.DataSource = dsT.Tables(0)

            dsT.Dispose()

            ' An empty result is not a failure: the message is shown and the function still
            ' returns True.
            If Me.GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            MontaResult = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return MontaResult
    End Function

    ''' <summary>
    ''' The routine run by btFiltrar. It differs from CarregaRelatorio in selecting P.[Data Venda]
    ''' under the alias Data Caixa, so the grid column keeps its name, and in loading the grid
    ''' through CarregaGridTotalLocal.
    ''' </summary>
    Private Function CarregaRelatorio2() As Boolean
        Dim MontaResult As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade"
        Try

            If Not UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                LimpaeFoco(txtDataInicio, False)
                Exit Try
            End If

            If DateValue(txtDataInicio.Text) = DateValue(txtDataFim.Text) Then
                If TimeValue(txtHoraInicio.Text) > TimeValue(txtHoraFim.Text) Then
                    UsarCLS.MontaMsgBox("Hora Inicial menor que Hora Final !", 2, UsarCLS.paf_nome)
                    Exit Try
                End If
            End If

            Dim Com As String

            SelecaoLojaC = ""
            SelecaoLoja = ""

            If Not Licenca_Multilojas Then
                SelecaoLojaC = "(P.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & Double.Parse(UsarCLS.ConfigLoja).ToString("00")
            Else
                For i As Integer = 0 To Me.GridView5.DataRowCount - 1
                    If Me.GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & Double.Parse(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & Me.GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & Double.Parse(Me.GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If

                Next
            End If

            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Try
            End If

            SelecaoLojaC = SelecaoLojaC & ")"

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            arzDataUmFiltro = txtDataInicio.Text
            arzDataDoisFiltro = txtDataFim.Text

            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            Dim DataInicio As String = UsarCLS.Formata_DataRelatorios_Dados_ST(Me.txtDataInicio.Text, Me.txtHoraInicio.Text)
            Dim DataFim As String = UsarCLS.Formata_DataRelatorios_Dados_ST(Me.txtDataFim.Text, Me.txtHoraFim.Text)

            '--------------Cria Comando de Consulta no Banco
            Com = "SELECT "
            If chkLoja.Checked Then
                Com = Com & "P.[Loja], "
            End If

            If chkGrupo.Checked Then
                Com = Com & "P.[Grupo], "
            End If

            If ChkData.Checked Then
                Com = Com & "P.[Data Venda] 'Data Caixa', "
            End If

            Com = Com & "    C.[Nome Empresa], "
            Com = Com & "    P.[Código Produto], "
            Com = Com & "    P.[Nome Produto], "
            Com = Com & "    SUM(P.Quantidade) 'Quantidade' "

            Com = Com & "FROM "
            Com = Com & "    [Produto] P LEFT OUTER JOIN"
            Com = Com & vbTab & vbTab & "Clientes C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            Com = Com & "WHERE "
            Com = Com & "    P.[Data/Hora Venda] >= " & DataInicio & " AND P.[Data/Hora Venda] <= " & DataFim & " AND "
            Com = Com & SelecaoLojaC

            '** Só considera o ultimo estágio da composição e não traz os estornos. **
            Com = Com & " AND P.[Composição] = " & 0 & " "

            Com = Com & "GROUP BY "
            If chkLoja.Checked Then
                Com = Com & "P.[Loja], "
            End If
            If ChkData.Checked Then
                ' The GROUP BY uses the source column, because the alias from the SELECT cannot be
                ' used here.
                Com = Com & "P.[Data Venda], "
            End If
            If chkGrupo.Checked Then
                Com = Com & "P.[Grupo], "
            End If
            Com = Com & "    C.[Nome Empresa], "
            Com = Com & "    P.[Código Produto], "
            Com = Com & "    P.[Nome Produto]"

            Call UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", Com)

            ' If the grid loader reports failure, a message is shown and Exit Try leaves
            ' MontaResult False.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, Com, UsarCLS.TemWEB) Then
                UsarCLS.MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Try
            End If

            ' The cursor and progress bar are reset before the no-records message so the box is
            ' not shown under a wait cursor; Finally repeats the reset for the other exits.
            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            If Me.GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If

            MontaResult = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try

        Return MontaResult
    End Function

    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form, and e.Handled is left False.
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

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands all groups after each grouping change so grouped rows stay visible without
            ' extra clicks.
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping
        Try
            Me.GridView5.ExpandAllGroups()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PbMenuImprime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprime.Click
        Try
            PrintRelatorioFRM()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refuses to print an empty grid. Otherwise it prints GridControl1 through a new
    ''' PrintableComponentLink, and Link_CreatePageHeaderArea draws the header from TituloRelatorio,
    ''' the arzDataUm/DoisRelatorio pair and Figura, which are set here first.
    ''' </summary>
    Private Function PrintRelatorioFRM() As Boolean
        Dim MontaResult As Boolean = False
        UsarCLS.RotinaErro = "PrintRelatorio"
        Try

            If Me.GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If

            Me.Cursor = Cursors.WaitCursor
            Dim Link As PrintableComponentLink = New PrintableComponentLink(New PrintingSystem())
            Link.Component = Me.GridControl1

            If Not Licenca_Multilojas Then
                TituloRelatorio = "Total Refeicao Empregado por Data"
            Else
                ' The store tag is turned into a title suffix, so "LJ01-12" becomes " Loja:01-12".
                TituloRelatorio = "Total Refeicao Empregado por Data" & Replace(ArmazenaLojaExporta, "LJ", " Loja:")
            End If

            ' The header dates are the period the grid was filled for, not the date boxes as
            ' they read at print time.
            arzDataUmRelatorio = arzDataUmFiltro
            arzDataDoisRelatorio = arzDataDoisFiltro

            ' The link is new on each print, so the header handler is attached once per document
            ' and does not pile up.
            AddHandler Link.CreatePageHeaderArea, AddressOf Link_CreatePageHeaderArea

            Dim PageFooter As PageFooterArea = New PageFooterArea()
            ' The printing system fills in the [Page #] and [Pages #] placeholders for each page.
            PageFooter.Content.Add("Página [Page #] of [Pages #]")
            PageFooter.LineAlignment = BrickAlignment.Near
            Dim phfooter As PageHeaderFooter = New PageHeaderFooter(Nothing, PageFooter)

            Figura = PictureBox1.Image
            Link.PageHeaderFooter = phfooter

            '------------------------------- ultimo
            Link.Margins.Bottom = 70
            ' The larger top margin leaves room for the custom header area.
            Link.Margins.Top = 110
            Link.CreateDocument()
            ' The preview dialog is modal, so the printing system and link are disposed only after
            ' the user closes it.
            Link.ShowPreviewDialog()
            Link.PrintingSystem.Dispose()
            Link.Dispose()

            MontaResult = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try

        Return MontaResult
    End Function

    Private Sub FRM_RelatorioProdutosVendidos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            ' The handler removes itself first, so the start date gets focus only on the first
            ' paint after the form is shown.
            RemoveHandler Me.Paint, AddressOf FRM_RelatorioProdutosVendidos_Paint
            LimpaeFoco(txtDataInicio, False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btMarcarTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            TickMarcadoOuNao()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The current arzMarcado value is applied to every store row, and the flag is then inverted
    ''' with a caption naming the next action, so the button toggles between ticking and unticking
    ''' all stores.
    ''' </summary>
    Private Sub TickMarcadoOuNao()
        Try

            Dim k As Integer

            For k = 0 To Me.GridView5.DataRowCount - 1
                Me.GridView5.SetRowCellValue(k, "Marcar", arzMarcado)
            Next

            If arzMarcado = True Then
                Me.btMarcarTodos.Text = "Desmarca Todas"
                arzMarcado = False
            Else
                Me.btMarcarTodos.Text = "Marca Todas"
                arzMarcado = True
            End If

        Catch ex As Exception
            ' Unlike the other handlers, this one shows exceptions directly with MsgBox.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuExportaExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExportaExcel.Click
        Try
            If Me.GridView2.DataRowCount > 0 Then
                ' The file name joins a fixed prefix with the date and store tags from the last
                ' filter run, for example
                ' "RLTTotalRefeicaoEmpregadoDataDTddMMyyyyaddMMyyyyLJ01-12.xls" in the fixed
                ' reports folder.
                FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\SelleRioNet\Relatorios\", "RLTTotalRefeicaoEmpregadoData" & ArmazenaDataExporta & ArmazenaLojaExporta & ".xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                UsarCLS.MontaMsgBox("Lista sem dados !", 1, UsarCLS.paf_nome)
                Exit Try
            End If

        Catch ex As Exception

        End Try
    End Sub

End Class
