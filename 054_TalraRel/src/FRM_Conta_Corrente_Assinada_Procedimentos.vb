' Drives the signed-account (credit account) screen for a client. It shows the product lines
' behind the entry focused in GridView2, deletes an entry by cancelling the receipt that produced
' it, blocks or unblocks the account, and opens the payment form to record a credit. Clicking the
' grid or pressing the arrow or paging keys runs CarregaProduto, which fills GridControl2 for the
' focused row. Changing the code, external code or store while a client is loaded calls FrmClear
' so stale data is dropped. After each change FrmCarrega, SelectRegistro or FrmEnter reloads the
' screen. The event handlers swallow exceptions, while CarregaProduto, FrmDelete, FrmBloqueia and
' FrmCredito show the message and return False.
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.BancoDados.Util

Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atualizações de Código"

    ''' <summary>
    ''' Runs only when a client name is on screen, so typing a new code discards the loaded client.
    ''' The third FrmClear flag here is True, while the external-code handler passes False for it.
    ''' </summary>
    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, False, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCodigoExterno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoExterno.TextChanged
        Try
            ' Same rule as the code field, but with the last two FrmClear flags swapped.
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, True, False)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.Click
        Try
            CarregaProduto()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            ' Reloading in KeyUp happens after the grid has already moved its focus, so
            ' CarregaProduto reads the new row. Handled stays False so the grid still processes
            ' the key normally.
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                CarregaProduto()
                e.Handled = False
            End If


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False on early exits (no rows, no focused row, or a row with a positive Entrada) and
    ''' on errors. It returns True once a detail query ran or there was nothing to look up. The
    ''' closed-register case reads the central Produto table by receipt, date and store. The
    ''' open-receipt case searches each register in use for the receipt.
    ''' </summary>
    Private Function CarregaProduto() As Boolean
        CarregaProduto = False

        Try
            ' Cleared first, so every early exit leaves the detail grid empty instead of showing
            ' the lines of the previously focused row.
            GridControl2.DataSource = Nothing

            If GridView2.DataRowCount = 0 Then Exit Function

            If GridView2.FocusedRowHandle < 0 Then Exit Function

            Dim Entrada As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Entrada")
            Dim CUPOM As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
            Dim DATA As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Caixa")
            Dim NFechamento As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")

            ' Rows with a positive Entrada get no product detail. The grid stays empty and the
            ' function returns False.
            If CDbl2(Entrada) > 0 Then Exit Function

            Me.Cursor = Cursors.WaitCursor

            Dim Loja As String

            ' A hidden store combo means the form works with the configured store ConfigLoja only.
            If cbLoja.Visible = False Then
                Loja = ConfigLoja
            Else
                Loja = cbLoja.Text
            End If

            Dim arzSQL As String
            Dim arzSQL_Caminho As String

            ' A nonzero closing number means the register was already closed, so its products are
            ' read from the consolidated table on Config.ConexaoDados.
            If CDbl2(NFechamento) > 0 Then

                arzSQL = "SELECT "
                arzSQL = arzSQL + "	[Código Produto], "
                arzSQL = arzSQL + "	[Nome Produto], "
                ' Quantity is cast to text so that the DataTable column is a string and can later
                ' hold the formatted value written in the loop below.
                arzSQL = arzSQL + "	CAST([Quantidade] As nvarchar) as [Quantidade], "
                arzSQL = arzSQL + "	[Quantidade] * [Preço] as [Valor] "
                arzSQL = arzSQL + "FROM "
                arzSQL = arzSQL + "	[Produto] "
                arzSQL = arzSQL + "WHERE "
                arzSQL = arzSQL + "	[Nº Cupom] = " + crtNumero(CUPOM) + " AND [Data Caixa] = " + crtData(DATA) + " AND [Loja] = " + crtNumero(Loja) + " AND [Composição] = 0 "
                arzSQL = arzSQL + "ORDER BY "
                arzSQL = arzSQL + "    [Contador Inteiros], "
                arzSQL = arzSQL + "    [Data/Hora Venda]"

                arzSQL_Caminho = Config.ConexaoDados

            ElseIf CDbl2(CUPOM) > 0 Then

                ' Open receipt: each register listed in [Caixas em Uso] is tried in name order.
                ' For each one, the instance must answer ConexaoRemotaPC and pass the
                ' linked-server check. Then a direct connection string to it is built and [Produto
                ' Local] is probed by receipt number only. The first register where ProcuraCampos1
                ' returns True jumps to CarregaGrid, with arzSQL and arzSQL_Caminho pointing at
                ' that register. Leaving through GoTo still disposes the reader and the connection
                ' of the Using blocks.
                Using BancoDadosLocal As SqlClient.SqlConnection = New SqlClient.SqlConnection(Config.ConexaoDados)

                    Dim BancoDadosTemporario_COMANDOSQL As SqlClient.SqlCommand
                    BancoDadosTemporario_COMANDOSQL = New SqlClient.SqlCommand("SELECT * FROM [Caixas em Uso] ORDER BY [Nome Caixa]", BancoDadosLocal)

                    BancoDadosLocal.Open()

                    Using BancoDadosTemporario_DADOSLEITOR As SqlClient.SqlDataReader = BancoDadosTemporario_COMANDOSQL.ExecuteReader

                        Dim InstanciaTeste As String

                        Do While BancoDadosTemporario_DADOSLEITOR.Read

                            InstanciaTeste = Config.TestarInstancia(Config.InstanciaDadosLocal, BancoDadosTemporario_DADOSLEITOR(0).ToString)

                            If ComCLS.ConexaoRemotaPC(InstanciaTeste) Then

                                If ClassesMisterChefNet.BancoDados.Util.LinkedServer.linkedRemotoValida(CStr(BancoDadosTemporario_DADOSLEITOR(0)), Config.ConexaoDados) Then

                                    ' Built from the tested instance name plus the local database,
                                    ' user and password settings, with pooling turned off.
                                    arzSQL_Caminho = "data source=" & InstanciaTeste & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"

                                    Dim arzTempConexaoLocal As SqlClient.SqlConnection
                                    arzTempConexaoLocal = New SqlClient.SqlConnection(arzSQL_Caminho)

                                    arzSQL = "SELECT "
                                    arzSQL = arzSQL + "	[Código Produto], "
                                    arzSQL = arzSQL + "	[Nome Produto], "
                                    arzSQL = arzSQL + "	CAST([Quantidade] As nvarchar) as [Quantidade], "
                                    arzSQL = arzSQL + "	[Quantidade] * [Preço] as [Valor] "
                                    arzSQL = arzSQL + "FROM "
                                    arzSQL = arzSQL + "	[Produto Local] "
                                    arzSQL = arzSQL + "WHERE "
                                    arzSQL = arzSQL + "	[Nº Cupom] = " + crtNumero(CUPOM) + " AND [Composição] = 0 "
                                    arzSQL = arzSQL + "ORDER BY "
                                    arzSQL = arzSQL + "    [Contador Inteiros], "
                                    arzSQL = arzSQL + "    [Data/Hora Venda]"

                                    If ComCLS.ProcuraCampos1("Código Produto", arzSQL_Caminho, arzSQL, False) Then
                                        GoTo CarregaGrid
                                    End If

                                End If

                            End If

                        Loop

                    End Using
                End Using

                ' No register held the receipt: the function returns True with the detail grid
                ' left empty.
                GoTo Fim

            Else

                ' Neither a closing number nor a receipt number is set, so there is nothing to
                ' load.
                GoTo Fim

            End If

' Reached by falling through from the closed-register branch, or by GoTo from the register search.
CarregaGrid:

            Dim arzDs As DataSet = New DataSet
            arzDs = ComCLS.RetornaDataSet(arzSQL_Caminho, arzSQL, False, True)

            ' Val always reads a period as the decimal separator. For example, SQL text "2.500"
            ' becomes 2.5 whatever the regional settings, and FormataQTDE then formats that number
            ' for display.
            For numDS As Integer = 0 To arzDs.Tables(0).Rows.Count - 1
                If IsDBNull(arzDs.Tables(0).Rows(numDS)("Quantidade")) = False Then
                    arzDs.Tables(0).Rows(numDS)("Quantidade") = ClasseFuncoesGerais.FormataQTDE(Val(arzDs.Tables(0).Rows(numDS)("Quantidade")))
                End If
            Next numDS

            GridControl2.DataSource = arzDs.Tables(0)

' Shared exit for a loaded grid and for the "nothing to load" cases. Both return True.
Fim:
            CarregaProduto = True

        Catch Err As Exception
            MsgBox(Err.Message)
        Finally
            ' Runs on every path, including the early Exit Function statements after the wait
            ' cursor was set.
            Me.Cursor = Cursors.Default
        End Try

    End Function

#End Region

#Region "Deleta Conta"

    Private Sub btnMenuDeletarRegistro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDeletarRegistro.ItemClick
        Try
            FrmDelete()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs a chain of guards: a focused row, the terminal-license flag not set, a nonzero
    ''' receipt, an empty closing number, and no link to a sales order. After that come a
    ''' confirmation, the password screen and the justification screen. In three system modes the
    ''' receipt is cancelled and a report printed. Then the account entry is removed, and the grid
    ''' is reloaded through FrmCarrega.
    ''' </summary>
    Private Function FrmDelete() As Boolean
        FrmDelete = False

        Try

            Dim NCupom As String
            Dim Entrada As String

            Dim DATA As String
            Dim fechamento As String
            Dim NCaixa As String

            If GridView2.DataRowCount = 0 Then Exit Function

            If GridView2.FocusedRowHandle < 0 Then Exit Function

            ' When Licenca_Terminal_Lancamento is True, deletion is refused without any message.
            If Licenca_Terminal_Lancamento = True Then Exit Function

            NCupom = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Cupom")
            Entrada = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Entrada")

            DATA = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Data Caixa")
            fechamento = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Fechamento")
            NCaixa = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Nº Caixa")

            If CDbl2(NCupom) = 0 Then Exit Function

            ' Any non-empty closing text blocks deletion, whereas CarregaProduto checks the same
            ' column numerically.
            If fechamento <> String.Empty Then
                MsgBox("Este registro é de um caixa que já foi fechado e não pode ser deletado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If HasCupomPedido(NCupom) Then
                MsgBox("Crédito referente a um Pedido de Venda. Para cancelar o mesmo, cancele o Pedido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' DefaultButton2 makes No the default answer, so pressing Enter does not start a
            ' cancellation.
            If MsgBox("O cancelamento do registro resultara também no cancelamento do cupom que o gerou, continuar ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Exit Function

            If TelaPassword(False, "DELETAR ASSINADA", "Visualizar", True) = False Then Exit Function

            If TelaExpliquePadrao("Cancelamentos", Nothing, Nothing) = False Then Exit Function

            Dim DataFull As String
            Dim pConfigUsuarioNomeProvisorio As String
            Dim arzExpliquePadrao As String

            ' The timestamp, user name and justification are captured once, so the cancellation,
            ' the print and the account removal all record the same values. The justification is
            ' read from the shared member after TelaExpliquePadrao returns.
            DataFull = Now
            pConfigUsuarioNomeProvisorio = Config.ConfigUsuarioNomeProvisorio
            arzExpliquePadrao = ClasseFuncoesGerais.arzExpliquePadrao

            ' Only these three modes cancel and print the receipt here. In any other mode, the
            ' code goes straight to removing the account entry.
            If Config.MODO_SISTEMA = ModoSistema.Caixa_Dados Or Config.MODO_SISTEMA = ModoSistema.Bar_Restaurante Or Config.MODO_SISTEMA = ModoSistema.TAXI Then

                If ComCLS.CancelaCupomImprime(Config.ConexaoDadosLocal, Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", NCupom, pConfigUsuarioNomeProvisorio, DataFull, arzExpliquePadrao, False, DATA, ConfigLoja, NCaixa, "Caixa Local", True) = False Then Exit Function

                If Trim(ComCLS.TextoCaixaECF) <> "" Then
                    ' A print failure only warns. The receipt stays cancelled and the account
                    ' removal still goes ahead.
                    If UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, ComCLS.TextoCaixaECF, "Cancelamentos", Config.ConfigEstado, ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto, True, "") = False Then
                        MsgBox("Erro ao imprimir comprovante de Cancelamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If
                End If

            End If

            Dim pCupomRecebido As Object

            ' The result of looking up the receipt by number, register, date and store decides
            ' which removal routine runs. A non-empty result is passed on to ContaCorrenteDeleta.
            pCupomRecebido = ComCLS.VerificaExistenciaCOO(NCupom, NCaixa, DATA, ConfigLoja)

            If Not pCupomRecebido = "" Then
                If ComCLS.ContaCorrenteDeleta(Config.ConexaoDadosLocal, DATA, NCupom, ConfigLoja, NCaixa, True, pConfigUsuarioNomeProvisorio, DataFull, arzExpliquePadrao, pCupomRecebido, True) = False Then Exit Function
            Else

                ' With no matching record, the receipt is deleted through CuponsRecebidoDelete on
                ' the local and central connections instead.
                If ComCLS.CuponsRecebidoDelete(Config.ConexaoDadosLocal, Config.ConexaoDados, NCupom, arzExpliquePadrao, pConfigUsuarioNomeProvisorio, DataFull, DATA, ConfigLoja, NCaixa, "Caixa Local", "Produto Local", True, Config.CaixaNumero, False, "", Nothing, Nothing, "", False, "") = False Then Exit Function

            End If

            ' Returns True only if the reload succeeds. The deletion has already happened either
            ' way.
            If FrmCarrega() Then
                FrmDelete = True
            Else
                Exit Function
            End If

        Catch Err As Exception
            MsgBox(Err.Message)
        End Try

    End Function

#End Region

#Region "Bloqueia / Desbloqueia Conta"

    Private Sub btnMenuBloquearContaAssinada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuBloquearContaAssinada.ItemClick
        Try
            FrmBloqueia(True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesbloquearContaAssinada_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesbloquearContaAssinada.ItemClick
        Try
            FrmBloqueia(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded client. BloqueiaContaAssinada_Dados receives the requested state, the current
    ''' checkbox state, the client code and the store. SelectRegistro then reloads the client by
    ''' code, and the function returns True only when both succeed.
    ''' </summary>
    Private Function FrmBloqueia(ByVal Bloquear As Boolean) As Boolean
        FrmBloqueia = False

        Try

            If SeVazio(txtNomeCliente.Text) Then
                MsgBox("Selecione um cliente !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function
            End If

            Dim numLoja As String

            ' The store choice mirrors CarregaProduto: the combo text when it is visible,
            ' otherwise ConfigLoja.
            If cbLoja.Visible = True Then
                numLoja = cbLoja.Text
            Else
                numLoja = ConfigLoja
            End If

            If BloqueiaContaAssinada_Dados(Config.ConexaoDados, Bloquear, chkBloqueado.Checked, txtCodigo.Text, numLoja) = False Then Exit Function

            If SelectRegistro("Código", txtCodigo.Text, "", False) Then GoTo handler

            Exit Function

handler:
            FrmBloqueia = True

        Catch Err As Exception
            MsgBox(Err.Message)
        End Try

    End Function

#End Region

#Region "Crédito"

    Private Sub btnMenuCreditos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCreditos.ItemClick
        Try
            FrmCredito()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Records a credit by opening the payment form with zeroed totals for the selected client. The
    ''' module-level client code, store and balance are set first for that form to use. Afterwards
    ''' the client is reloaded through FrmEnter.
    ''' </summary>
    Private Function FrmCredito() As Boolean
        FrmCredito = False

        Try

            If EscolhaCliente() = False Then Exit Function

            If TelaPassword(False, "LANÇAR CRÉDITO CLIENTE", "Visualizar", True) = False Then Exit Function

            ' The code is copied into the module-level field before FrmNullo runs.
            ModuloClienteCodigo = txtCodigo.Text

            FrmNullo()

            If cbLoja.Visible = True Then
                ModuloClienteLoja = cbLoja.Text
            Else
                ModuloClienteLoja = ConfigLoja
            End If

            ' If the balance lookup fails, the balance shown is zero. Otherwise it comes from
            ' ComCLS.Retorno1, filled by the lookup.
            If ComCLS.ContaCorrenteProcuraSaldo(Config.ConexaoDados, ModuloClienteCodigo, ModuloClienteLoja, False) = False Then
                ArrayFiado(1).Saldo = FormataPreco(0)
            Else
                ArrayFiado(1).Saldo = FormataPreco(CDbl2(ComCLS.Retorno1))
            End If

            ArmazenaTextoMesa = "Crédito Cliente: " & txtCodigo.Text

            ' A fresh payment form is used for each credit, with zero amounts, no card split, the
            ' table display hidden and a new sale GUID.
            FRM1 = New FRM_Pagamento
            FRM1.ModoContingencia = modoContingencia
            FRM1.nPessoasCartao = 0
            FRM1.arzNumero = Nothing

            FRM1.txtSubtotal.Text = FormataPreco(0)
            FRM1.txtServico.Text = FormataPreco(0)
            FRM1.txtDesconto.Text = FormataPreco(0)
            FRM1.txtTotal.Text = FormataPreco(0)

            FRM1.txtExibeMesa.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

            FRM1.GuidVendaGravar = Guid.NewGuid

            FRM1.ShowDialog()

            ' Runs after the modal dialog closes. The function returns True only if reloading by
            ' code succeeds.
            If FrmEnter("Código", False) Then
                FrmCredito = True
            End If

        Catch Err As Exception
            MsgBox(Err.Message)
        Finally
            ' ClienteResetTxt runs on every exit, including the early exits after a failed client
            ' check or password screen.
            ClienteResetTxt()
        End Try

    End Function

    ''' <summary>
    ''' Returns True when a client name is loaded. Otherwise it warns and returns False.
    ''' </summary>
    Private Function EscolhaCliente() As Boolean
        EscolhaCliente = False

        Try
            If txtNomeCliente.Text <> "" Then EscolhaCliente = True : Exit Function

            MsgBox("Escolha um cliente !", MsgBoxStyle.Exclamation, Config.paf_nome)
        Catch Err As Exception
        End Try

    End Function

#End Region

#Region "Limpa Tudo"

    ''' <summary>
    ''' After clearing everything, focus goes to the search field chosen by configuration: 0 for
    ''' code, 1 for external code, and any other value for phone.
    ''' </summary>
    Private Sub btnMenuLimpa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        Try
            FrmClear(True, True, True)

            Dim arzConfig As String = Config.Config_Vendas_Busca_Padrao_Pedura

            Select Case arzConfig
                Case 0
                    LimpaeFoco(txtCodigo, False)
                Case 1
                    LimpaeFoco(txtCodigoExterno, False)
                Case Else
                    LimpaeFoco(txtTelefone, False)
            End Select

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Troca de Loja"

    ''' <summary>
    ''' Both store events clear a loaded client, so typed and picked store changes behave the same.
    ''' </summary>
    Private Sub cbLoja_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.TextChanged
        Try
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, False, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbLoja_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoja.SelectionChangeCommitted
        Try
            If txtNomeCliente.Text <> Nothing Then
                FrmClear(True, False, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Null or blank text gives 0. Text that CDbl cannot parse, such as "abc", also gives 0,
    ''' because the exception is swallowed after the result was set to 0.
    ''' </summary>
    Private Function CDbl2(ByVal Texto As String) As Double
        CDbl2 = 0

        Try

            If Texto = Nothing Then CDbl2 = 0 : Exit Function

            If Texto.Trim = "" Then CDbl2 = 0 : Exit Function

            CDbl2 = CDbl(Texto)
        Catch Err As Exception

        End Try
    End Function

    Private Sub btnUpConsumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click
        Try

        Catch Err As Exception
        End Try
    End Sub

    Private Sub btnDownConsumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownConsumo.Click
        Try

            ' Moves the focus down one row in GridView2.
            ProximaLinhaAvanca()

        Catch Err As Exception
        End Try
    End Sub

    Private Sub btnLimpaTxtTela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpaTxtTela.Click
        Try

            FrmClear(True, True, True)

        Catch Err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses the first selected row as the current position. With 5 rows and row 4 selected, 4 + 1 =
    ''' 5 equals RowCount, so the function stops at the last row. Otherwise the focus moves down one
    ''' row and returns to GridControl1.
    ''' </summary>
    Private Function ProximaLinhaAvanca() As Boolean
        ProximaLinhaAvanca = False

        Try
            If GridView2.RowCount = 0 Then Exit Function

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Function

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows(0) + 1
            LimpaeFoco(GridControl1, False)

            ProximaLinhaAvanca = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirror of ProximaLinhaAvanca. It exits when row 0 is selected, otherwise it focuses the row
    ''' above and returns focus to GridControl1.
    ''' </summary>
    Private Function ProximaLinhaRetorna() As Boolean
        ProximaLinhaRetorna = False

        Try
            If GridView2.RowCount = 0 Then Exit Function

            If GridView2.GetSelectedRows(0) = 0 Then Exit Function

            GridView2.FocusedRowHandle = GridView2.GetSelectedRows(0) - 1
            LimpaeFoco(GridControl1, False)

            ProximaLinhaRetorna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
