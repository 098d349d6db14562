' Handles the loyalty, bill-splitting and touch-keypad payment steps of the payment form. The
' loyalty step selects a client, updates loyalty data, optionally settles points and applies the
' client's discount to the totals. The splitter only shows the total divided per person. Each
' touch payment button validates the amount in StaticBarRetornoTouch, fills the matching text box,
' rebuilds its rows in ListaDetalhesTouch, sets ControleTeclado1.Tag to 2 and may call
' AnalisaFinaliza to close the sale. Timer2 polls the keypad for a "Limpa Tudo" request and
' mirrors its value into StaticBarRetornoTouch, which the payment buttons read.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports DevExpress.XtraBars

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Controle TefDll

    Private Function Click_Fidelidade() As Boolean
        ' res starts False and only the two success paths set it True; every early exit jumps to
        ' fim, so the caller gets whatever res holds at that point.
        Dim res As Boolean = False

        Try

            If ComCLS.FrmVenda = "Entrega" Or ComCLS.FrmVenda = "Crédito" Then
                res = False
                GoTo fim
            End If

            ' For "Cartão" sales the loyalty step is skipped when Config_Cartao_Cadastro_Portaria
            ' is on.
            If ComCLS.FrmVenda = "Cartão" And Config.Config_Cartao_Cadastro_Portaria Then
                res = False
                GoTo fim
            End If

            If Config.Config_Controle_Fidelidade = False Then
                res = False
                GoTo fim
            End If

            ' The client picker receives the current total; if it returns False, the step ends
            ' before any loyalty data is written.
            If TelaSelecionaClientePagamento("Fidelidade", txtTotal.Text) = False Then
                res = False
                GoTo fim
            End If

            ' Uses arzNumero with ModuloClienteCodigo and ModuloClienteLoja; a False result ends
            ' the step before points or discounts are offered.
            If ComCLS.FidelidadeUpdateClienteProduto(Config.ConexaoDados, arzNumero, ModuloClienteCodigo, ModuloClienteLoja) = False Then
                res = False
                GoTo fim
            End If

            ' Settling points is optional and its result is ignored; the discount logic below runs
            ' whether or not the user answers Yes.
            If MsgBox("Deseja liquidar pontos agora ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Click_Fidelidade_LIquida_Pontos()
            End If

            ' When ComCLS.DescontoNormal is zero or negative, there is no discount to apply, so
            ' the step ends as a success.
            If C_decCampo(ComCLS.DescontoNormal) <= 0 Then
                res = True
                GoTo fim
            End If

            'Existe desconto 
            If C_decCampo(txtDesconto.Text) > 0 Then
                ' A discount already on the bill takes precedence; res stays False here, although
                ' the client's loyalty data was already updated above.
                MsgBox("Este recebimento ja possui desconto, portanto nao sera aplicado o desconto fidelidade cadastrado na ficha do cliente !", MsgBoxStyle.Information, Config.paf_nome)
                GoTo fim
            End If

            'validador desconto fidelidade
            If ComCLS.AtualizaDesconto(Config.ConexaoDados, arzNumero, ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, ComCLS.ClienteDesconto, ComCLS.lojaClienteDesconto, ComCLS.DescontoNormal, ComCLS.ValidadorDesconto, ComCLS.DescontoCombo, ComCLS.DescontoTrocaFidelidade) = False Then
                ' Reached only when the discount fields could not be saved; the text boxes keep
                ' their previous values and res stays False.
                MsgBox("Erro ao atualizar os dados do desconto !", MsgBoxStyle.Critical, Config.paf_nome)
                GoTo fim
            End If

            'Atualiza desconto
            txtDesconto.Text = FormataPreco(ComCLS.DescontoNormal)
            ' The loyalty discount replaces the previous discount rather than adding to it. The
            ' total is then rebuilt as subtotal + service − discount, e.g. 100,00 + 10,00 − 15,00
            ' = 95,00.
            txtTotal.Text = FormataPreco(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text))
            res = True

        Catch ex As Exception
            ' The error is shown and logged, and res stays False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
fim:
        Return res
    End Function

    ''' <summary>
    ''' Needs a selected client. Without one it warns the user and calls Click_Fidelidade again,
    ''' which reopens the client picker, so these two functions can call each other.
    ''' </summary>
    Private Function Click_Fidelidade_LIquida_Pontos() As Boolean
        Try

            If SeVazio(ModuloClienteCodigo) = False Then
                'Libera Ponto
                If VerificaLiquidaPonto(Config.ConexaoDados, ModuloClienteCodigo, ModuloClienteLoja, False) = False Then
                    Exit Function
                End If
            Else
                MsgBox("Selecione o cliente primeiro !", MsgBoxStyle.Information, Config.paf_nome)
                Click_Fidelidade()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Parses with NumberStyles.Integer under the invariant culture, so only surrounding
    ''' whitespace, an optional sign and digits are accepted: " 12 " gives "12", while "12.5" or
    ''' "abc" throws FormatException. The result is concatenated into the SQL text below.
    ''' </summary>
    Private Function NumeroSql(ByVal valor As String) As String
        Return Decimal.Parse(valor.Trim, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Suggests a head count, asks the user to confirm or change it, and shows the total divided by
    ''' that count. It changes no form state and returns True only after showing the amount.
    ''' </summary>
    Private Function ValidaDividePeople() As Boolean
        Dim res As Boolean
        Dim pessoas As String
        Dim num As String
        res = False
        Try

            If ComCLS.FrmVenda = "Mesa" Then
                ' For table sales the stored [Nº Pessoas] for this arzNumero is read into
                ' ComCLS.Retorno1; a count of 1 or less falls back to 2.
                If ComCLS.CampoOptional(Config.ConexaoDados, "Select [Nº Pessoas] From [Contas Fechadas] where Mesa =" & NumeroSql(arzNumero), False, False, "Nº Pessoas", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") = True Then
                    If C_decCampo(ComCLS.Retorno1) > 1 Then
                        num = ComCLS.Retorno1
                    Else
                        num = "2"
                    End If
                Else
                    ' When the lookup returns False, the configured default count is used if it is
                    ' above 1; otherwise 2 is used.
                    If C_decCampo(Config.Config_Conta_Numero_Pessoas_Padrao) > 1 Then
                        num = Config.Config_Conta_Numero_Pessoas_Padrao
                    Else
                        num = "2"
                    End If
                End If
            ElseIf ComCLS.FrmVenda = "Cartão" Then
                ' Card sales use nPessoasCartao under the same rule: above 1 it is kept, otherwise
                ' 2 is used.
                If C_decCampo(nPessoasCartao) > 1 Then
                    num = nPessoasCartao
                Else
                    num = "2"
                End If
            Else
                num = "2"
            End If
            pessoas = InputBox("Quantas Pessoas deseja dividir?", "Pririro Misterchef", num).Trim
            ' An empty answer, which is also what Cancel returns, exits with res still False.
            If pessoas = "" Then
                Exit Function
            Else
                If IsNumeric(pessoas) = False Then
                    MsgBox("Digite o numero de pessoas apenas com números, não permitido letras !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
                Dim valorPorPessoa As String
                ' Example: a total of 150,00 split among 4 people gives 37,5, which FormatNumber
                ' shows with two decimals in the current culture.
                valorPorPessoa = FormatNumber(C_decCampo(txtTotal.Text) / C_decCampo(pessoas), 2)
                MsgBox("Total por pessoa: " & valorPorPessoa & " !", MsgBoxStyle.Information, Config.paf_nome)
            End If

            res = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return res
    End Function
#Region "Touch .Net"

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Try

            ' The timer is stopped while the tick is processed and restarted in Finally, so ticks
            ' cannot overlap and the loop resumes even after an error.
            Timer2.Enabled = False
            ' The keypad requests "clear all" through its Tag. The request is acted on only when
            ' payment rows exist, but the Tag is reset in either case.
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                If ListaDetalhesTouch.Items.Count > 0 Then

                    Dim qSql As String
                    Dim DsDivideCupom As DataSet = New DataSet

                    ' Rows of [Divide Cupom] for this table that have Encerrado = 1 and no NsuTef
                    ' (NULL counts as 0) block the clear, because split receipts were already
                    ' issued.
                    qSql = "SELECT * FROM [Divide Cupom] WHERE Mesa = " & NumeroSql(arzNumero) & " AND Encerrado = 1 AND ISNULL(NsuTef, 0)= 0 "

                    DsDivideCupom = ComCLS.RetornaDataSet(Config.ConexaoDados, qSql, False, True)

                    If DsDivideCupom.Tables(0).Rows.Count > 0 Then
                        MontaMsgBox("Não pode cancelar divisão de cupons apos ter emitido cupom!", 3, Config.paf_nome)
                    Else
                        If MontaMsgBox("Limpar tudo ?", 4, Config.paf_nome) = vbYes Then
                            LimpaTxtTela()
                        End If
                    End If


                End If
                ControleTeclado1.Tag = ""
            End If

            ' Every tick copies the keypad value into the caption that the payment handlers read
            ' as the typed amount.
            StaticBarRetornoTouch.Caption = ControleTeclado1.ExibeValor

        Catch exc As Exception
            ' The Tag is also cleared on error, so a failing clear request is not retried on every
            ' tick.
            ControleTeclado1.Tag = ""
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub btnDinheiroTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnDinheiroTouch.Click
        Try
            ' Exceptions are swallowed here without logging; BtDinheiroTouch logs its own errors.
            BtDinheiroTouch()
        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' When nothing was typed and no payment rows exist, the caption is pre-filled with the full
    ''' total, so a single tap pays the whole bill. It returns True only in that case, and the
    ''' callers use this to decide whether to close the sale automatically.
    ''' </summary>
    Private Function AnalisaRetorno() As Boolean
        Dim res As Boolean
        Dim obj As BarItem

        Try
            res = False
            obj = CType(StaticBarRetornoTouch, DevExpress.XtraBars.BarItem)

            If obj.Caption = "" And ListaDetalhesTouch.Items.Count = 0 Then
                obj.Caption = txtTotal.Text
                res = True
            End If

        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try

        Return res

    End Function
    Private Function BtDinheiroTouch() As Boolean

        Dim res As Boolean
        Dim Analisa_Retorno As Boolean = False

        Try
            res = False

            ' Records whether the amount was auto-filled; only then is AnalisaFinaliza called
            ' after a successful cash entry.
            If AnalisaRetorno() Then
                Analisa_Retorno = True
            End If

            If StaticBarRetornoTouch.Caption = "" Then
                MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, Config.paf_nome)
                GoTo fim
            End If

            ' A zero cash amount is accepted only when the bill total is also zero. The cheque and
            ' card handlers reject zero in every case.
            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 And C_decCampo(txtTotal.Text) > 0 Then
                MontaMsgBox("Valor zero não é permitido!", 2, Config.paf_nome)
                GoTo fim
            End If

            txtDinheiro.Text = ""
            txtDinheiro.Text = StaticBarRetornoTouch.Caption

            ' The DINHEIRO rows are cleared before the new one is added. If either step fails,
            ' txtDinheiro is emptied so the box does not show an amount that is missing from the
            ' list.
            If LimpaListaDetalhesTouch("DINHEIRO", False, False, False, True) = False Then
                txtDinheiro.Text = ""
                GoTo fim
            End If

            If AddListaDetalhesTouch(ListaDetalhesTouch, "DINHEIRO", txtDinheiro.Text, "", "", "", False, False) = False Then
                txtDinheiro.Text = ""
                GoTo fim
            End If

            ' Each handler in this file sets this same Tag value after it records a payment.
            ControleTeclado1.Tag = 2

            res = True

            If Analisa_Retorno = True Then
                AnalisaFinaliza()
            End If

        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try

fim:
        Return res
    End Function

    ''' <summary>
    ''' Closes the sale only when the label reads "Troco" and Config_Conta_Asterisco_Recebe is on.
    ''' The card button switches that setting off while it runs when Licenca_TEF is set.
    ''' </summary>
    Private Sub AnalisaFinaliza()
        Try
            If Me.lblTrocoDiferenca.Text = "Troco" Then
                If Config.Config_Conta_Asterisco_Recebe = True Then
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
                End If
            End If
        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try
    End Sub

    Private Sub btnChequeTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnChequeTouch.Click
        Try
            BtChequeTouch()
        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try
    End Sub
    Private Function BtChequeTouch() As Boolean
        'delimita o modulo de pagamento por cheque
        Dim res As Boolean
        Dim Analisa_Retorno As Boolean = False
        Try
            res = False

            If AnalisaRetorno() Then
                Analisa_Retorno = True
            End If

            If StaticBarRetornoTouch.Caption = "" Then
                MsgBox("Digite o valor e depois escolha a forma de pagamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            ' Earlier cheque data is reset before the new amount is placed in txtCheque and
            ' Enter_Cheque is run.
            ChequeDeletaTxt()

            txtCheque.Text = StaticBarRetornoTouch.Caption

            If LimpaListaDetalhesTouch("CHEQUE", False, False, False, True) = False Then
                txtCheque.Text = Nothing
                GoTo fim
            End If

            If Enter_Cheque() = False Then
                txtCheque.Text = Nothing
                GoTo fim
            End If

            Dim I As Integer
            ' Reads ChequeArray from index 1 up to ChequeParcelaQTDE and adds one CHEQUE row per
            ' instalment; for example, 3 instalments add three rows.
            For I = 1 To CInt(ChequeParcelaQTDE)
                If AddListaDetalhesTouch(ListaDetalhesTouch, "CHEQUE", ChequeArray(I).ChequeValor, "", "", "", False, False) = False Then
                    txtCheque.Text = ""
                    GoTo fim
                End If
            Next

            ControleTeclado1.Tag = 2
            res = True

            If Analisa_Retorno = True Then
                AnalisaFinaliza()
            End If


        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try
fim:
        Return res
    End Function

    Private Sub btnCartaoTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnCartaoTouch.Click
        ' The setting is saved here and restored in Finally on every path. With Licenca_TEF it is
        ' off during Click_Cartao_Touch, so AnalisaFinaliza cannot close the sale from this
        ' button.
        Dim finalizou_mesa As Boolean = Config.Config_Conta_Asterisco_Recebe
        Try

            If Licenca_TEF = True Then
                Config.Config_Conta_Asterisco_Recebe = False
            End If

            Click_Cartao_Touch(Nullo)
        Catch exc As Exception

        Finally

            Config.Config_Conta_Asterisco_Recebe = finalizou_mesa

        End Try
    End Sub

    Private Sub btnTefTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnTefTouch.Click
        Try
            ' "OUTROS" selects the dedicated or dial TEF path depending on configuration; any
            ' other name takes the DLL path.
            Select Case Config.ConfiguracaoTefDll.NomeTef.ToUpper
                Case "OUTROS"
                    If Config.Config_Perifericos_TEF_Dedicado = True Then
                        ' Both branches require a non-zero card value and EscolheuCartao; they
                        ' differ only in TipoTEF and in the message shown.
                        If C_decCampo(txtCartao.Text) <> 0 And EscolheuCartao = True Then
                            TipoTEF = "Dedicado"
                            TipoOperacaoTEF = "CARTAO"
                            MultiplyPgto = True
                            QuantosF2 = 2
                            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)
                        Else
                            MsgBox("Digite o valor e depois escolha a forma de pagamento Cartão!", MsgBoxStyle.Exclamation, Config.paf_nome)
                        End If
                    Else
                        If C_decCampo(txtCartao.Text) <> 0 And EscolheuCartao = True Then
                            TipoTEF = "GPDiscado"
                            TipoOperacaoTEF = "CARTAO"
                            MultiplyPgto = True
                            QuantosF2 = 2
                            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)
                        Else
                            MsgBox("Escolha cartão, preencha as informações e depois escolha a opção TEF para finalizar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        End If
                    End If
                Case Else 'dll
                    TipoTEF = "DLL"
                    TipoOperacaoTEF = ""
                    MultiplyPgto = False
                    QuantosF2 = 2
                    ' After FrmTroco, an outstanding "Diferença" with an empty keypad fills the
                    ' caption with the remainder. Example: total 80,00 with 50,00 paid puts 30,00
                    ' in the caption.
                    FrmTroco()
                    If C_decCampo(txtTrocoDiferenca.Text) > 0 And lblTrocoDiferenca.Text.ToUpper = "DIFERENÇA" Then
                        If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                            StaticBarRetornoTouch.Caption = FormataPreco(txtTrocoDiferenca.Text)
                        End If
                    End If

                    If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                        MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        Exit Sub
                    End If

                    ' Set to False while the card is processed; Finally restores it to True on
                    ' every exit, including the Exit Sub above.
                    gFlagRespondeEventos = False

                    ' The card amount sent on is the keypad value plus CalculaTotalCartao(), e.g.
                    ' 30,00 typed + 50,00 already on cards = 80,00.
                    txtCartao.Text = FormataPreco(C_decCampo(StaticBarRetornoTouch.Caption) + CalculaTotalCartao())

                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, True)

                    StaticBarRetornoTouch.Caption = ""
                    ' After processing, the caption is cleared and txtCartao goes back to the
                    ' CalculaTotalCartao() value.
                    txtCartao.Text = CalculaTotalCartao()
                    ControleTeclado1.Tag = 2

            End Select

        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        Finally
            gFlagRespondeEventos = True
        End Try
    End Sub

    Private Sub btnHiperCardTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnHiperCardTouch.Click
        Try

            ' Requires the same card preconditions as the "OUTROS" branches, but passes False as
            ' the last FinallyPagamento argument.
            If C_decCampo(txtCartao.Text) <> 0 And EscolheuCartao = True Then
                TipoTEF = "Hipercard"
                TipoOperacaoTEF = "CARTAO"
                MultiplyPgto = True
                QuantosF2 = 2
                FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            Else
                MsgBox("Escolha cartão, preencha as informaçõe e depois escolha a opção HC para finalizar !", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try
    End Sub


    ''' <summary>
    ''' The AnalisaRetorno result is not used here, and AnalisaFinaliza runs on every successful
    ''' path, not just when the amount was auto-filled.
    ''' </summary>
    Private Function Click_Cartao_Touch(ByVal BandeiraTEF As String) As Boolean
        Dim res As Boolean

        Try
            'Analisa retorno
            AnalisaRetorno()
            res = False

            If StaticBarRetornoTouch.Caption = "" Then
                MsgBox("Digite o valor e depois escolha a forma de pagamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            If C_decCampo(StaticBarRetornoTouch.Caption) = 0 Then
                MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                GoTo fim
            End If

            CartaoDeletaTxt(False, True)

            ' The card box receives the keypad amount plus totalTefDll.
            txtCartao.Text = FormataPreco(C_decCampo(StaticBarRetornoTouch.Caption) + totalTefDll)

            If LimpaListaDetalhesTouch("", True, False, False, True) = False Then
                txtCartao.Text = Nothing
                GoTo fim
            End If

            If Enter_Cartao() = False Then
                txtCartao.Text = Nothing
                GoTo fim
            End If

            'valida divisão de cartao de credito
            If Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito = True Then
                ' When splitting across several card receipts is enabled, more than one card with
                ' a positive value in txtTrocoDiferenca that is not labelled "Diferença" means
                ' overpayment. That case is refused and the form is cleared.
                If QtdCartoes > 1 Then
                    If C_decCampo(txtTrocoDiferenca.Text) > 0 And lblTrocoDiferenca.Text.ToUpper <> "DIFERENÇA" Then
                        MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        txtCartao.Text = Nothing
                        res = False
                        FrmClear()
                        txtTrocoDiferenca.Text = ""
                        GoTo fim
                    End If
                End If

            End If

            For Each Cartao As CartaoCredito In CartoesCredito
                ' Cards with TefPorDll set are left out of the list; every other card adds a row
                ' marked "X".
                If Cartao.TefPorDll = False Then
                    If AddListaDetalhesTouch(ListaDetalhesTouch, Cartao.CartaoNome, Cartao.CartaoValor, "X", "", "", False, False) = False Then
                        txtCartao.Text = Nothing
                        GoTo fim
                    End If
                End If
            Next

            ' The TEF mode fields are cleared after the cards are listed, leaving no TEF type or
            ' operation selected.
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False

            ControleTeclado1.Tag = 2
            res = True

            AnalisaFinaliza()

        Catch exc As Exception
            ComCLS.cErro.GravaLogErro(exc, Me, "", False)
        End Try
fim:
        Return res
    End Function

    Private Sub btnTicketTouch_Click(sender As System.Object, e As System.EventArgs) Handles btnTicketTouch.Click
        Try
            ' Exceptions from BtTicketTouch are swallowed without logging.
            BtTicketTouch()
        Catch exc As Exception

        End Try
    End Sub


#End Region
End Class
