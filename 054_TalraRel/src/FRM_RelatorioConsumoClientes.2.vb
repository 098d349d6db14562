' Drives a customer consumption report form with three drill-down levels. The Filter button builds
' a store condition from the checked stores (or from ConfigLoja without the multi-store licence),
' runs a stored procedure for the chosen period and fills the customer grid. Clicking or arrowing
' through a customer fills the coupon grid, and clicking a coupon fills the product grid, each
' query reading the focused row of the grid above it. CarregaRelatorio sets the shared store
' condition SelecaoLojaC and the stored report period, which the coupon query later reuses.
' Visibility of the net-value columns is re-read from the INI file before every grid load.
Imports ClassesMisterChefNet
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress
Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_RelatorioConsumoClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the custom skin assembly before setup. If PageLoad reports failure, the form
    ''' closes itself at once, since PageLoad has already shown and logged the error.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If PageLoad() = True Then

                Application.DoEvents()

            Else

                Me.Close()

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form for first use and returns True only when every step completes. Any
    ''' exception is shown, logged through MontaInsertErro and leaves the result False, which makes
    ''' the Load handler close the form. Finally restores the cursor on both paths.
    ''' </summary>
    Private Function PageLoad() As Boolean

        Dim Retorno As Boolean = False

        Try

            ' Identifies this form and program in shared ClasseFuncoesGerais fields, set first so
            ' the rest of setup runs with them in place.
            ClasseFuncoesGerais.FormularioProgramaErro = "Relatorio Consumo Clientes"
            ClasseFuncoesGerais.ExeProgramaErro = "TalraRel"

            LimpaTxtTela()
            Me.Cursor = Cursors.WaitCursor

            ' The date editors stay disabled while the store grid is being loaded and are enabled
            ' again once it is ready.
            txtDataFim.Enabled = False : txtDataInicio.Enabled = False

            ' With a multi-store licence the store grid is filled for selection. Otherwise its
            ' panel is hidden and CarregaRelatorio uses ConfigLoja alone.
            If Licenca_Multilojas = True Then

                CarregaLojasRelatorios(Me.GridControlLojas)

            Else

                Me.OutlookPanelLojas.Visible = False

            End If

            txtDataFim.Enabled = True : txtDataInicio.Enabled = True

            Me.chkBairro.Checked = False
            Me.CarregandoTela = False

            Call ConfiguraColuna()

            ' Applies the current ArmazenaMarcado to every store row and flips it, so the
            ' Marca/Desmarca button caption starts in step with the grid.
            MarcandoGradeLoja()

            configurarColunaValorLiquido()

            Retorno = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)

            MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Reads ExibirVendaLiquida from the RELATORIO section of the program INI, defaulting to "0".
    ''' Zero hides the three net-value columns and any other number shows them. It is called before
    ''' every grid load, so an INI change takes effect without reopening the form.
    ''' </summary>
    Private Sub configurarColunaValorLiquido()

        Dim ExibirVendaLiquida As Integer = FuncoesDados.ComCLS.CampoRetornoINI("RELATORIO", "ExibirVendaLiquida", "0", "C:\Ms\Misterchefnet\Misterchefnet.ini")

        If ExibirVendaLiquida = 0 Then
            Me.ColValorLiquido.Visible = False
            Me.ColValorLiquidoVisita.Visible = False
            Me.ColValorLiquidoConsumo.Visible = False
        Else

            Me.ColValorLiquido.Visible = True
            Me.ColValorLiquidoVisita.Visible = True
            Me.ColValorLiquidoConsumo.Visible = True

        End If


    End Sub

    ''' <summary>
    ''' Resets both dates to today and empties the coupon and product grids and the filter boxes.
    ''' Errors are swallowed, so it can run both during load and while closing.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            Me.txtDataInicio.DateTime = Now.ToShortDateString() : Me.txtDataFim.DateTime = Now.ToShortDateString()
            Me.GridControl3.DataSource = Nothing : Me.GridControl1.DataSource = Nothing
            Me.txtValorConsumo.Text = Nothing
            Me.txtCodigo.Text = Nothing : Me.txtNomeProduto.Text = Nothing

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Validates the period, builds the store condition, runs the report procedure into the
    ''' customer grid and applies the minimum-value filter on the grid. It returns False when the
    ''' period is invalid, no store is checked, the load fails or an exception occurs. The Finally
    ''' block resets the cursor and wait label on every exit, including the early Exit Function
    ''' ones.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        Dim Retorno As Boolean = False

        Try

            Dim ComandoSQL As String

            Dim ContLoja As Integer : Dim DataSqlInicio, DataSqlFim As String

            If ComCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then

                LimpaeFoco(Me.txtDataInicio, False)

                Exit Function

            End If

            ' Both store strings are cleared so stores from an earlier run don't carry over into
            ' this one.
            Me.SelecaoLojaC = Nothing : Me.SelecaoLoja = Nothing

            Me.lblAguarde.Visible = True

            Me.Cursor = Cursors.WaitCursor

            ' Lets the wait label and cursor repaint before the query blocks the UI thread.
            Application.DoEvents()

            ' Example: with stores 3 and 5 checked, the loop yields SelecaoLojaC = "(C.Loja = 3 OR
            ' C.Loja = 5" (closed below) and ArmazenaLojaExporta = "LJ03-05".
            If Licenca_Multilojas = False Then

                SelecaoLojaC = "(C.Loja = " & ConfigLoja

                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")

            Else

                For ContLoja = 0 To Me.GridView5.DataRowCount - 1

                    ' A store counts as chosen when the display text of its Marcar cell is
                    ' "Checked".
                    If Me.GridView5.GetRowCellDisplayText(ContLoja, "Marcar") = "Checked" Then

                        ' SelecaoLojaC starts as Nothing, which VB's string = treats as equal to
                        ' "". The first checked store therefore opens the parenthesis, and each
                        ' later one adds an OR term.
                        If SelecaoLojaC = "" Then

                            SelecaoLojaC = "(C.Loja = " & Me.GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")

                            ArmazenaLojaExporta = "LJ" & CDbl(Me.GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")).ToString("00")

                        Else

                            SelecaoLojaC = SelecaoLojaC & " OR C.Loja = " & Me.GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")

                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(Me.GridView5.GetRowCellDisplayText(ContLoja, "Código Loja")).ToString("00")

                        End If

                    End If

                Next

            End If

            ' If the condition is still empty, no store was checked. The parenthesis is closed
            ' only when at least one term exists.
            If SelecaoLojaC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                LimpaeFoco(Me.GridControlLojas, False)
                Exit Function
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            ' The period is saved in shared fields. ArmazenaDataExporta joins both dates, with
            ' their slashes removed, around an "a" after a "DT" prefix.
            arzDataUmRelatorio = Me.txtDataInicio.Text : arzDataDoisRelatorio = Me.txtDataFim.Text
            Me.ArmazenaDataExporta = "DT" & Replace(Me.txtDataInicio.Text, "/", "") & "a" & Replace(Me.txtDataFim.Text, "/", "")

            Me.GridControl3.DataSource = Nothing

            ' SelecaoLoja keeps the same condition without the C. alias, e.g. "(Loja = 3 OR Loja =
            ' 5)".
            SelecaoLoja = Replace(SelecaoLojaC, "C.", "")

            DataSqlInicio = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataInicio.Text, "-", False) : DataSqlFim = FuncoesDados.Formata_Data_Dados_ST(Me.txtDataFim.Text, "-", False)

            ComandoSQL = " SELECT C.[Código Cliente], C.[Loja Cliente], SUM(C.Quantidade * C.Preço) AS 'Valor', Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.Pontos, Clientes.Bairro, "
            ComandoSQL = ComandoSQL & " Clientes.Visitas, Clientes.Tipo "
            ComandoSQL = ComandoSQL & " FROM Produto C LEFT OUTER JOIN"
            ComandoSQL = ComandoSQL & " Clientes ON C.[Código Cliente] = Clientes.[Código Cliente] AND C.[Loja Cliente] = Clientes.Loja"
            ComandoSQL = ComandoSQL & " WHERE "
            ComandoSQL = ComandoSQL & " C.[Data Caixa] >= " & DataSqlInicio & " AND C.[Data Caixa] <= " & DataSqlFim & " AND " & SelecaoLojaC

            If Me.txtCodigo.Text <> "" Then

                ComandoSQL = ComandoSQL & " AND C.[Código Produto]= " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.txtCodigo.Text)

            End If

            ComandoSQL = ComandoSQL & " GROUP BY C.[Código Cliente], Clientes.[Nome Cliente], Clientes.[Telefone], Clientes.[Última Visita], Clientes.Pontos, Clientes.Visitas, C.[Loja Cliente], Clientes.Tipo, Clientes.Bairro"

            ' Any filter left on the customer grid is cleared first. A minimum value in
            ' txtValorConsumo is then applied as a custom [Valor]>= filter on the grid rather than
            ' in SQL, so customers below it are loaded but hidden.
            Me.GridView1.ClearColumnsFilter()

            If Me.txtValorConsumo.Text <> "" Then
                GridView1.Columns("Valor").FilterInfo = New DevExpress.XtraGrid.Columns.ColumnFilterInfo(DevExpress.XtraGrid.Columns.ColumnFilterType.Custom, Nothing, "[Valor]>=" & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.txtValorConsumo.Text), "")
            End If
            ' ComandoSQL is reassigned here, so the grid is loaded from the stored procedure. Its
            ' arguments are start date, end date, product code and the store condition passed as a
            ' quoted string, e.g. '(C.Loja = 3 OR C.Loja = 5)'.
            ComandoSQL = "EXEC [Proc_Rel_29_ConsumoClientes] " & DataSqlInicio & "," & DataSqlFim & ","
            ComandoSQL = ComandoSQL & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.txtCodigo.Text) & ",'" & SelecaoLojaC & "'"
            ' The final command text is written to a text file before it runs.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoSQL)

            configurarColunaValorLiquido()

            If CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl2, ComandoSQL, Configuracoes.Config.TemWEB) = False Then

                MontaMsgBox("Erro ao carregar a Grade !", 3, Configuracoes.Config.paf_nome)

                Exit Function

            End If

            Me.Cursor = Cursors.Default

            Me.lblAguarde.Visible = False

            ' An empty result is reported but still counts as success, and the function returns
            ' True.
            If Me.GridView1.DataRowCount = 0 Then

                MontaMsgBox("Nenhum registro encontrado !", 2, Configuracoes.Config.paf_nome)

                LimpaeFoco(Me.txtDataInicio, False)

            End If

            Retorno = True

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)

            MontaInsertErro(ex.Message)

        Finally

            Me.Cursor = Cursors.Default

            Me.lblAguarde.Visible = False

        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Escape clears the fields and closes the form.
    ''' </summary>
    Private Sub FRM_Bloqueio2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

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

            LimpaTxtTela() : Me.Close()

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' Each grouped grid re-expands all its groups after every regrouping, so no rows stay hidden
    ''' inside collapsed groups.
    ''' </summary>
    Private Sub GridView1_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.EndGrouping

        Try

            Me.GridView1.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Up and Down move the focused customer by hand, while Enter leaves the focus where it is.
    ''' Each of the three keys then reloads the coupons for whichever customer is now focused.
    ''' </summary>
    Private Sub GridView1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try

            If Me.GridView1.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 1, Configuracoes.Config.paf_nome) : Exit Sub

            End If

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then

                ' In VB's single-line If, everything after Then belongs to the condition. Handled
                ' is therefore set only for the key that moved the focus, which keeps the grid
                ' from moving a second time.
                If e.KeyCode = Keys.Down Then Me.GridView1.MoveNext() : e.Handled = True
                If e.KeyCode = Keys.Up Then Me.GridView1.MovePrev() : e.Handled = True

                CarregaCupons()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Loads into GridControl3 the coupons of the customer focused in GridView1, within the saved
    ''' report period, the current store condition and, if given, the product code. The product grid
    ''' is emptied so it can't show items from another customer's coupon.
    ''' </summary>
    Private Sub CarregaCupons()

        Try

            Me.GridControl3.DataSource = Nothing : Me.GridControl1.DataSource = Nothing

            ' The table prefix is added to SelecaoLoja once. The InStr check keeps a second call
            ' from producing Produto.Produto.Loja.
            If InStr(SelecaoLoja, "Produto.Loja") = 0 Then

                SelecaoLoja = Replace(SelecaoLoja, "Loja", "Produto.Loja")

            End If

            Dim ComandoSQL As String

            ' Valor Liquido subtracts the logged per-unit discount times quantity, and items with
            ' no matching ECF Item Log row count a zero discount. Example: 2 units at 10.00 with a
            ' 1.50 discount give 20.00 total and 17.00 net.
            ComandoSQL = " SELECT C.[Loja], C.[Nº Cupom], C.[Data Caixa], SUM(C.Quantidade * C.Preço) 'Valor Total',SUM(C.Quantidade * C.Preço) - SUM(ISNULL(E.DESCONTO,0) * C.Quantidade) 'Valor Liquido' "
            ComandoSQL = ComandoSQL & " FROM [Produto] C"
            ' A log row matches only on movement date, item code, item sequence (Contador
            ' Inteiros) and GuidNfe together.
            ComandoSQL = ComandoSQL & " LEFT JOIN [ECF Item Log] E (nolock) ON E.[Data Movimento] = C.[Data Movimento] "
            ComandoSQL = ComandoSQL & "          AND E.[Código Item] = C.[Código Produto] "
            ComandoSQL = ComandoSQL & "          AND E.[Numero Item] = C.[Contador Inteiros] "
            ComandoSQL = ComandoSQL & "          AND E.[GuidNfe] = C.[GuidNfe] "
            ComandoSQL = ComandoSQL & " WHERE C.[Código Cliente] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Cliente"))
            ComandoSQL = ComandoSQL & " AND C.[Loja Cliente] = " & FuncoesDados.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja Cliente"))
            ComandoSQL = ComandoSQL & " AND C.[Data Caixa] >= " & FuncoesDados.Formata_Data_Dados_ST(FuncoesDados.arzDataUmRelatorio, "-", False) & " "
            ComandoSQL = ComandoSQL & " AND C.[Data Caixa] <= " & FuncoesDados.Formata_Data_Dados_ST(FuncoesDados.arzDataDoisRelatorio, "-", False) & " "
            ' SelecaoLojaC already carries the C. alias and its parentheses, so it can be ANDed in
            ' as is.
            If SelecaoLojaC <> "" Then
                ComandoSQL = ComandoSQL & " AND " & SelecaoLojaC
            End If

            If Me.txtCodigo.Text <> "" Then
                ComandoSQL = ComandoSQL & " AND [Código Produto] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.txtCodigo.Text)
            End If

            ComandoSQL = ComandoSQL & " GROUP BY [Nº Cupom], [Data Caixa], [Loja] "
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoSQL)
            configurarColunaValorLiquido()
            If CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl3, ComandoSQL, Configuracoes.Config.TemWEB) = False Then

                MontaMsgBox("Erro ao carregar a grade de cupons !", 3, Configuracoes.Config.paf_nome)

                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)

            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Clicking a coupon loads its items, but only when the coupon grid has rows.
    ''' </summary>
    Private Sub GridView7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView7.Click

        Try

            If Me.GridView7.DataRowCount > 0 Then

                CarregaProdutos()

            Else

                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)

            End If

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Loads into GridControl1 the item totals of the coupon focused in GridView7, narrowed to the
    ''' customer still focused in GridView1. The coupon's own Data Caixa is used as both bounds, so
    ''' only that day matches. Net value follows the same per-unit discount rule as the coupon
    ''' query.
    ''' </summary>
    Private Sub CarregaProdutos()

        Try

            Me.GridControl1.DataSource = Nothing

            If InStr(SelecaoLoja, "Produto.Loja") = 0 Then

                SelecaoLoja = Replace(SelecaoLoja, "Loja", "Produto.Loja")

            End If

            Dim ComandoSQL As String

            ComandoSQL = "SELECT C.[Código Produto], C.[Nome Produto], SUM(C.Quantidade) 'Quantidade', SUM(C.Quantidade * C.Preço) 'Valor',  SUM((C.Quantidade * C.Preço) - (ISNULL(E.DESCONTO,0) * C.Quantidade)) 'Valor Liquido' "
            ComandoSQL = ComandoSQL & " FROM [Produto] C "
            ComandoSQL = ComandoSQL & " LEFT JOIN [ECF Item Log] E (nolock) ON E.[Data Movimento] = C.[Data Movimento] "
            ComandoSQL = ComandoSQL & "          AND E.[Código Item] = C.[Código Produto] "
            ComandoSQL = ComandoSQL & "          AND E.[Numero Item] = C.[Contador Inteiros] "
            ComandoSQL = ComandoSQL & "          AND E.[GuidNfe] = C.[GuidNfe] "
            ComandoSQL = ComandoSQL & " WHERE C.[Nº Cupom]= " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.GridView7.GetRowCellDisplayText(Me.GridView7.FocusedRowHandle, "Nº Cupom"))
            ComandoSQL = ComandoSQL & " AND C.[Loja] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.GridView7.GetRowCellDisplayText(Me.GridView7.FocusedRowHandle, "Loja"))
            ComandoSQL = ComandoSQL & " AND C.[Código Cliente] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Código Cliente"))
            ComandoSQL = ComandoSQL & " AND C.[Loja Cliente] = " & Util.Conversoes.Converters.Formata_Numerico_Dados(Me.GridView1.GetRowCellDisplayText(Me.GridView1.FocusedRowHandle, "Loja Cliente"))
            ComandoSQL = ComandoSQL & " AND C.[Data Caixa] >= " & FuncoesDados.Formata_Data_Dados_ST(Me.GridView7.GetRowCellDisplayText(Me.GridView7.FocusedRowHandle, "Data Caixa"), "-", False) & " "
            ComandoSQL = ComandoSQL & " AND C.[Data Caixa] <= " & FuncoesDados.Formata_Data_Dados_ST(Me.GridView7.GetRowCellDisplayText(Me.GridView7.FocusedRowHandle, "Data Caixa"), "-", False) & " "
            ComandoSQL = ComandoSQL & " GROUP BY C.[Código Produto], C.[Nome Produto] "
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoSQL)
            configurarColunaValorLiquido()
            If CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl1, ComandoSQL, Configuracoes.Config.TemWEB) = False Then

                MontaMsgBox("Erro ao carregar a grade de produtos !", 3, Configuracoes.Config.paf_nome)

                Exit Sub

            End If

        Catch ex As Exception

            MontaMsgErro(ex.Message, True)

            MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Clicking a customer reloads its coupons, while an empty list only shows a message.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click

        Try

            If Me.GridView1.DataRowCount > 0 Then

                CarregaCupons()

            Else

                MontaMsgBox("Lista sem dados !", 2, Configuracoes.Config.paf_nome)

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            Me.GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the report. The True/False result isn't used here because CarregaRelatorio shows its
    ''' own messages.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            CarregaRelatorio()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub GridView5_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView5.EndGrouping

        Try

            Me.GridView5.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The handler detaches itself before doing anything else, so focus goes to the start date only
    ''' on the first paint, once the form is on screen.
    ''' </summary>
    Private Sub FRM_RelatorioConsumoClientes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            RemoveHandler Me.Paint, AddressOf FRM_RelatorioConsumoClientes_Paint
            LimpaeFoco(Me.txtDataInicio, False)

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
    ''' Sets every store row's Marcar to the current ArmazenaMarcado, then inverts the flag and sets
    ''' the button caption to the next action. Repeated presses therefore alternate between checking
    ''' and unchecking all stores.
    ''' </summary>
    Private Sub MarcandoGradeLoja()

        Try

            Dim x As Integer

            For x = 0 To Me.GridView5.DataRowCount - 1

                Me.GridView5.SetRowCellValue(x, "Marcar", ArmazenaMarcado)

            Next

            If ArmazenaMarcado = True Then

                Me.btMarcarTodos.Text = "Desmarca Todas" : ArmazenaMarcado = False

            Else

                Me.btMarcarTodos.Text = "Marca Todas" : ArmazenaMarcado = True

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PbMenuSelecionaProdutosTodosAtendentes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            CarregaCupons()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding every store group, and
    ''' ArmazenaExpandeLoja remembers which was done last.
    ''' </summary>
    Private Sub GridView5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView5.MouseDown

        Try

            If e.Button = MouseButtons.Right Then

                If ArmazenaExpandeLoja = True Then

                    Me.GridView5.CollapseAllGroups : ArmazenaExpandeLoja = False

                Else

                    Me.GridView5.ExpandAllGroups() : ArmazenaExpandeLoja = True

                End If

            End If

        Catch ex As Exception


        End Try

    End Sub

    ''' <summary>
    ''' F2 opens the menu lookup. The shared code is cleared first so a code left from an earlier
    ''' lookup isn't taken as a new pick, and code and name are copied only when the lookup filled
    ''' it.
    ''' </summary>
    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        Try
            If e.KeyCode = Keys.F2 Then

                ArmazenaCodigoCardapio = "" 'chamada para telas cadastros
                TelaCardapio(VendeCardapio.TelaCadastro, "Cardápio", True, Configuracoes.Config.TemWEB, "", False, "", 0, False)
                If ArmazenaCodigoCardapio <> "" Then

                    Me.txtCodigo.Text = ArmazenaCodigoCardapio
                    Me.txtNomeProduto.Text = ArmazenaProdutoCardapio

                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ConfiguraColuna runs again on every change of chkBairro, including the one PageLoad can
    ''' trigger when it unchecks the box.
    ''' </summary>
    Private Sub chkBairro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBairro.CheckedChanged
        Try
            Call ConfiguraColuna()
        Catch ex As Exception

        End Try
    End Sub
End Class
