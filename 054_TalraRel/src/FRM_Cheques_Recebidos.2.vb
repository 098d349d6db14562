' Shows a report of cheques received, filtered by a date range and by one or more stores, in a
' grid that can be grouped, printed or exported. Loading fills and marks the store grid on
' multi-store licences, or hides it for a single store, then applies the grouping once the load is
' done. The filter button checks the period, turns the checked store rows into a store condition,
' and runs a stored procedure whose rows fill GridControl2. The grouping checkboxes regroup
' GridView1 through ConfiguraColunas. The print and export menu items work only once GridView1
' holds rows.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Cheques_Recebidos
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Carrega FRM "

    '     Carrega o FRM
    Private Sub FRM_RelatorioComissoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The skin assembly is registered before the try block, so a failure here is not caught by
        ' this handler.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        ' When PageLoadFRM returns False, including after it has caught and logged an exception,
        ' the form closes instead of opening half set up.
        Try

            ' Inicializa a page
            If Not PageLoadFRM() Then Me.Close() : Exit Sub

            Application.DoEvents()

        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoadFRM() As Boolean
        ' Returns True only after every step below succeeds; any exception is shown, logged and
        ' leaves the result False.
        PageLoadFRM = False
        Try

            ' Formulario de Origem do Erro
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio de Cheques Recebidos"
            ' These two shared values tag any error that MontaMsgErro or MontaInsertErro later
            ' records with this screen and program.
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            ' Limpa os campos
            LimpaTxtTela()

            ' Inicio cursor aguarde
            Me.Cursor = Cursors.WaitCursor

            ' Data 
            txtDataFim.Enabled = False
            ' The date fields stay disabled while the store grid is being filled and the grouping
            ' is applied, and are enabled again below.
            txtDataInicio.Enabled = False

            ' Ve se eh redeLojas
            If Licenca_Multilojas Then
                ' Checking chkLoja here raises its CheckedChanged handler, but ConfiguraColunas
                ' does nothing while CarregandoTela is still set.
                chkLoja.Visible = True
                chkLoja.Checked = True
                CarregaLojasRelatorios(GridControlLojas)
            Else
                chkLoja.Visible = False
                chkLoja.Checked = False
                OutlookPanelLojas.Visible = False
            End If

            ' Data
            txtDataFim.Enabled = True
            txtDataInicio.Enabled = True

            ' Sets every store row's Marcar cell to the current ArmazenaMarcado value and flips
            ' it, so the toggle button's caption matches its next action.
            ClickGradeLoja()

            ' Clearing CarregandoTela before calling ConfiguraColunas lets the grouping be applied
            ' once, after the store checkbox has its final state.
            CarregandoTela = False
            ConfiguraColunas()

            ' Fim cursor aguarde
            Me.Cursor = Cursors.Default
            PageLoadFRM = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    Private Sub LimpaTxtTela()
        Try
            ' Data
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
    ''' <summary>
    ''' Returns False when the period is invalid, no store is checked, the grid fails to load or an
    ''' exception occurs. An empty result still returns True.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        CarregaRelatorio = False
        Dim CmdSelect As String
        Dim Contador As Integer


        Try

            ' Verifica datas
            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then LimpaeFoco(txtDataInicio, False) : Exit Function

            SelecaoLojas = ""
            SelecaoLojasC = ""
            'Vendo se foi selecionada alguma Loja para filtro

            If Not Licenca_Multilojas Then
                '   Loja ÚNICA
                SelecaoLojasC = "(G.Loja = " + ClasseFuncoesGerais.ConfigLoja
            Else
                '   REDE de Lojas  
                For Contador = 0 To GridView5.DataRowCount - 1
                    ' A store counts as selected only when the display text of its Marcar cell is
                    ' exactly "Checked".
                    If GridView5.GetRowCellDisplayText(Contador, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' With stores 3 and 7 checked, the text becomes "(G.Loja = 3 OR G.Loja
                            ' = 7" after the loop, and the closing bracket is added below.
                            SelecaoLojasC = "(G.Loja = " + GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC + " OR G.Loja = " + GridView5.GetRowCellDisplayText(Contador, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' An empty condition means no store row was checked, because on a single-store licence
            ' the configured store is always set.
            If SelecaoLojasC <> "" Then
                SelecaoLojasC = SelecaoLojasC + ")"
                ' Replace removes every "G." from the text, so the example above becomes "(Loja =
                ' 3 OR Loja = 7)" in SelecaoLojas.
                SelecaoLojas = SelecaoLojas + Replace(SelecaoLojasC, "G.", "")
            Else
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function
            End If

            lblAguarde.Visible = True
            Cursor = Cursors.WaitCursor
            ' DoEvents lets the "please wait" label and the wait cursor paint before the query
            ' blocks the UI thread.
            Application.DoEvents()

            ' The two dates are converted with "-" as the separator, and the same values are used
            ' whichever date column the report filters on.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text, "-", False)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text, "-", False)

            CmdSelect = "SELECT "
            CmdSelect = CmdSelect & "    Loja, "
            CmdSelect = CmdSelect & "    [Data Caixa], "
            CmdSelect = CmdSelect & "    [Período], "
            CmdSelect = CmdSelect & "    [Nº Caixa], "
            CmdSelect = CmdSelect & vbTab & "[Nº Cupom], "
            CmdSelect = CmdSelect & vbTab & "[Valor Total], "
            CmdSelect = CmdSelect & vbTab & "[Data Vencimento], "
            CmdSelect = CmdSelect & vbTab & "[Nº Banco], "
            CmdSelect = CmdSelect & vbTab & "[Nº Cheque], "
            CmdSelect = CmdSelect & vbTab & "[Telefone], "
            CmdSelect = CmdSelect & vbTab & "[Nome Cheque], "
            CmdSelect = CmdSelect & vbTab & "[RG] "
            CmdSelect = CmdSelect & "FROM "
            CmdSelect = CmdSelect & vbTab & "Caixa "
            CmdSelect = CmdSelect & "WHERE "

            If chkDataVencimento.Checked = False Then
                CmdSelect = CmdSelect & vbTab & "[Tipo Pagamento] = 'CHEQUE' AND [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            Else
                CmdSelect = CmdSelect & vbTab & "[Tipo Pagamento] = 'CHEQUE' AND [Data Vencimento] >= " & arzDataUmRelatorio & " AND [Data Vencimento] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojas & " "
            End If

            CmdSelect = CmdSelect & "ORDER BY "
            CmdSelect = CmdSelect & vbTab & "[Data Caixa]"

            ' This EXEC string is the command that is logged and loaded into the grid. It passes
            ' the formatted start and end dates, by the till's day unless chkDataVencimento,
            ' and the store filter without the G. prefix, wrapped in single quotes.
            CmdSelect = "EXEC [Proc_Rel_52_ChequeRecebido] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & "," & crtBooleano(Not chkDataVencimento.Checked) & ",'" & SelecaoLojas & "'"
            ' The command text is written to a fixed file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", CmdSelect)

            ' If the grid fails to load, this exits early and the Finally block still hides the
            ' label and restores the cursor.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, CmdSelect, Config.TemWEB) = False Then MontaMsgBox("Erro ao carregar grade !", 2, Config.paf_nome) : Exit Function

            Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' Foco loja, ve se tem linha zerada

            If GridView1.DataRowCount = 0 Then MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome) : LimpaeFoco(txtDataInicio, False)

            CarregaRelatorio = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            ' The label and cursor are reset here on every exit path, including the early exits
            ' above.
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Function

    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            '   Antigo Fechar form
            If e.KeyCode = Keys.Escape Then CloseFRM() : e.Handled = False : Exit Sub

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
    ''' After any change in grouping, every group is expanded so no rows are hidden under collapsed
    ''' headers.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping
        Try
            '     Expande
            GridView1.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView5.EndGrouping
        Try
            '    Expande
            GridView5.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Imprime"

    Private Function PrintRelatorio() As Boolean
        PrintRelatorio = False
        Try
            '    Verifica se tem dados
            If GridView1.DataRowCount = 0 Then MontaMsgBox("Lista sem dados !", 1, Config.paf_nome) : Exit Function

            Cursor.Current = Cursors.WaitCursor

            Dim printableComponentLink1 As New DevExpress.XtraPrinting.PrintableComponentLink(New DevExpress.XtraPrinting.PrintingSystem)
            printableComponentLink1.Component = GridControl2
            TituloRelatorio = "Cheques Recebidos"
            ' These shared values are replaced with the raw text of the date fields, not the
            ' formatted values the query used.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text

            ' The title, dates and Figura are set before CreateDocument, which is when the
            ' marginal header area event is raised.
            AddHandler printableComponentLink1.CreateMarginalHeaderArea, AddressOf Link_CreateInnerPageHeaderArea
            Dim footer As New DevExpress.XtraPrinting.PageFooterArea()
            ' [Page #] is the current page and [Pages #] is the total page count.
            footer.Content.Add("Página [Page #] of [Pages #]")
            footer.LineAlignment = DevExpress.XtraPrinting.BrickAlignment.Near
            Dim phf As New DevExpress.XtraPrinting.PageHeaderFooter(Nothing, footer)
            Figura = PictureBox1.Image
            printableComponentLink1.PageHeaderFooter = phf
            printableComponentLink1.Margins.Bottom = 5
            printableComponentLink1.Margins.Top = 5
            printableComponentLink1.Margins.Left = 5
            printableComponentLink1.Margins.Right = 5
            printableComponentLink1.CreateDocument()
            ' ShowPreviewDialog is modal, so the printing system and the link are disposed only
            ' after the preview window closes.
            printableComponentLink1.ShowPreviewDialog()
            printableComponentLink1.PrintingSystem.Dispose()
            printableComponentLink1.Dispose()

            PrintRelatorio = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

#Region "Botão Menu Exporta"

    Private Sub FRM_RelatorioComissoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            'Foco no inicio do campo
            txtDataInicio.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Redes de lojas / loja"

    Private Sub btMarcarTodos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Try
            ClickGradeLoja()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub ClickGradeLoja()
        Try
            '    Marca ou desmarca todas as lojas
            Dim Contador As Integer
            For Contador = 0 To GridView5.DataRowCount - 1
                ' Every store row gets the same value, so this either checks all stores or clears
                ' all of them.
                GridView5.SetRowCellValue(Contador, "Marcar", ArmazenaMarcado)
            Next
            If ArmazenaMarcado Then
                btMarcarTodos.Text = "Desmarca Todas"
                ArmazenaMarcado = False
            Else
                btMarcarTodos.Text = "Marca Todas"
                ArmazenaMarcado = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' A right click toggles between collapsing and expanding every group in the store grid.
    ''' ExpandeLojas holds the state the next click will reverse.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandeLojas = True Then
                    GridView5.CollapseAllGroups()
                    ExpandeLojas = False
                Else
                    GridView5.ExpandAllGroups()
                    ExpandeLojas = True
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any change to the four grouping checkboxes rebuilds the grouping. The current rows stay
    ''' loaded and are only regrouped.
    ''' </summary>
    Private Sub chkDataCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPeriodo.CheckedChanged, chkDataCaixa.CheckedChanged, chkCaixa.CheckedChanged, chkLoja.CheckedChanged

        Try
            ConfiguraColunas()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the group levels in a fixed order: store, till date, period, then till. With only
    ''' chkLoja and chkPeriodo checked, the store column gets GroupIndex 0 and the period column
    ''' gets 1. Skipped when CarregandoTela is set.
    ''' </summary>
    Private Sub ConfiguraColunas()
        Dim QtdLinhas As Integer
        Dim ColunasAgrupadas As Integer
        Try

            If Not CarregandoTela Then

                lblAguarde.Visible = True
                Cursor = Cursors.WaitCursor
                Application.DoEvents()

                ' Clearing every group first makes sure unchecked columns don't keep an old
                ' GroupIndex.
                GridView1.ClearGrouping()

                QtdLinhas = 0
                ColunasAgrupadas = 0

                '     Colunas agrupadas
                If chkLoja.Checked Then
                    ColLoja.Visible = True
                    ' Each grouped column is made visible only while it is being grouped and is
                    ' hidden again, so it appears as a group header and not as a data column.
                    ColLoja.GroupIndex = ColunasAgrupadas
                    ColLoja.Group()
                    ColLoja.Visible = False
                    ColunasAgrupadas = ColunasAgrupadas + 1
                Else
                    ColLoja.Visible = False
                End If

                If chkDataCaixa.Checked Then
                    ColDataCaixa.Visible = True
                    ColDataCaixa.GroupIndex = ColunasAgrupadas
                    ColDataCaixa.Group()
                    ColDataCaixa.Visible = False
                    ColunasAgrupadas = ColunasAgrupadas + 1
                Else
                    ColDataCaixa.Visible = False
                End If
                If chkPeriodo.Checked Then
                    ColPeriodo.Visible = True
                    ColPeriodo.GroupIndex = ColunasAgrupadas
                    ColPeriodo.Group()
                    ColPeriodo.Visible = False
                    ColunasAgrupadas = ColunasAgrupadas + 1
                Else
                    ColPeriodo.Visible = False
                End If
                If chkCaixa.Checked Then
                    ColCaixa.Visible = True
                    ColCaixa.GroupIndex = ColunasAgrupadas
                    ColCaixa.Group()
                    ColCaixa.Visible = False
                    ColunasAgrupadas = ColunasAgrupadas + 1
                Else
                    ColCaixa.Visible = False
                End If

                ' The data columns get VisibleIndex 0 to 6 in this fixed order: due date, value,
                ' receipt, cheque, bank, phone, RG.
                ColDataVencimento.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColValor.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColCupom.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColCheque.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColBanco.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColTelefone.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ColRG.VisibleIndex = QtdLinhas
                QtdLinhas = QtdLinhas + 1

                ' This hides the grouped columns from the data area, in line with setting them
                ' invisible above.
                GridView1.OptionsView.ShowGroupedColumns = False

                GridView1.RefreshData()

                Application.DoEvents()

            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            lblAguarde.Visible = False
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub chkDataVencimento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDataVencimento.CheckedChanged
        Try
            ' The loaded rows are cleared when the date basis changes, so rows filtered by the
            ' other date are not left on screen.
            GridControl2.DataSource = Nothing
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Menu"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            '   Fecha form
            CloseFRM()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuImprime_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprime.ItemClick
        Try
            '   Imprime
            PrintRelatorio()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            '   Exporta Excel
            If GridView1.DataRowCount > 0 Then
                ' Excel export is given GridControl2, while the HTML and text exports below are
                ' given GridView1. Each export starts with a default folder and file name.
                ExportaRelatoriosExcel(GridControl2, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioChequesRecebidos.xls", "Arquivos Excel (*.xls)|*.xls")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHTML.ItemClick
        Try
            '   Exporta HTML
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosHTML(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioChequesRecebidos.html", "Arquivos html (*.html)|*.html")
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        Try
            '   Exporta TXT
            If GridView1.DataRowCount > 0 Then
                ExportaRelatoriosTXT(GridView1, "C:\Ms\MisterChefNet\Relatorios\", "RelatorioChequesRecebidos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            Else
                MontaMsgBox("Lista sem dados !", 1, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
