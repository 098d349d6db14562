' Drives the sales form's keypad flow for a table or card number: it validates the typed number,
' resolves grouping, checks locks and closed state, loads products and totals, and then reacts to
' the asterisk, Esc, slash, F8 and minus keys. EntraNaMesa chains ValidaNumeroMC,
' NumeroClosedOuGroup and CarregaCompleto, stopping at the first failure. Every key handler
' branches on PBOperacoes.Text, so each MudaStatusDigitacao call that changes that label also
' decides what the next key does. Form-level fields such as MesaFechada, ArmazenaAtendente and the
' performance-test counters carry state between these methods.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when validation, the open/grouped/closed checks and the full load all
    ''' succeed. A bad number only clears and refocuses the input, while later failures erase the
    ''' whole form. An exception shows its message and leaves the result False.
    ''' </summary>
    Private Function EntraNaMesa(ByVal Fechamento As Boolean, ByVal Recebimento As Boolean) As Boolean
        EntraNaMesa = False
        Try
            'Valida o número da mesa digitado.
            If Not FuncoesDados.UsarCLS.ValidaNumeroMC(txtInputDado.Text, True, FuncoesDados.UsarCLS.FrmVenda) Then LimpaeFoco(txtInputDado, True) : Exit Function
            'Valida para continuar a inserção
            If Not Me.NumeroClosedOuGroup(False, False) Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : Exit Function
            'Caso o número não esteja vazio carrego todas as informações dele
            If Not CarregaCompleto(Fechamento, Recebimento) Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : Exit Function
            EntraNaMesa = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Returns True only after every step succeeds, and each early exit leaves it False. Reabertura
    ''' demands a number that is already closed. Transferencia rejects a closed one.
    ''' </summary>
    Private Function NumeroClosedOuGroup(ByVal Reabertura As Boolean, ByVal Transferencia As Boolean) As Boolean
        NumeroClosedOuGroup = False
        Try
            'Mudando o status da operação
            If Not Me.FiguraStatusNumero("Aberta") Then NumeroClosedOuGroup = False : Exit Function

            Dim Agrupada As String

            FrmNullo()

            'Valida se o número está agrupado
            Agrupada = UsarCLS.ValidaNumeroAgrupada(UsarCLS.ConexaoDados, txtInputDado.Text)

            'Caso seja agrupada o número do cartão será substituido pela principal
            If Not Agrupada = "" Then

                'Muda o status do txtinputdado e inserir nele o número principal
                txtInputDado.Text = Agrupada
                'Muda o status para cartão agrupada
                If Not Me.FiguraStatusNumero("Agrupada") Then NumeroClosedOuGroup = False : Exit Function
            End If

            'Verifica se o cartão está sendo utilizado por outro terminal.
            If Not UsarCLS.ValidaStatusNumero(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.TerminalNumero, UsarCLS.FrmVenda, True, False) Then NumeroClosedOuGroup = False : Exit Function

            FrmNullo()

            'Verifica se a mesa está fechada e notifica o usuário quando a mesa está fechada.
            MesaFechada = UsarCLS.ValidaNumeroFechado(ConexaoFuncoesDados, txtMesa.Text)
            ' MesaFechada is a form field that CarregaCompleto reads later, so this check must run
            ' before the load. EntraNaMesa keeps that order.
            If MesaFechada = True Then

                ' A closed number cannot be a transfer target. The method shows a warning and
                ' returns False.
                If Transferencia = True Then
                    MsgBox("Transferência inválida !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                Else

                    'Caso o usuario queira re-abrir a mesa, liberando assim para exclusões e inserções.
                    If MesaFechada = True Then

                        ' A closed number that is not being transferred has its status switched to
                        ' closed. This lets a reopen continue.
                        If Me.FiguraStatusNumero("Fechada") = False Then NumeroClosedOuGroup = False : Exit Function

                    End If
                End If
            Else
                ' A reopen request on a number that is not closed is refused with a warning.
                If Reabertura = True Then
                    MsgBox(UsarCLS.FrmVenda & " não está fechado !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, UsarCLS.paf_nome)
                    Exit Function
                End If
            End If

            'Procura se existem cartões agrupados a esse
            If Not FuncoesDados.PropertyNumeroLista(ListaAgrupadas, txtMesa.Text, FuncoesDados.GroupSimple()) Then NumeroClosedOuGroup = False : Exit Function

            ' Customer code and store are copied from FuncoesDados after the grouped-list lookup,
            ' so later sale steps can reuse them.
            ArmazenaCodigoCliente = FuncoesDados.ModuloClienteCodigo
            ArmazenaLojaCliente = FuncoesDados.ModuloClienteLoja
            NumeroClosedOuGroup = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills lstProduto and the total fields, then either blocks a closed number or sets the next
    ''' input mode. Recebimento lets a closed number load, for example to receive payment.
    ''' Fechamento skips the input-mode switch.
    ''' </summary>
    Private Function CarregaCompleto(ByVal Fechamento As Boolean, ByVal Recebimento As Boolean) As Boolean
        CarregaCompleto = False
        Try
            'Carrega os produtos do número
            If Not FuncoesDados.ProdutoCarregaNumero(lstProduto, txtMesa.Text, False, False) Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : Exit Function

            'Calcula o total da mesa de acordo com a taxa de serviço do estado.
            If Not FuncoesDados.PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, FuncoesDados.UsarCLS.FrmVenda, txtTaxaEntrega, "0") Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : Exit Function

            'Se a mesa estiver fechada mostro o aviso ao usuário.
            If Not Recebimento And MesaFechada = True Then
                ' The case-insensitive check on FrmVenda only chooses the wording of the warning.
                ' Both branches erase the form and return False.
                If UCase(UsarCLS.FrmVenda) = UCase("Mesa") Then
                    MsgBox("Mesa fechada !" & Chr(13) & "Use a função de reabertura se necessário !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Else
                    MsgBox("Cartão fechado !" & Chr(13) & "Use a função de reabertura se necessário !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                End If
                Exit Function
            End If


            If Fechamento = False Then

                ' Without the attendant requirement, input goes straight to product code.
                ' Otherwise the attendant prompt is shown with a masked entry.
                If UsarCLS.Config_Vendas_Pedir_Atendente = False Then
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                Else
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Atendente", 4, "*")
                    If Not UsarCLS.Config_Vendas_Nao_Carrega_Ultimo_Atendente Then
                        ' Preloads the table's last attendant unless configuration disables it.
                        ' The code is kept in ArmazenaAtendente only when the looked-up display
                        ' text is non-empty. Otherwise the input is cleared so no partial code
                        ' remains.
                        If UsarCLS.LocalizaAtendenteMesa(txtMesa.Text) Then
                            txtInputDado.Text = UsarCLS.Retorno1
                            Me.PBExibicao.Text = UsarCLS.Retorno2
                            If PBExibicao.Text <> "" Then
                                ArmazenaAtendente = txtInputDado.Text
                            Else
                                txtInputDado.Text = vbNullString
                            End If
                        End If
                    End If
                End If
            End If
            CarregaCompleto = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' RotinaErro is set first so the error message and log entry name this routine. The asterisk's
    ''' meaning depends on the current mode label.
    ''' </summary>
    Private Sub AnalisaAsterisco()
        UsarCLS.RotinaErro = "AnalisaAsterisco"
        Try
            Select Case PBOperacoes.Text
                Case "Cartão", "Mesa"
                    CartaoAgrupaFRM()
                Case "Código"
                    ' Code mode switches to quantity entry only when barcode sales or the
                    ' shortcut-without-quantity option is enabled. Otherwise the key does nothing.
                    If UsarCLS.Config_Vendas_Codigo_Barras Or UsarCLS.Config_Vendas_Atalho_Sem_Quantidade = True Then MudaStatusDigitacao(PBOperacoes, txtInputDado, "Quantidade Produtos", 6, "")
                Case "Quantidade"
                    ' The observation screen is opened with the stored subgroup, and its result is
                    ' saved for the product being entered.
                    TelaExpliquePadrao("Observações", ArmazenaSubgrupo, "")
                    ArmazenaObservacao = UsarCLS.arzExpliquePadrao
                Case "Nº Pessoas", "Fechar p/ Operador"
                    AplicaDesconto()
            End Select
            Exit Sub
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub AnalisaEsc()
        ' Quando usa a função Esc vai ver se é o status código está habilitado
        UsarCLS.RotinaErro = "AnalisaEsc"
        Try
            ' While a performance test runs, Esc stops Timer2, erases the form and reports the
            ' count before any mode handling.
            If Em_Teste = True Then
                Timer2.Enabled = False
                FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                Em_Teste = False
                ' The duration is the difference of two times of day as OADate fractions, turned
                ' back into a Date. For example, 10:00:00 to 10:02:30 gives 0.001736 of a day.
                ' Converted to text it shows only the time, 00:02:30.
                Dim DuracaoTeste As String = DateTime.FromOADate(TimeValue(Now).ToOADate - TimeValue(Tempo_Teste).ToOADate)
                MsgBox("Total de testes: " & Contador_Testes & " em " & DuracaoTeste, MsgBoxStyle.Information, "Miste Chef.net")
                Exit Sub
            End If
            Select Case PBOperacoes.Text
                Case "Função"
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, UsarCLS.FrmVenda, 14, "")
                    Exit Sub
                ' Number and code entry modes only clear the input box.
                Case "Cartão", "Mesa", "Código"
                    LimpaeFoco(Me.txtInputDado, True)
                    Exit Sub
                ' These modes sit in the middle of an operation on an open number, so Esc discards
                ' the whole form.
                Case "Atendente", "Fechar p/ Operador", "Nº Pessoas", "Transferir para", "Valor Repique", "Atendente Repique", "Troco Extra", "Sangria", "Entregar conta na Mesa", "Senha"
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Exit Sub
                Case "Tablita"
                    AnalisaF8()
                    Exit Sub
                ' Product-entry modes drop the pending product and return to code entry.
                Case "Quantidade", "Promotor", "Entregar na Mesa", "Quantidade Produtos"
                    CancelaProduto()
                    MudaStatusDigitacao(PBOperacoes, txtInputDado, "Código", 13, "")
                    Exit Sub
            End Select
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub AnalisaBarra()
        UsarCLS.RotinaErro = "AnalisaBarra"
        Try
            Select Case PBOperacoes.Text
                ' Number entry modes take no action on this key. Only code mode sells a fractional
                ' product.
                Case "Mesa", "Cartão"
                Case "Código"
                    VendeProdutoFracionado()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to AnalisaF8, and any exception here is discarded without a message.
    ''' </summary>
    Private Sub PbMenuCancela_Operacao_F8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancela_Operacao_F8.Click
        Try
            AnalisaF8()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the current operation. The F8 menu item is blocked and the input is disabled for the
    ''' whole routine. The outer Finally restores both on every exit, including the early Exit Sub
    ''' paths.
    ''' </summary>
    Private Sub AnalisaF8()
        UsarCLS.RotinaErro = "AnalisaF8"
        Try
            Try
                BloqueiaMenu(PbMenuCancela_Operacao_F8)
                txtInputDado.Enabled = False
                Select Case PBOperacoes.Text
                    Case "Cartão", "Mesa"
                        LimpaeFoco(Me.txtInputDado, True)
                        Exit Sub
                    Case Else
                        ' Confirmation is asked only once an order has started. Answering No
                        ' leaves everything unchanged.
                        If InicioPedido = True Then
                            Select Case MsgBox("Cancelar operação atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome)
                                Case MsgBoxResult.No
                                    Exit Sub
                            End Select
                        End If
                End Select

                'Essa parte do progarma devolve pra conta do atendente o k foi devolvido a tablita , para funcionar logico o atendente deve estar habilitado
                'para controle de tablita.
                If UsarCLS.Config_Vendas_Habilitar_Controle_Tablita = True And CDbl2(ArmazenaAtendente) <> 0 And ArmazenaDeleteProduto = False Then
                    ' The table number is passed through Val and CLng, so non-numeric text becomes
                    ' 0 in the query. A failed attendant update aborts the whole cancel.
                    If Not UsarCLS.ProcuraCampos1("Tablita", UsarCLS.ConexaoDados, "SELECT Tablita FROM Movimentação WHERE Mesa = " & CLng(Val(txtMesa.Text)) & " AND (Encerrado = 1 OR [Impresso Pendente] = 1) ORDER BY [Contador Inteiros]", False) Then
                        If Not UsarCLS.AtualizaTablitaAtendente(UsarCLS.ConexaoDados, ArmazenaAtendente, CDbl2(ArmazenaTablita) - 1, UsarCLS.ConfigLoja, False) Then
                            'Usar esse mesmo código em todos os pontos onde é dada baixa na tablita, na parte de cancelamento de vendas.
                            Exit Sub
                        End If
                    End If
                End If

                ' With a restaurant ECF outside special regime, the ECF memory for this number is
                ' cleared before products are cancelled. A failure there stops the cancel.
                If UsarCLS.UsandoECF Then
                    If UsarCLS.Config_Perifericos_ECF_Restaurante And Not UsarCLS.Config_Vendas_Regime_Especial Then
                        If Not FuncoesDados.LimpaMemoriaECFRestaurante(txtMesa.Text.Trim, "0", False, UsarCLS.Config_Perifericos_Imprimir_Conferencia_Produtos, UsarCLS.Config_Vendas_Regime_Especial) Then Exit Sub
                    End If
                End If

                ' Non-closed products are cancelled first, and the happy-hour discount is
                ' recalculated afterwards so it reflects what remains.
                If Not UsarCLS.ProdutoCanceloF8(txtMesa.Text, "0") Then MsgBox("Erro ao cancelar os produtos não encerrados !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : Exit Sub
                If UsarCLS.Config_Cartao_Happy_Hour Then
                    If Not UsarCLS.HappyCalculaDesconto(UsarCLS.ConexaoDados, txtMesa.Text, UsarCLS.ConfigLoja) Then MsgBox("Erro ao calcular o abatimento happy hour !", MsgBoxStyle.Critical, UsarCLS.paf_nome) : Exit Sub
                End If
                If UsarCLS.UsandoECF Then
                    If UsarCLS.Config_Perifericos_ECF_Restaurante And Not UsarCLS.Config_Vendas_Regime_Especial Then

                        If Not UsarCLS.VerificaConsumoEncerrado(UsarCLS.ConexaoDados, txtMesa.Text.Trim, False) Then Exit Sub
                        ' The fiscal coupon is cancelled only when the closed-consumption check
                        ' leaves Retorno1 at zero.
                        If UsarCLS.CDbl2(UsarCLS.Retorno1) = 0 Then
                            If Not UsarECF.CancelaCupomRestauranteECF(UsarCLS.Config_Perifericos_Modelo_ECF, txtMesa.Text.Trim, UsarCLS.ComPAF, UsarCLS.ConexaoDados, UsarCLS.ConexaoDadosLocal) Then Exit Sub
                        End If
                    End If
                End If
                'Caso seja Mesa ou Cartão limpa a operação e deleta seu conteúdo da tela.
                FrmErase(Me.txtMesa.Text, UsarCLS.TerminalNumero)
                Exit Sub
            Catch ex As Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try
        Finally
            ' Runs even after Exit Sub, so input and the F8 shortcut are always returned to the
            ' user.
            LimpaeFoco(txtInputDado, False)
            DesbloqueiaMenu(PbMenuCancela_Operacao_F8, Shortcut.F8)
        End Try

    End Sub
    ''' <summary>
    ''' Starts a password-protected performance test. The prompt repeats until the text is numeric,
    ''' and an empty answer erases the form and stops. The start number goes into Contador_Testes
    ''' and the input box, and Timer2 is armed with a one-second interval. AnalisaEsc later stops
    ''' the test and reports the count.
    ''' </summary>
    Private Sub IniciaTestePerformance()
        Dim Teste As String
        Dim ProdVenda As String
        Try
            If Not TelaPassword(False, "TESTE DE PERFORMANCE", "Inserir", True) Then Exit Sub
            Do
                Teste = InputBox("Iniciar com cartão nº...", "Teste de performance", "1", -1, -1)
                If Teste = "" Then
                    FrmErase(txtMesa.Text, UsarCLS.TerminalNumero)
                    Exit Sub
                End If
            Loop Until IsNumeric(Teste)
            ' Because Option Strict is off, the MsgBox result is stored as text and compared back
            ' to vbNo through implicit conversion.
            ProdVenda = MsgBox("Lançar produtos também ? (Necessário cadastro de produtos 1,2,3,4 e 5)", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Teste de performance")
            If ProdVenda = vbNo Then
                Lancar_Produtos = False
            Else
                Lancar_Produtos = True
            End If

            Contador_Testes = Val(Teste)
            ' Contador_Restauracao is reset and Tempo_Teste records the start, so AnalisaEsc can
            ' measure the elapsed time.
            Contador_Restauracao = 0
            Em_Teste = True
            PBOperacoes.Text = "Cartão"
            txtInputDado.Text = Contador_Testes
            Tempo_Teste = Now
            Timer2.Interval = 1000
            Timer2.Enabled = True
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In function mode the minus key does nothing. With a number typed, it cancels a closed
    ''' account. With empty input, it switches to function mode.
    ''' </summary>
    Private Sub AnalisaMenos()
        UsarCLS.RotinaErro = "AnalisaMenos"
        Try
            Select Case PBOperacoes.Text
                Case "Função"
                    Exit Sub
                Case "Mesa", "Cartão"
                    If Trim(txtInputDado.Text) <> "" Then
                        CancelaContaFechada()
                    Else
                        MudaStatusDigitacao(PBOperacoes, txtInputDado, "Função", 3, "")
                    End If
                Case Else
                    ' Any other mode cancels a product from lstProduto and then recalculates
                    ' totals. A failed recalculation erases the form so stale totals are not left
                    ' on screen.
                    If Not FuncoesDados.ProdutoCancelaVenda(lstProduto, txtMesa.Text, True, False, False, False, True, UsarCLS.ConfigEstado, UsarCLS.FrmVenda, False, False, UsarCLS.Config_Cartao_Happy_Hour, False) Then Exit Sub
                    'Calculando o valores depois da deleção
                    If Not PropertyCalculaNumero(txtMesa.Text, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, UsarCLS.FrmVenda, txtTaxaEntrega, "0") Then FrmErase(txtMesa.Text, UsarCLS.TerminalNumero) : Exit Sub
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
