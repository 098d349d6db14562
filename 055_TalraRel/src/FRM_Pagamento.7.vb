' Handles the payment screen of a sale. It checks change and the remaining difference, records
' each chosen payment form in the cashier, and collects the details for cheque, card, ticket and
' signed-account payments. The Enter_* handlers fill the shared arrays (ChequeArray, CartaoArray,
' InfosTicket, ArrayFiado) and set their Escolheu* flags. PagamentoDefine later reads those
' arrays, so the handlers must run first. Every routine catches its own exceptions and returns
' False on any failure or cancel, and Exit Try leaves with retorno still False.
Imports System.Data.SqlClient

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Valida Troco "
    ''' <summary>
    ''' Returns True unless the screen shows a remaining difference that does not exceed the service
    ''' charge and the configuration requires a password for that case. For example, a difference of
    ''' 10 with a service of 10 gives 0 and asks for the password; a difference of 15 with a service
    ''' of 10 gives 5 and skips it. A rejected password or an exception returns False.
    ''' </summary>
    Private Function ValidaComissaoIntegral() As Boolean
        Dim retorno As Boolean = False
        Try

            ' C_dblCampo turns the text fields into numbers before the subtraction, so formatted
            ' values such as "10,00" compare numerically.
            If lblTrocoDiferenca.Text = "Diferença" And C_dblCampo(txtTrocoDiferenca.Text) - C_dblCampo(txtServico.Text) <= 0 Then
                If UsarCLS.Config_Conta_Senha_Para_Receber_Sem_Servico Then
                    If Not TelaPassword(False, "RECEBER SEM SERVIÇO", "Visualizar", True) Then
                        retorno = False
                        Exit Try
                    End If
                End If
            End If

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Lowers the cash amount by the change, so the cash that gets recorded is the part actually
    ''' kept. For example, 100 handed over with 30 change leaves txtDinheiro at 70. Returns False
    ''' only on cancel or exception, and then the cash field is left unchanged.
    ''' </summary>
    Private Function ValidaCampoTroco() As Boolean
        Dim retorno As Boolean = False
        Try
            ' The cash text is saved before it is rewritten below, so the amount the customer
            ' typed can still be recovered.
            OriginalDinheiro = txtDinheiro.Text

            If C_dblCampo(txtDinheiro.Text) <> 0 And lblTrocoDiferenca.Text = "Troco" And C_dblCampo(txtTrocoDiferenca.Text) > 0 Then
                ' The adjustment is skipped only when the tip/change alert option is on and the
                ' sale form is not a counter ("Balcão") sale; in that case the method still
                ' returns True.
                If Not (UsarCLS.Config_Conta_Alerta_Repique_Dinheiro And InStr(UsarCLS.FrmVenda, "Balcão") = 0) Then

                    If Not UsarCLS.Config_Conta_Exibir_Msg_Troco Then ''Não exibe uma msg de dev troco como já expressa no frm gorjeta ;)
                        txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                    Else ''Senão exibe msg usual 
                        ' Touch-screen sale forms subtract the change silently, without the
                        ' OK/Cancel box.
                        If InStr(UsarCLS.FrmVenda, "Touch") > 0 Then
                            txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                        Else
                            If MsgBox("Troco/Vale de : " & txtTrocoDiferenca.Text, MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, UsarCLS.paf_nome) = MsgBoxResult.Ok Then
                                txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                            Else
                                retorno = False
                                Exit Try
                            End If
                        End If
                    End If

                End If
            End If

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function
#End Region

#Region " Valida Pagamento "
    ''' <summary>
    ''' Writes one cashier payment row per payment form in use: cash, each cheque installment, each
    ''' card, each ticket, the contra-vale, the signed-account clients and the courtesy. It stops at
    ''' the first insert that fails and returns False, so rows written before the failure stay in
    ''' place. TEF and Vinculado are passed through unchanged to every insert.
    ''' </summary>
    Private Function PagamentoDefine(ByVal TEF As Boolean, ByVal Vinculado As Boolean) As Boolean
        Dim retorno As Boolean = False
        Try
            ' Now is converted to a string once, so every row written by this call carries the
            ' same service timestamp.
            Dim atendimento As String = Now
            Dim ValorZero As Boolean = False

            ' A zero sale total lets the cash field pass the numeric check with a value of zero.
            If C_dblCampo(txtTotal.Text) = 0 Then
                ValorZero = True
            Else
                ValorZero = False
            End If

            If FuncoesDados.ChecaTxtNumerico(Me.txtDinheiro.Text, 10, ValorZero) Then
                If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, Me.txtDinheiro.Text, "DINHEIRO", UsarCLS.CupomPgto, Now, True, Me.txtDinheiro.Text, UsarCLS.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, ModuloClienteCodigo, False, Nothing, 0, False, False, ModuloClienteLoja, Nullo, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                    ' arzValorMaior is reset after each successful insert. Cash and courtesy
                    ' always pass 0 in its place, so the stored value reaches at most one row: the
                    ' first cheque, card, ticket or contra-vale insert that runs when no cash row
                    ' was written.
                    arzValorMaior = 0
                Else
                    retorno = False
                    Exit Try
                End If
            End If

            If C_dblCampo(txtCheque.Text) <> 0 Then
                ' One row is written per installment, with each installment's own due date, bank,
                ' number, phone, name and RG taken from ChequeArray.
                For c As Integer = 1 To CType(ChequeParcelaQTDE, Integer)
                    If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, ChequeArray(c).ChequeValor, "CHEQUE", UsarCLS.CupomPgto, ChequeArray(c).ChequeVcto, False, ChequeArray(c).ChequeValor, UsarCLS.CupomPeople, ChequeArray(c).ChequeBanco, ChequeArray(c).ChequeNumero, ChequeArray(c).ChequeTel, ChequeArray(c).ChequeNome, arzNumero, False, False, Nothing, Nothing, Nothing, ChequeArray(c).ChequeRG, False, arzCOOUsado, ModuloClienteCodigo, False, Nothing, arzValorMaior, False, False, ModuloClienteLoja, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                        arzValorMaior = 0
                    Else
                        retorno = False
                        Exit Try
                    End If
                Next
            End If

            If C_dblCampo(txtCartao.Text) <> 0 Then
                ' Slots start at 1. The loop stops when the next slot's CartaoCod is empty, so
                ' slot 1 is always written once the card total is non-zero.
                For c As Integer = 1 To 100
                    If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, CartaoArray(c).CartaoValor, CartaoArray(c).CartaoNome, UsarCLS.CupomPgto, Nothing, False, CartaoArray(c).CartaoValor, UsarCLS.CupomPeople, Nothing, Nothing, Nothing, Nothing, arzNumero, True, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, ModuloClienteCodigo, False, CartaoArray(c).CartaoCod, arzValorMaior, False, False, ModuloClienteLoja, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                        arzValorMaior = 0
                    Else
                        retorno = False
                        Exit Try
                    End If

                    If CartaoArray(c + 1).CartaoCod = "" Then
                        Exit For
                    End If
                Next
            End If

            If C_dblCampo(txtTicket.Text) <> 0 Then
                ' Works like the card loop, stopping on an empty TicketCod. Here the flag argument
                ' that marks a ticket is True, and the one that marks a card is False.
                For t As Integer = 1 To 100
                    If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, InfosTicket(t).TicketValor, InfosTicket(t).TicketNome, UsarCLS.CupomPgto, Nothing, False, InfosTicket(t).TicketValor, UsarCLS.CupomPeople, "", "", "", "", arzNumero, False, True, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, ModuloClienteCodigo, False, InfosTicket(t).TicketCod, arzValorMaior, False, False, ModuloClienteLoja, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                        arzValorMaior = 0
                    Else
                        retorno = False
                        Exit Try
                    End If

                    If InfosTicket(t + 1).TicketCod = "" Then
                        Exit For
                    End If
                Next
            End If

            If C_dblCampo(txtContraVale.Text) <> 0 Then
                If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, txtContraVale.Text, "CONTRA VALE", UsarCLS.CupomPgto, Now, True, txtContraVale.Text, UsarCLS.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, ModuloClienteCodigo, False, Nothing, arzValorMaior, False, False, ModuloClienteLoja, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                    arzValorMaior = 0
                Else
                    retorno = False
                    Exit Try
                End If
            End If

            If C_dblCampo(txtAssinada.Text) <> 0 Then
                ' When the signed account is the only payment form, a zero-value DINHEIRO row is
                ' written under the first client's code and store, so the sale still has a cashier
                ' entry.
                Dim nformas As String = ContaFormasPagto()
                If C_dblCampo(nformas) = 1 Then
                    If Not UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, 0, "DINHEIRO", UsarCLS.CupomPgto, Now, True, 0, UsarCLS.CupomPeople, "", "", "", "", arzNumero, False, False, Nothing, Nothing, Nothing, Nothing, False, arzCOOUsado, ArrayFiado(1).Codigo, False, Nothing, 0, False, False, ArrayFiado(1).Loja, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                        retorno = False
                        Exit Try
                    End If
                End If

                ' One current-account entry is written per client in ArrayFiado, each with its own
                ' price and balance. The loop stops at the first empty code or after 13 entries.
                For n As Integer = 1 To 13
                    If UsarCLS.ContaCorrenteInsert(UsarCLS.ConexaoDados, atendimento, UsarCLS.ConfigDataCaixa, ArrayFiado(n).Codigo, 0, ArrayFiado(n).Preco, ArrayFiado(n).Saldo, UsarCLS.CupomPgto, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, ArrayFiado(n).Loja, UsarCLS.ConfigPeriodo, False, UsarCLS.ConfigCxUnificado, arzCOOUsado, UsarCLS.Config_Data_Movimento_ECF, False, UsarCLS.NumeroBNF) Then
                        arzValorMaior = 0
                    Else
                        retorno = False
                        Exit Try
                    End If

                    If ArrayFiado(n + 1).Codigo = "" Then
                        Exit For
                    End If
                Next
                ' FrmOkAssinada is set only after every current-account entry succeeded.
                FrmOkAssinada = True
            End If

            If C_dblCampo(txtCortesia.Text) <> 0 Then
                ' The courtesy row is recorded with a value of "0" while the typed courtesy amount
                ' goes in the second value argument. The client comes from the first InfosCortesia
                ' slot.
                If UsarCLS.CaixaInsertPagamento(UsarCLS.ConexaoDadosLocal, UsarCLS.ConexaoDados, UsarCLS.FrmVenda, atendimento, "0", "CORTESIA", UsarCLS.CupomPgto, Now, True, txtCortesia.Text, UsarCLS.CupomPeople, "", "", "", "", arzNumero, False, False, "", "", "", "", False, arzCOOUsado, InfosCortesia(1).CortesiaCod, False, Nothing, 0, False, False, InfosCortesia(1).CortesiaLjCliente, Nothing, UsarCLS.NumeroBNF, UsarCLS.SerieBNF, UsarCLS.SubserieBNF, TEF, Vinculado, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.ConfigUsuarioNome, False, False) Then
                    arzValorMaior = 0
                Else
                    retorno = False
                    Exit Try
                End If
            End If

            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return retorno
    End Function
#End Region

#Region "Botãos Pagamento"
    ''' <summary>
    ''' Collects the cheque details once per payment. If EscolheuCheque is already set, it returns
    ''' False without changing anything. On success it fills ChequeArray and ChequeParcelaQTDE,
    ''' which the cheque loop in PagamentoDefine reads.
    ''' </summary>
    Private Function Enter_Cheque() As Boolean
        Dim retorno As Boolean = False
        UsarCLS.RotinaErro = "Enter_Cheque"
        Try
            Dim TotalChequeCodigo As Double
            If EscolheuCheque Then
                retorno = False
                Exit Try
            End If

            If UsarCLS.Config_Conta_Pedir_Dados_Cheque Then
                ' The installment count is limited to 1 through 12 by the input box bounds.
                If UsarCLS.TelaInputBoxPadrao("Quantas parcelas?", "Pagamentos", 1, 12) Then
                    ChequeParcelaQTDE = UsarCLS.RespostaInputBox
                Else
                    retorno = False
                    Exit Try
                End If

                If TelaParcelasPagamento(txtCheque.Text, ChequeParcelaQTDE) = False Then
                    retorno = False
                    Exit Try
                Else
                    ' The cheque field is rewritten with the sum of the installments entered. For
                    ' example, installments of 50 and 70 show 120,00, whatever amount was typed
                    ' before.
                    For c As Integer = 1 To CType(ChequeParcelaQTDE, Integer)
                        TotalChequeCodigo += C_dblCampo(ChequeArray(c).ChequeValor)
                    Next

                    txtCheque.Text = FormatNumber(TotalChequeCodigo, 2)
                End If

            Else
                ' Without the detailed entry, the whole typed amount becomes one installment due
                ' today, with blank bank data.
                ChequeParcelaQTDE = 1
                ChequeArray(1).ChequeVcto = Now.ToShortDateString
                ChequeArray(1).ChequeValor = txtCheque.Text
                ChequeArray(1).ChequeBanco = ""
                ChequeArray(1).ChequeNumero = ""
                ChequeArray(1).ChequeTel = ""
                ChequeArray(1).ChequeRG = ""

            End If

            EscolheuCheque = True

            retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return retorno
    End Function
    ''' <summary>
    ''' Opens the card selection for the typed card amount against the sale total. It loads the
    ''' chosen cards into CartaoArray from ListViewCartaoTicket, then replaces the card field with
    ''' their sum. A second call after EscolheuCartao is set returns False.
    ''' </summary>
    Private Function Enter_Cartao() As Boolean
        Dim retorno As Boolean = False
        UsarCLS.RotinaErro = "Enter_Cartao"
        Try
            If EscolheuCartao Then
                retorno = False
                Exit Try
            End If

            If TelaEscolhaCartaoTicket("Cartão", txtCartao.Text, txtTotal.Text) Then
                If AddCartoesTicketsEscolhidos(Me.ListViewCartaoTicket, "Cartão") = False Then

                    retorno = False
                    Exit Try

                End If


                Dim TotalCartao As Double = 0
                QtdCartoes = 0

                ' The loop sums the values and counts the cards until the next slot has an empty
                ' name. For example, cards of 50 and 30 give 80,00 and QtdCartoes 2. This loop
                ' stops on CartaoNome, while PagamentoDefine stops on CartaoCod.
                For c As Integer = 1 To 100
                    TotalCartao += C_dblCampo(CartaoArray(c).CartaoValor)
                    QtdCartoes = QtdCartoes + 1
                    If CartaoArray(c + 1).CartaoNome = "" Then
                        Exit For
                    End If
                Next
                txtCartao.Text = FormatNumber(TotalCartao, 2)
            Else
                retorno = False
                Exit Try
            End If
            EscolheuCartao = True

            retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Return retorno
    End Function
    ''' <summary>
    ''' Works the same way as the card entry, but for tickets: it fills InfosTicket, replaces
    ''' txtTicket with their sum and sets EscolheuTicket. It does not count the tickets.
    ''' </summary>
    Private Function Enter_Ticket() As Boolean
        Dim retorno As Boolean = False
        UsarCLS.RotinaErro = "Enter_Ticket"
        Try
            If EscolheuTicket Then
                retorno = False
                Exit Try
            End If

            If TelaEscolhaCartaoTicket("Ticket", txtTicket.Text, txtTotal.Text) Then
                If AddCartoesTicketsEscolhidos(Me.ListViewCartaoTicket, "Ticket") = False Then
                    retorno = False
                    Exit Try

                End If

                Dim TotalTicket As Double = 0
                For t As Integer = 1 To 100
                    TotalTicket += C_dblCampo(InfosTicket(t).TicketValor)
                    If InfosTicket(t + 1).TicketNome = "" Then
                        Exit For
                    End If
                Next
                txtTicket.Text = FormatNumber(TotalTicket, 2)
            Else
                retorno = False
                Exit Try
            End If
            EscolheuTicket = True

            retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
        Return retorno
    End Function
    ''' <summary>
    ''' Fills ArrayFiado for the signed-account payment. In prepaid-card mode it uses the card's
    ''' client directly and fetches that client's balance; otherwise it asks for a password when
    ''' configured and lets the user pick one or more clients. In both paths it then updates the
    ''' loyalty data for the first client.
    ''' </summary>
    Private Function Enter_Assinada() As Boolean
        Dim retorno As Boolean = False
        UsarCLS.RotinaErro = "Enter_Assinada"
        Try
            ' The prepaid path skips the EscolheuAssinada guard and the password, so it can run
            ' again and overwrite slot 1.
            If UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Pre_Pago Then

                ArrayFiado(1).Codigo = ModuloClienteCodigo
                ArrayFiado(1).Loja = ModuloClienteLoja
                Dim cmd As String = "Execute Conta_Corrente_Seleciona_Saldo "
                cmd &= UsarCLS.C_numCampo(ModuloClienteCodigo, False)
                cmd &= "," & UsarCLS.C_numCampo(ModuloClienteLoja, False)
                ' The stored procedure is called with the client code and store. Its "Saldo Atual"
                ' column comes back in Retorno1 and becomes the balance, while the typed amount
                ' becomes the price.
                If UsarCLS.ProcuraCampoBD1("Saldo Atual", UsarCLS.ConexaoDados, cmd, False) = False Then
                    retorno = False
                    Exit Try
                Else
                    ArrayFiado(1).Saldo = UsarCLS.Retorno1
                    ArrayFiado(1).Preco = txtAssinada.Text
                End If

            Else

                If EscolheuAssinada Then
                    retorno = False
                    Exit Try
                End If

                If UsarCLS.Config_Vendas_Senha_Para_Pendura Then
                    If Not TelaPassword(False, "LIBERAR CONTA ASSINADA", "Visualizar", True) Then
                        retorno = False
                        Exit Try
                    End If
                End If

                If TelaSelecionaClientePagamento("Assinada", txtAssinada.Text) = False Then
                    retorno = False
                    Exit Try
                Else
                    ' An empty second slot means a single client, whose code, phone and name are
                    ' shown. Otherwise the amounts are summed into txtAssinada and the screen
                    ' shows "CONTA DIVIDIDA". For example, two clients at 40 and 60 give 100.
                    If ArrayFiado(2).Codigo = "" Then
                        txtCodigoAssinada.Text = ArrayFiado(1).Codigo
                        txtTelefoneAssinada.Text = ArrayFiado(1).Telefone
                        txtNomeAssinada.Text = ArrayFiado(1).Cliente
                    Else
                        Dim TotalCodigoAssinada As Double = 0
                        For n As Integer = 1 To 100
                            TotalCodigoAssinada += C_dblCampo(ArrayFiado(n).Preco)
                            If ArrayFiado(n + 1).Codigo = "" Then
                                Exit For
                            End If
                        Next
                        txtAssinada.Text = FormataPreco(TotalCodigoAssinada)
                        txtCodigoAssinada.Text = ""
                        txtTelefoneAssinada.Text = ""
                        txtNomeAssinada.Text = "CONTA DIVIDIDA"
                    End If

                End If

            End If

            ' If the loyalty update fails, EscolheuAssinada is still set, so the selection is not
            ' repeated, but the method returns False.
            If UsarCLS.FidelidadeUpdateClienteProduto(UsarCLS.ConexaoDados, arzNumero, ArrayFiado(1).Codigo, ArrayFiado(1).Loja) = False Then
                EscolheuAssinada = True
                Exit Try
            End If

            EscolheuAssinada = True


            retorno = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        Return retorno
    End Function
#End Region

End Class
