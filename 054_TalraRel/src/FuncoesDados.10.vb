' Helpers for closing a sale: delivery fee arithmetic, checks before reopening a closed table
' account, the minimum-consumption top-up, and small wrappers that open modal forms and then judge
' success from shared state. ObterDiferencaConsumo leaves its result in ValorComplementoConsumo,
' and TelaPagamento adds that value to the subtotal and total it shows, so for card sales the
' first must run before the second. After the card or ticket choice form closes, the chosen
' entries are read from CartoesCredito or InfosTicket, and AddCartoesTicketsEscolhidos then copies
' them into a ListView. Most routines catch exceptions, show and log them, and return False.
Imports ClassesDraveDex.Configuracoes

Partial Public Module FuncoesDados

    ''' <summary>
    ''' TelaSelecionaClientePagamento treats a non-empty value, read after its form closes, as a
    ''' chosen loyalty client.
    ''' </summary>
    Public ModuloClienteCodigo As String
    ''' <summary>
    ''' Top-up added to the subtotal and total on the payment screen. ObterDiferencaConsumo resets
    ''' it to 0 and never leaves it negative. TelaPagamento zeroes it for counter and delivery
    ''' sales.
    ''' </summary>
    Public ValorComplementoConsumo As Decimal
    ''' <summary>
    ''' Cleared each time TelaPagamento opens its form, so a value from an earlier payment is not
    ''' read as the result of this one.
    ''' </summary>
    Public PedidoRecebidoOk As Boolean
    ''' <summary>
    ''' Read after the cash-closing form closes. TelaCaixaFechamento returns it as its result.
    ''' </summary>
    Public FechouCaixaSucesso As Boolean
    ''' <summary>
    ''' Filled while the card choice form is open. An empty list after the form closes means no card
    ''' was chosen.
    ''' </summary>
    Public CartoesCredito As List(Of ClassesDraveDex.CartaoCredito)


    ''' <summary>
    ''' Works out the delivery fee text TxEntrega from the rate Taxa in one of three modes. In
    ''' percentage mode it is Taxa percent of subtotal. In quantity mode it is Taxa times the
    ''' configured fee. Otherwise it is Taxa itself. Both text arguments are parsed and written back
    ''' with the current culture.
    ''' </summary>
    Public Sub AplicaTaxaEntrega(ByRef TxEntrega As String, ByRef Taxa As String, ByVal subtotal As Decimal)

        ' Percentage mode with a configured fee above 0,01. The checks against "0,00" are text
        ' comparisons, so "0" or "0.00" do not count as zero.
        If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem = True And ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Quantidade = False And Convert.ToDecimal(ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa) > Convert.ToDecimal("0,01") Then
            TxEntrega = ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa
            If Taxa = "0,00" Then
                Taxa = ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa
            End If
        End If

        ' Under the same condition this block sets Taxa to the configured fee unconditionally. In
        ' percentage mode Taxa therefore always ends as the configured fee, whatever the block
        ' above did.
        If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem = True And ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Quantidade = False And Convert.ToDecimal(ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa) > Convert.ToDecimal("0,01") Then
            TxEntrega = ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa
            Taxa = ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa
        End If

        ' Quantity mode turns a zero count into one, so the multiplication below charges at least
        ' one unit. Example: Taxa "0,00" and configured fee 5,00 give Taxa "1,00" and then
        ' TxEntrega 5,00.
        If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem = False And ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Quantidade = True And Convert.ToDecimal(ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa) > Convert.ToDecimal("0,01") Then
            If TxEntrega = "0,00" Then
                TxEntrega = "1,00"
            End If
            If Taxa = "0,00" Then
                Taxa = "1,00"
            End If
        End If

        ' Percentage is tested first, so it wins if both flags are set, and it overwrites the
        ' TxEntrega seeded above. Example: Taxa 10 and subtotal 80 give (10 / 100) * 80 = 8.
        If ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Porcentagem = True Then
            TxEntrega = CStr(((Convert.ToDecimal(Taxa) / 100D) * subtotal))
        ElseIf ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa_Quantidade = True Then
            TxEntrega = CStr(Convert.ToDecimal(Taxa) * Convert.ToDecimal(ClassesDraveDex.Configuracoes.Config.Config_Entrega_Taxa))
        Else
            TxEntrega = CStr(Convert.ToDecimal(Taxa))
        End If

    End Sub

    ''' <summary>
    ''' Shows the observation form modally, seeded with the initial text, screen type and subgroup.
    ''' Returns True only when the shared arzExpliquePadrao text is non-empty after the form closes.
    ''' Exceptions are shown in a message box and give False.
    ''' </summary>
    Public Function TelaExpliquePadrao(ByVal TelaTP As String, ByVal Subgrupo As String, Optional ByVal ObInicio As String = "") As Boolean
        TelaExpliquePadrao = False
        Try
            Dim ObsFrm As New FRM_Observacao_Produto

            ObsFrm.txtObservacao.Text = ObInicio
            ObsFrm.TipoTela = TelaTP
            ObsFrm.Subgrupo = Subgrupo

            ObsFrm.ShowDialog()

            If ClassesDraveDex.ClasseFuncoesGerais.arzExpliquePadrao <> "" Then
                TelaExpliquePadrao = True
            Else
                TelaExpliquePadrao = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reopens a closed table account, after these steps in order: authorization, no receipts made
    ''' through the comanda, no issued coupon split, and confirmation for an unfinished split. It
    ''' then cancels any split and calls NumeroCancelaConta with the reason "REABERTURA DE CONTA".
    ''' Any refusal or failed step returns False before the later steps run.
    ''' </summary>
    Public Function ContaFechadaReabre(ByVal Mesa As String) As Boolean
        ContaFechadaReabre = False
        Try
            ' Without a password requirement, the current user name is copied into the provisional
            ' name that is passed to NumeroCancelaConta below.
            If ClassesDraveDex.Configuracoes.Config.Config_Conta_Senha_Para_Reabertura = False Then
                ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNomeProvisorio = ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome
            Else
                If TelaPassword(False, "REABERTURA DE CONTA", "Visualizar", True) = False Then
                    ContaFechadaReabre = False
                    Exit Function
                End If
            End If
            ' Counts TEF receipts made through the comanda for the sale Guid of this table.
            ' ProcuraCampos1 leaves the count in ComCLS.Retorno1, and any count above zero blocks
            ' the reopening.
            Dim SelectEx As String = String.Format("SELECT COUNT(*) CONT FROM [RecebimentoComandaTef] WHERE [GuidVenda] = {0}", Util.Texto.banco(ComCLS.GetGuidVenda(C_dblCampo(Mesa)).ToString, 0, False))
            ComCLS.ProcuraCampos1("CONT", Config.ConexaoDados, SelectEx, Config.TemWEB)

            If CDbl(ComCLS.Retorno1) > 0 Then
                MontaMsgBox("Essa conta possui recebimentos realizados pela comanda." & vbCrLf & "Não é permitida a reabertura da mesa.", 1, Config.paf_nome)
                Return False
            End If

            ' A failed lookup aborts. A non-empty Retorno1 means a split row with a COO exists,
            ' which blocks the reopening outright.
            If ComCLS.ProcuraCampoBD1("Mesa", ClassesDraveDex.Configuracoes.Config.ConexaoDados, "SELECT * FROM [DIVIDE CUPOM] WHERE COO is not null AND MESA = " & Util.Texto.banco(Mesa, 0, False), False, True) = False Then
                ContaFechadaReabre = False
                Exit Function
            Else
                If ComCLS.Retorno1 <> "" Then
                    MontaMsgBox("Essa conta possui uma divisão de cupons não finalizada." & vbCrLf & "Não é permitida a reabertura da mesa.", 1, Config.paf_nome)
                    ContaFechadaReabre = False
                    Exit Function
                End If
            End If

            ' Any split row found here has a null COO, because rows with a COO already stopped the
            ' method above. The operator may go on, and answering No aborts.
            If ComCLS.ProcuraCampoBD1("Mesa", ClassesDraveDex.Configuracoes.Config.ConexaoDados, "SELECT * FROM [DIVIDE CUPOM] WHERE MESA = " & Util.Texto.banco(Mesa, 0, False), False, True) = False Then
                ContaFechadaReabre = False
                Exit Function
            Else
                If ComCLS.Retorno1 <> "" Then
                    If MontaMsgBox("Essa conta possui uma divisão de cupons não finalizada, continuar ?", 5, Config.paf_nome) = vbNo Then
                        ContaFechadaReabre = False
                        Exit Function
                    End If
                End If
            End If
            ' The split is cancelled before the account is reopened. If the cancellation fails,
            ' NumeroCancelaConta is never called.
            If ComCLS.CancelaDivideCupomGeral(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Mesa) = False Then
                ContaFechadaReabre = False
                Exit Function
            End If
            If ComCLS.NumeroCancelaConta(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, ClassesDraveDex.Configuracoes.Config.ConexaoDados, Mesa, "REABERTURA DE CONTA", ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNomeProvisorio, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Now, ClassesDraveDex.Configuracoes.Config.ConfigDataCaixa, True, ClassesDraveDex.Configuracoes.Config.CaixaNumero, ComCLS.FrmVenda, True, Nothing, "", "") = True Then
                ContaFechadaReabre = True
            Else
                ContaFechadaReabre = False
            End If
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets ValorComplementoConsumo to what must be added to reach the minimum consumption on card
    ''' sales. It also rebuilds ComCLS.ValorConsumoTotal from column 4 of rows whose column 8 is
    ''' empty. It returns True even when nothing applies, and False only after an exception.
    ''' </summary>
    Public Function ObterDiferencaConsumo(ByVal Controle As ListView, ByVal ValorServico As String) As Boolean
        ObterDiferencaConsumo = False
        Try
            Dim I As Integer

            Dim valorTotalconsumacao As Decimal
            Dim valorTotalApagar As Decimal

            ValorComplementoConsumo = 0

            ComCLS.ValorConsumoTotal = 0

            ' No charge when the feature is off, when the sale mode is "Mesa" (case-insensitive),
            ' or during the happy hour window. The window is inclusive and compared by time of day
            ' only. On these paths both totals stay 0.
            If Config.Config_Cartao_Cobrar_Consumacao = False Or UCase(ComCLS.FrmVenda) = UCase("Mesa") Then
                Return True
            ElseIf TimeValue(Now) >= TimeValue(Config.Config_Happy_Hour_Hora_Inicio) And TimeValue(Now) <= TimeValue(Config.Config_Happy_Hour_Hora_Fim) Then
                Return True
            Else

                valorTotalconsumacao = 0
                valorTotalApagar = 0
                ' Per-card mode: each unmarked row whose column 4 exceeds its column 5 adds its
                ' column 6. Example: a row with 50, 30 and 20 adds 20.
                If Config.Config_Cartao_Consumacao_Individual_Por_Cartao = True Then
                    For I = 0 To Controle.Items.Count - 1
                        If Controle.Items.Item(I).SubItems(8).Text.ToString = "" Then
                            ComCLS.ValorConsumoTotal += Convert.ToDouble(Convert.ToDecimal(Controle.Items.Item(I).SubItems(4).Text.ToString))
                            If Convert.ToDecimal(Controle.Items.Item(I).SubItems(4).Text.ToString) > Convert.ToDecimal(Controle.Items.Item(I).SubItems(5).Text.ToString) Then
                                ValorComplementoConsumo += Convert.ToDecimal(Controle.Items.Item(I).SubItems(6).Text.ToString)
                            End If
                        End If

                    Next
                Else
                    ' Combined mode: column 4 is summed only over unmarked rows, but column 5 is
                    ' summed over every row. Example: 100 minus 70 gives a top-up of 30.
                    For I = 0 To Controle.Items.Count - 1
                        If Controle.Items.Item(I).SubItems(8).Text.ToString = "" Then
                            ComCLS.ValorConsumoTotal += Convert.ToDouble(Convert.ToDecimal(Controle.Items.Item(I).SubItems(4).Text.ToString))
                            valorTotalconsumacao += Convert.ToDecimal(Controle.Items.Item(I).SubItems(4).Text.ToString)
                        End If
                        valorTotalApagar += Convert.ToDecimal(Controle.Items.Item(I).SubItems(5).Text.ToString)
                    Next
                    ValorComplementoConsumo = Convert.ToDecimal(valorTotalconsumacao) - Convert.ToDecimal(valorTotalApagar)
                End If

                ' Optionally reduces a positive top-up by the service amount above the service
                ' charged without consumption. Example: ValorServico 15, totalServicoSemConsumacao
                ' 100 and service setting 0,10 give 15 minus 10 = 5, so 30 becomes 25.
                If ValorComplementoConsumo > 0 Then
                    If Config.Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao = True Then
                        Dim valorSubtrair As Decimal = 0
                        valorSubtrair = Convert.ToDecimal(totalServicoSemConsumacao) * Convert.ToDecimal(Config.Config_Vendas_Valor_Servico)

                        valorSubtrair = CDec(CDbl2(ValorServico) - Convert.ToDouble(valorSubtrair))

                        ' A negative difference is floored at 0, so this step never increases the
                        ' top-up.
                        If valorSubtrair < 0 Then
                            valorSubtrair = 0
                        End If
                        ValorComplementoConsumo = ValorComplementoConsumo - valorSubtrair
                    End If
                End If

                ' A negative result would lower the total on the payment screen, so it is clamped
                ' to 0.
                If ValorComplementoConsumo < 0 Then
                    ValorComplementoConsumo = 0
                End If

                Return True

            End If

        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sets up the payment form for the sale mode in ComCLS.FrmVenda, fills in the amounts, and
    ''' shows it modally. True only means the form opened and closed without an exception, not that
    ''' payment was received.
    ''' </summary>
    Public Function TelaPagamento(ByVal Mesa As String, ByVal Valor_Subtotal As String, ByVal Valor_Servico As String, ByVal Valor_Desconto As String, ByVal Valor_Total As String, ByVal PessoasCartao As String, ByVal TextoExibe As String) As Boolean
        TelaPagamento = False
        Try
            Dim TelaPagamentoFRM As New FRM_Pagamento

            PedidoRecebidoOk = False

            Select Case ComCLS.FrmVenda
                Case "Cartão"
                    TelaPagamentoFRM.nPessoasCartao = PessoasCartao
                    TelaPagamentoFRM.txtExibeMesa.Caption = TextoExibe
                Case "Balcão"
                    ' Counter sales hide the service fields and drop any top-up left from an
                    ' earlier card calculation.
                    ValorComplementoConsumo = 0
                    TelaPagamentoFRM.txtExibeMesa.Caption = TextoExibe
                    TelaPagamentoFRM.lblServico.Visible = False
                    TelaPagamentoFRM.txtServico.Visible = False
                Case "Mesa"
                    TelaPagamentoFRM.txtExibeMesa.Caption = TextoExibe
                Case "Crédito"
                    TelaPagamentoFRM.lblAssinada.Enabled = False
                    TelaPagamentoFRM.txtAssinada.Enabled = False
                Case "Entrega"
                    ' Delivery reuses the service field for the delivery fee, relabelled
                    ' "Entrega", and also drops any top-up.
                    ValorComplementoConsumo = 0
                    TelaPagamentoFRM.txtExibeMesa.Caption = TextoExibe
                    TelaPagamentoFRM.lblServico.Text = "Entrega"
            End Select

            TelaPagamentoFRM.arzNumero = Mesa

            TelaPagamentoFRM.txtSubtotal.Text = FormatNumber(CDbl2(Valor_Subtotal) + ValorComplementoConsumo, 2)
            TelaPagamentoFRM.txtServico.Text = Valor_Servico
            TelaPagamentoFRM.txtDesconto.Text = Valor_Desconto

            ' Example: subtotal 100, discount 10, service 10 and top-up 25 show subtotal 125 and
            ' total 100 - 10 + 10 + 25 = 125.
            TelaPagamentoFRM.txtTotal.Text = FormatNumber(CDbl2(Valor_Subtotal) - CDbl2(Valor_Desconto) + CDbl2(Valor_Servico) + ValorComplementoConsumo, 2)

            TelaPagamentoFRM.ShowDialog()

            TelaPagamento = True

        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the installments form for the account value and number of rows. Success means the
    ''' first cheque slot, index 1, holds a value after the form closes.
    ''' </summary>
    Public Function TelaParcelasPagamento(ByVal ValorConta As String, ByVal NumeroParcelas As String) As Boolean
        TelaParcelasPagamento = False
        Try
            Dim TelaPagamentoFRM As New FRM_Pagamento_Parcelas

            TelaPagamentoFRM.ValorTotalConta = ValorConta
            TelaPagamentoFRM.NumeroLinhasVisivel = NumeroParcelas

            TelaPagamentoFRM.ShowDialog()

            If ChequeArray(1).ChequeValor <> "" Then
                TelaParcelasPagamento = True
            Else
                TelaParcelasPagamento = False
            End If

        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the card or ticket choice form with the amounts. For "Cartão" success means
    ''' CartoesCredito is not empty. For any other type it means the first ticket slot, index 1, has
    ''' a name.
    ''' </summary>
    Public Function TelaEscolhaCartaoTicket(ByVal TipoTela As String, ByVal ValorConta As String, ByVal ValorCupom As String, Optional ByVal pValorDinheiro As String = "0", Optional ByVal valorAcrescimo As String = "0") As Boolean
        TelaEscolhaCartaoTicket = False
        Try
            Dim TelaCarTic As New FRM_Pagamento_Escolha_Cartao_Ticket
            TelaCarTic.TipoTela = TipoTela
            TelaCarTic.ValorCupom = ValorCupom
            TelaCarTic.ValorConta = ValorConta
            TelaCarTic.ValorAcrescimo = valorAcrescimo
            TelaCarTic.ValorDinheiro = pValorDinheiro
            TelaCarTic.ShowDialog()

            If TipoTela = "Cartão" Then
                If CartoesCredito.Count = 0 Then
                    Return False
                End If
            Else
                If InfosTicket(1).TicketNome = "" Then
                    Return False
                End If
            End If

            TelaEscolhaCartaoTicket = True
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Appends a name row with the code as a sub-item, then scrolls to it and selects it.
    ''' </summary>
    Public Function GradeTicketTEFADD(ByVal Controle As ListView, ByVal Codigo As String, ByVal Nome As String) As Boolean
        GradeTicketTEFADD = False
        Try
            Dim itemX As New ListViewItem(Nome, 0)
            itemX.SubItems.Add(Codigo)

            Controle.Items.Add(itemX)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True

            GradeTicketTEFADD = True
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Copies the chosen cards or tickets into the ListView through
    ''' PreencheLista_Cartoes_Tickets_Escolhidos. The first failed row returns False, and rows
    ''' already added stay in the list.
    ''' </summary>
    Public Function AddCartoesTicketsEscolhidos(ByVal Controle As ListView, ByVal TipoTela As String, ByVal tefPorDll As Boolean) As Boolean
        AddCartoesTicketsEscolhidos = False
        Try
            Dim I As Integer

            Select Case TipoTela
                Case "Cartão"
                    'Cartao
                    For Each CartaoCred As ClassesDraveDex.CartaoCredito In CartoesCredito
                        ' The Xor is False only when both flags match, so DLL TEF cards and other
                        ' cards are listed in separate calls.
                        If ((tefPorDll Xor CartaoCred.TefPorDll) = False) Then
                            If PreencheLista_Cartoes_Tickets_Escolhidos(Controle, "Cartão", CartaoCred.CartaoNome, CartaoCred.CartaoValor, CartaoCred.RecebimentoComanda, tefPorDll) = False Then
                                Return False
                            End If
                        End If
                    Next
                Case "Ticket"
                    ' Tickets start at index 1, and the first slot is always tried. The loop stops
                    ' when the next slot has no name. Entries with value zero are skipped by the
                    ' fill routine.
                    For I = 1 To 100
                        'Ticket
                        If PreencheLista_Cartoes_Tickets_Escolhidos(Controle, "Ticket", InfosTicket(I).TicketNome, InfosTicket(I).TicketValor, False, tefPorDll) = False Then
                            Return False
                        End If
                        If InfosTicket(I + 1).TicketNome = "" Then
                            Exit For
                        End If
                    Next
            End Select

            AddCartoesTicketsEscolhidos = True
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one row to the ListView with these columns: type, name, formatted value, TEF flag text
    ''' and comanda flag text ("True"/"False"). A zero value returns True without adding a row.
    ''' </summary>
    Public Function PreencheLista_Cartoes_Tickets_Escolhidos(ByVal Controle As ListView, ByVal TipoC_T As String, ByVal Nome As String, ByVal Valor As String, ByVal recebimentoComanda As Boolean, ByVal tefPorDll As Boolean) As Boolean
        PreencheLista_Cartoes_Tickets_Escolhidos = False
        Try
            If CDbl(Valor) = 0 Then
                Return True
            End If
            Dim itemX As New ListViewItem(TipoC_T, 0)
            itemX.SubItems.Add(Nome)

            If Valor <> "" Then
                itemX.SubItems.Add(FormataPreco(Valor))
            Else
                itemX.SubItems.Add(Valor)
            End If

            itemX.SubItems.Add(CStr(tefPorDll))
            itemX.SubItems.Add(CStr(recebimentoComanda))

            Controle.Items.Add(itemX)
            Controle.EnsureVisible(Controle.Items.Count - 1)

            ' Image 0 marks DLL TEF rows. Index -1 shows no image.
            If tefPorDll = True Then
                Controle.Items(Controle.Items.Count - 1).ImageIndex = 0
            Else
                Controle.Items(Controle.Items.Count - 1).ImageIndex = -1
            End If
            ' Rows received through the comanda are shown in blue bold.
            If recebimentoComanda Then
                Controle.Items(Controle.Items.Count - 1).ForeColor = Color.Blue
                Controle.Items(Controle.Items.Count - 1).Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point)
            End If

            Return True
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Shows the client choice form for one operation and judges success from the data that
    ''' operation fills in. Exit Function returns the False set at the start. Any operation not
    ''' listed also returns False.
    ''' </summary>
    Public Function TelaSelecionaClientePagamento(ByVal OpTela As String, ByVal vlrPendura As String) As Boolean
        TelaSelecionaClientePagamento = False
        Try
            Dim ClienteFRM As New FRM_Pagamento_Escolha_Cliente

            ClienteFRM.txtValorPendura.Text = FormataPreco(vlrPendura)

            ClienteFRM.OperacaoFRM = OpTela
            ClienteFRM.ShowDialog()

            Select Case OpTela
                Case "Assinada"
                    If ArrayFiado(1).Codigo = "" Then Exit Function
                    Return True
                Case "Cortesia"
                    If InfosCortesia(1).CortesiaCod = "" Then Exit Function
                    Return True
                Case "Desconto"
                    ' The discount case succeeds if either the obtained discount or the normal
                    ' discount is non-zero.
                    If CDbl2(ComCLS.DescontoObtido) = 0 And CDbl2(ComCLS.DescontoNormal) = 0 Then Exit Function
                    Return True
                Case "Fidelidade"
                    If ModuloClienteCodigo <> "" Then Return True
            End Select

        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sums one column of one table, skipping DBNull cells. Example: 10, DBNull and 5,5 give 15,5.
    ''' Any exception, such as a bad index or a non-numeric cell, returns 0 rather than a partial
    ''' sum.
    ''' </summary>
    Public Function RetornaTotalDataSet(ByVal DSCalculo As DataSet, ByVal IndiceTabela As Integer, ByVal IndiceCampo As Integer) As Double
        RetornaTotalDataSet = 0
        Try
            Dim I As Integer
            For I = 0 To DSCalculo.Tables(IndiceTabela).Rows.Count - 1
                If IsDBNull(DSCalculo.Tables(IndiceTabela).Rows(I).Item(IndiceCampo)) = False Then
                    RetornaTotalDataSet += DSCalculo.Tables(IndiceTabela).Rows(I).Item(IndiceCampo)
                End If
            Next
        Catch ex As System.Exception
            RetornaTotalDataSet = 0
        End Try
    End Function

    ''' <summary>
    ''' Adds a label and value row to the closing list, formatting the value unless it is empty,
    ''' then scrolls to the row and selects it.
    ''' </summary>
    Public Function PreencheListaValoresFechamento(ByVal Controle As ListView, ByVal Texto As String, ByVal Valor As String) As Boolean
        PreencheListaValoresFechamento = False
        Try
            Dim itemX As New ListViewItem(Texto, 0)

            If Valor <> "" Then
                itemX.SubItems.Add(FormataPreco(Valor))
            Else
                itemX.SubItems.Add(Valor)
            End If

            Controle.Items.Add(itemX)
            Controle.EnsureVisible(Controle.Items.Count - 1)
            Controle.Items(Controle.Items.Count - 1).Selected = True

            Return True
        Catch ex As System.Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the till in this order: pending sends must be clear, the password must be accepted,
    ''' the drawer is opened, and then the closing form runs. The Finally calls ControleGaveta on
    ''' every exit, including the early returns.
    ''' </summary>
    Public Function TelaCaixaFechamento() As Boolean
        TelaCaixaFechamento = False
        Try
            If ControleEnvioPendente() = False Then
                Return False
            End If
            If TelaPassword(False, "FECHAMENTO DE CAIXA", "Excluir", True) = True Then
                GavetaDinheito(False)
            Else
                Return False
            End If
            ' Declared before the label, so the value set by the first failure survives the jump
            ' back. After a second failure the method returns False.
            Dim conta As Integer = 0
' The closing form is retried once after an exception. A second exception is shown and logged.
TentaNovamente:
            Try
                Dim FrmFechamentoCaixa As New FRM_Fechamento_Caixa_New

                FrmFechamentoCaixa.ShowDialog()

                If FechouCaixaSucesso = True Then
                    Return True
                Else
                    Return False
                End If

            Catch ex As System.Exception
                If conta = 0 Then
                    conta = 1
                    GoTo TentaNovamente
                Else
                    ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                    ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
                End If
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ControleGaveta()
        End Try
    End Function

End Module
