' Partial payment-form code for sales, turned into text and button actions. CupomRodapeECF builds
' the printed coupon footer from the shared UsarCLS settings, the customer fields and the payment
' text boxes. Other methods check the payment total against the subtotal, apply a loyalty discount
' and split the total per person. The touch handlers copy the keypad value (mirrored into
' lblRetornoTouch by Timer2) into a payment text box and record it in ListaDetalhesTouch. Card and
' TEF buttons set TipoTEF, TipoOperacaoTEF, MultiplyPgto and QuantosF2 before calling
' FinallyPagamento(True), so those fields must be set first.
#Region " Option "

Option Explicit On
Option Strict Off

#End Region

Imports System.Drawing
Imports System.Drawing.Color
Imports System.Windows.Forms

Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing.Printing
Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Campos "


#End Region

    ''' <summary>
    ''' Builds the footer as a series of optional blocks, each gated by a setting or a field. If no
    ''' block applies, the result stays Nothing. On any exception it shows the message and returns
    ''' whatever text was built so far.
    ''' </summary>
    Private Function CupomRodapeECF() As String
        Dim RetornoPgto As String = Nothing
        Try
            'PAF ECF
            If UsarCLS.ComPAF Then RetornoPgto += "MD-5:" & UsarCLS.paf_md5 & vbNewLine

            ' InStr is nonzero when the sale type contains "Balcão", so only the order number is
            ' printed. Other types print their name with "ã" replaced by "a" plus the account
            ' number, e.g. "Cartao:" & arzNumero & "/Pedido:...".
            If InStr(UsarCLS.FrmVenda, "Balcão") <> 0 Then
                RetornoPgto += "<e>Pedido:" & UsarCLS.CupomPgto & "</e>"
            Else
                RetornoPgto += "<e>" & Replace(UsarCLS.FrmVenda, "ã", "a") & ":" & arzNumero & "/Pedido:" & UsarCLS.CupomPgto & "</e>"
            End If

            ' Or evaluates all three counters, and the line is added when any of them is nonzero.
            ' It is printed only in state SC or when ComPAF is on.
            If (FuncoesDados.C_dblCampo(UsarCLS.NumeroConta_CER) <> 0 Or FuncoesDados.C_dblCampo(UsarCLS.NumeroConta_COO) <> "0" Or FuncoesDados.C_dblCampo(UsarCLS.NumeroConta_ECF) <> "0") AndAlso (UsarCLS.ConfigEstado = "SC" Or UsarCLS.ComPAF) Then RetornoPgto += vbNewLine & "ECF:" & UsarCLS.NumeroConta_ECF & " - Conf. de " & Replace(UsarCLS.FrmVenda, "ã", "a") & " - CER:" & UsarCLS.NumeroConta_CER & " - COO:" & UsarCLS.NumeroConta_COO

            ' Customer lines need a document number plus at least one non-blank name, address,
            ' city or state field.
            If CPFClienteECF <> "" Then
                If Trim(NomeClienteECF) <> "" Or Trim(EnderecoClienteECF) <> "" Or Trim(CidadeClienteECF) <> "" OrElse Trim(EstadoClienteECF) <> "" Then
                    ' A 14-character value is checked as a CPF (a formatted one such as
                    ' 123.456.789-09 has 14 characters), and any other length as a CNPJ. An
                    ' invalid number jumps to NaoTemCliente, skipping the customer lines.
                    If Len(Trim(CPFClienteECF)) = 14 Then
                        If Not UsarCLS.ValidaCPF(CPFClienteECF) Then
                            GoTo NaoTemCliente
                        End If
                    Else
                        If Not UsarCLS.ValidaCNPJ(CPFClienteECF) Then
                            GoTo NaoTemCliente
                        End If
                    End If

                    ' For the listed printer models nothing is appended here, and control falls
                    ' through into the NaoTemCliente block because only the Case Else branch jumps
                    ' past it.
                    Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                        Case "DARUMA 345", "DARUMA 600", "ZPM", "EPSON"

                        Case Else
                            ' The truncation lengths keep each line at 40 characters at most:
                            ' "Cliente:" 8+32, "Endereco:" 9+31, and "Cidade:" 7+30 plus "-" and 2
                            ' state letters.
                            If NomeClienteECF <> "" Then RetornoPgto += vbNewLine & "Cliente:" & Mid(NomeClienteECF, 1, 32)
                            If EnderecoClienteECF <> "" Then RetornoPgto += vbNewLine & "Endereco:" & Mid(EnderecoClienteECF, 1, 31)
                            If CidadeClienteECF <> "" Then RetornoPgto += vbNewLine & "Cidade:" & Mid(CidadeClienteECF, 1, 30)
                            If EstadoClienteECF <> "" Then RetornoPgto += "-" & Mid(EstadoClienteECF, 1, 2)
                            ' Skipping to FimCliente means a printed customer suppresses both the
                            ' on-account block and the promotional messages.
                            GoTo FimCliente
                    End Select

                End If
            End If


NaoTemCliente:

            ' The C_dblCampo result is used as a Boolean, so any nonzero on-account amount selects
            ' this branch. It prints the first ArrayFiado entry and the balance left after this
            ' sale, e.g. saldo 100 minus 30 on account prints 70.
            If FuncoesDados.C_dblCampo(txtAssinada.Text) Then
                RetornoPgto += vbNewLine & "Cliente:" & Mid(ArrayFiado(1).Cliente, 1, 32)
                RetornoPgto += vbNewLine & "Telefone:" & Mid(ArrayFiado(1).Telefone, 1, 30)
                RetornoPgto += vbNewLine & "Saldo:" & Mid(FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(ArrayFiado(1).Saldo) - FuncoesDados.C_dblCampo(txtAssinada.Text)), 1, 34)
            Else

                ' Each non-empty promotional message and the reseller phrase get their own line,
                ' passed through crtTextoFixo with 40 and 2.
                If UsarCLS.Config_Conta_Msg_Promocional1 <> "" Then RetornoPgto += vbNewLine & UsarCLS.crtTextoFixo(UsarCLS.Config_Conta_Msg_Promocional1, 40, 2)
                If UsarCLS.Config_Conta_Msg_Promocional2 <> "" Then RetornoPgto += vbNewLine & UsarCLS.crtTextoFixo(UsarCLS.Config_Conta_Msg_Promocional2, 40, 2)
                If UsarCLS.Config_Conta_Msg_Promocional3 <> "" Then RetornoPgto += vbNewLine & UsarCLS.crtTextoFixo(UsarCLS.Config_Conta_Msg_Promocional3, 40, 2)
                If UsarCLS.ConfigFraseRevenda <> "" Then RetornoPgto += vbNewLine & UsarCLS.crtTextoFixo(UsarCLS.ConfigFraseRevenda, 40, 2)

            End If

FimCliente:

            'Fidelidade
            If ComFDLE.clOkFidelidade Then
                ' Sums the points still unredeemed for this account, Pontos × (Quantidade − Abateu
                ' Ponto). The printed total is the stored balance plus this sale, e.g. 50 earned −
                ' 20 used + 5 = 35. Because + binds tighter than &, the sum is computed before it
                ' is appended.
                If UsarCLS.ProcuraCampoBD1("Pontos", UsarCLS.ConexaoDados, "SELECT SUM([Pontos] * ([Quantidade] - [Abateu Ponto])) As 'Pontos' FROM [Movimentação] WHERE [Mesa] = " & arzNumero, False) Then
                    Dim QuanPoint As String = UsarCLS.Retorno1
                    RetornoPgto += vbNewLine & "Seu(s) Ponto(s):" & (FuncoesDados.C_dblCampo(clFldPonto) - FuncoesDados.C_dblCampo(clFldUsado)) + FuncoesDados.C_dblCampo(QuanPoint)
                End If
            End If

            ' The serial/application line is added only when an earlier block produced text, so an
            ' empty footer stays empty.
            If RetornoPgto <> "" Then
                Select Case UsarCLS.Config_Perifericos_Modelo_ECF
                    Case "DARUMA 600", "BEMATECH MP2000", "ELGIN LOGGER", "SWEDA MFD", "EPSON"
                        RetornoPgto += vbNewLine & "Serie:" & UsarCLS.ConfigLicenca
                    Case Else
                        RetornoPgto += vbNewLine & "Aplicativo:SelleRio.net " & UsarCLS.ConfigVersao & "." & UsarCLS.ConfigRelease & " Serie:" & UsarCLS.ConfigLicenca
                End Select
            End If

            'tef
            If (ImprimirTEF) AndAlso UsarCLS.Config_Perifericos_TEF_Dedicado Then
                ' The TEF receipt file name is the configured folder, "R", the NSU, a dot, and the
                ' till number formatted by crtNumeroFixo to width 3.
                Dim caminhotef As String = UsarTEF.Config_Caminho_TEF & "R" & NSU & "." & UsarCLS.crtNumeroFixo(UsarCLS.CaixaNumero, 3, 0)
                If System.IO.File.Exists(caminhotef) Then
                    ' When that file exists, its full content replaces the whole footer instead of
                    ' being appended to it.
                    RetornoPgto = UsarCLS.Le_Arquivo_Texto_Completo(caminhotef)
                End If
            End If

        Catch Exec As Exception
            MsgBox(Exec.Message)
        End Try

        Return RetornoPgto

    End Function

    'Método para Validar o Valor Digitado
    Private Function ValidaCreditoSuperior() As Boolean
        ' Returns True when the seven payment fields plus the discount do not exceed the subtotal.
        ' Example: subtotal 100, discount 10, cash 95 gives 105 > 100, which is rejected.
        ' Rejection or an exception returns the default False.
        Try
            Dim Minhastring As String

            ' The Double sum is stored in a String and parsed again by C_dblCampo on the next
            ' line.
            Minhastring = FuncoesDados.C_dblCampo(txtDinheiro.Text) + FuncoesDados.C_dblCampo(txtCheque.Text) + FuncoesDados.C_dblCampo(txtCartao.Text) + FuncoesDados.C_dblCampo(txtTicket.Text) + FuncoesDados.C_dblCampo(txtContraVale.Text) + FuncoesDados.C_dblCampo(txtAssinada.Text) + FuncoesDados.C_dblCampo(txtCortesia.Text)

            If FuncoesDados.C_dblCampo(Minhastring) + FuncoesDados.C_dblCampo(txtDesconto.Text) > FuncoesDados.C_dblCampo(txtSubtotal.Text) Then
                MsgBox("Valor superior ao crédito !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            Else
                Return True
            End If

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Any exception from the loyalty flow is swallowed here, so the button never raises.
    ''' </summary>
    Private Sub PbMenuFidelidade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFidelidade.Click
        Try
            Click_Fidelidade()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Guards run in order: excluded sale types, card sales with gate registration, and loyalty
    ''' turned off. Then customer selection and the product update must succeed, or the method
    ''' returns False. A customer with no discount returns True, leaving the totals unchanged.
    ''' </summary>
    Private Function Click_Fidelidade() As Boolean
        Try

            If UsarCLS.FrmVenda = "Entrega" Or UsarCLS.FrmVenda = "Crédito" Then Return False

            If UsarCLS.FrmVenda = "Cartão" And UsarCLS.Config_Cartao_Cadastro_Portaria Then Return False

            If UsarCLS.Config_Controle_Fidelidade = False Then Return False

            If Not FuncoesDados.TelaSelecionaClientePagamento("Fidelidade", txtTotal.Text) Then
                Return False
            End If

            If Not UsarCLS.FidelidadeUpdateClienteProduto(UsarCLS.ConexaoDados, arzNumero, FuncoesDados.ModuloClienteCodigo, FuncoesDados.ModuloClienteLoja) Then
                Return False
            End If

            If FuncoesDados.C_dblCampo(UsarCLS.DescontoObtido) <= 0 Then Return True

            ' A manual discount already present wins, and the loyalty discount is not applied; the
            ' method returns False.
            If FuncoesDados.C_dblCampo(txtDesconto.Text) > 0 Then
                MsgBox("Este recebimento ja possui desconto, portanto nao sera aplicado o desconto fidelidade cadastrado na ficha do cliente !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                Exit Function
            End If

            If Not UsarCLS.AtualizaDesconto(UsarCLS.ConexaoDados, arzNumero, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, UsarCLS.ClienteDesconto, UsarCLS.lojaClienteDesconto, UsarCLS.DescontoObtido, UsarCLS.ValidadorDesconto) Then
                MsgBox("Erro ao atualizar os dados do desconto !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If

            txtDesconto.Text = FuncoesDados.FormataPreco(UsarCLS.DescontoObtido)
            ' Recomputes the total as subtotal + service − discount, e.g. 100 + 10 − 15 = 95.
            txtTotal.Text = FuncoesDados.FormataPreco(FuncoesDados.C_dblCampo(txtSubtotal.Text) + FuncoesDados.C_dblCampo(txtServico.Text) - FuncoesDados.C_dblCampo(txtDesconto.Text))

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Only shows the amount per person and changes no field. The default count comes from the
    ''' closed-account record for Mesa sales, from the configured default otherwise, or from
    ''' nPessoasCartao for Cartão sales. Any default of 1 or less becomes 2.
    ''' </summary>
    Private Function ValidaDividePeople() As Boolean
        Try
            Dim Pessoas As String
            Dim vlrpPessoas As String
            Dim ValorPorPessoas As String

            If UsarCLS.FrmVenda = "Mesa" Then
                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "Select [Nº Pessoas] From [Contas Fechadas] where Mesa =" & arzNumero, False, False, "Nº Pessoas") Then
                    If FuncoesDados.C_dblCampo(UsarCLS.Retorno1) <= 1 Then
                        vlrpPessoas = "2" '/Em caso de só terem feito 1 pessoa, forçamos deixar em 2
                    Else
                        vlrpPessoas = UsarCLS.Retorno1
                    End If
                Else
                    If FuncoesDados.C_dblCampo(UsarCLS.Config_Conta_Numero_Pessoas_Padrao) <= 1 Then
                        vlrpPessoas = "2" '/Em caso de só terem feito 1 pessoa, forçamos deixar em 2
                    Else
                        vlrpPessoas = UsarCLS.Config_Conta_Numero_Pessoas_Padrao
                    End If
                End If
            Else
                If UsarCLS.FrmVenda = "Cartão" Then
                    If FuncoesDados.C_dblCampo(nPessoasCartao) <= 1 Then
                        vlrpPessoas = "2" '/Em caso de só terem feito 1 pessoa, forçamos deixar em 2
                    Else
                        vlrpPessoas = nPessoasCartao
                    End If
                Else
                    vlrpPessoas = "2"
                End If
            End If

            ' The user may override the suggested count. A blank or non-numeric answer returns
            ' False.
            Pessoas = InputBox("Quantas Pessoas deseja dividir?", "SelleRio.net", vlrpPessoas).Trim

            If Pessoas = "" Then Exit Function
            If Not IsNumeric(Pessoas) Then MsgBox("Digite o numero de pessoas apenas com números, não permitido letras !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome) : Exit Function

            ' The total is divided by the count and rounded to 2 decimals, e.g. 100 / 3 shows
            ' 33.33.
            ValorPorPessoas = FormatNumber(FuncoesDados.C_dblCampo(txtTotal.Text) / FuncoesDados.C_dblCampo(Pessoas), 2)

            MsgBox("Total por pessoa: " & ValorPorPessoas & " !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            Return True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' The timer is disabled while the tick runs, so the modal confirmation cannot trigger a
    ''' re-entrant tick. Finally re-enables it even after an error.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            ' The clear-all request asks for confirmation only when the details list has entries.
            ' The tag is reset either way, so the request is handled once.
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                If ListaDetalhesTouch.Items.Count > 0 Then
                    If FuncoesDados.MontaMsgBox("Limpar tudo ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                        LimpaTxtTela()
                    End If
                End If
                ControleTeclado1.Tag = ""
            End If
            ' Mirrors the keypad's current value into the label that the payment buttons read.
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor
        Catch Exec As Exception

        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub PbDinheiroTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbDinheiroTouch.Click
        Try
            BtDinheiroTouch()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when nothing was typed and no payment is listed, after filling the label
    ''' with the full total. This is the one-touch "pay everything" case; every other case returns
    ''' the default False.
    ''' </summary>
    Private Function AnalisaRetorno() As Boolean
        Try
            '/Se não digitou nada e a lista esta vazia, então joga o valor total no campo e finalizamos
            If lblRetornoTouch.Text = "" And ListaDetalhesTouch.Items.Count = 0 Then lblRetornoTouch.Text = txtTotal.Text : Return True

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Moves the typed value into the cash field and the details list. A one-touch full payment may
    ''' finish the sale immediately through AnalisaFinaliza.
    ''' </summary>
    Private Function BtDinheiroTouch() As Boolean
        Try
            Dim JaEraDinheiro As Boolean = Nothing

            If AnalisaRetorno() Then JaEraDinheiro = True

            If lblRetornoTouch.Text = "" Then
                FuncoesDados.MontaMsgBox("Digite o valor e depois escolha a forma de pagamento!", 2, UsarCLS.paf_nome)
                Exit Function
            ElseIf FuncoesDados.C_dblCampo(lblRetornoTouch.Text) = 0 And FuncoesDados.C_dblCampo(txtTotal.Text) > 0 Then
                FuncoesDados.MontaMsgBox("Valor zero não é permitido!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            txtDinheiro.Text = ""
            txtDinheiro.Text = lblRetornoTouch.Text

            ' If either list step fails, the cash field is cleared so it does not hold an amount
            ' that is missing from the list.
            If Not LimpaListaDetalhesTouch("DINHEIRO", False, False) Then txtDinheiro.Text = "" : Exit Function
            If Not AddListaDetalhesTouch(ListaDetalhesTouch, "DINHEIRO", txtDinheiro.Text, "", "", "") Then txtDinheiro.Text = "" : Exit Function

            ControleTeclado1.Tag = 2

            If JaEraDinheiro Then AnalisaFinaliza()

            Return True
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Finishes the payment only when the difference label shows "Troco" and the asterisk-receive
    ''' setting is on.
    ''' </summary>
    Private Sub AnalisaFinaliza()
        Try
            If lblTrocoDiferenca.Text = "Troco" Then
                If UsarCLS.Config_Conta_Asterisco_Recebe Then
                    FinallyPagamento(True)
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PbChequeTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbChequeTouch.Click
        Try
            BtChequeTouch()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like the cash button, but zero is refused even when the total is zero. Enter_Cheque
    ''' must succeed before any row is added.
    ''' </summary>
    Private Function BtChequeTouch() As Boolean
        Try

            Dim JaEraCheque As Boolean = Nothing
            If AnalisaRetorno() Then JaEraCheque = True

            If lblRetornoTouch.Text = "" Then
                MsgBox("Digite o valor e depois escolha a forma de pagamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            ElseIf FuncoesDados.C_dblCampo(lblRetornoTouch.Text) = 0 Then
                MsgBox("Valor zero não é permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ChequeDeletaTxt()
            txtCheque.Text = lblRetornoTouch.Text

            If Not LimpaListaDetalhesTouch("CHEQUE", False, False) Then txtCheque.Text = Nothing : Exit Function
            If Not Enter_Cheque() Then txtCheque.Text = Nothing : Exit Function

            ' Adds one list row per cheque instalment from ChequeArray, indexes 1 to
            ' ChequeParcelaQTDE. A count of 0 adds none.
            For i As Integer = 1 To ChequeParcelaQTDE
                If Not AddListaDetalhesTouch(ListaDetalhesTouch, "CHEQUE", ChequeArray(i).ChequeValor, "", "", "") Then txtCheque.Text = "" : Exit Function
            Next

            ControleTeclado1.Tag = 2

            If JaEraCheque Then AnalisaFinaliza()

            Return True
        Catch
        End Try
    End Function

    Private Sub PbCartaoTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbCartaoTouch.Click
        Try
            ' Opens the card flow with FuncoesDados.Nullo as its argument.
            Click_Cartao_Touch(FuncoesDados.Nullo)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both branches need a nonzero card amount and EscolheuCartao, and they differ only in the
    ''' TipoTEF value, "Dedicado" or "GPDiscado". The four fields are set before
    ''' FinallyPagamento(True), which runs with them.
    ''' </summary>
    Private Sub PbTEFTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbTEFTouch.Click
        Try
            If UsarCLS.Config_Perifericos_TEF_Dedicado Then
                If FuncoesDados.C_dblCampo(txtCartao.Text) <> 0 And EscolheuCartao Then
                    TipoTEF = "Dedicado"
                    TipoOperacaoTEF = "CARTAO"

                    MultiplyPgto = True
                    QuantosF2 = 2
                    FinallyPagamento(True)

                Else
                    MsgBox("Digite o valor e depois escolha a forma de pagamento Cartão!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            Else
                If FuncoesDados.C_dblCampo(txtCartao.Text) <> 0 And EscolheuCartao Then
                    TipoTEF = "GPDiscado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    QuantosF2 = 2
                    FinallyPagamento(True)
                Else
                    MsgBox("Escolha cartão, preencha as informaçõe e depois escolha a opção TEF para finalizar !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same preconditions and field settings as the TEF button, with TipoTEF set to "Hipercard".
    ''' </summary>
    Private Sub PbHiperCardTouch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbHiperCardTouch.Click
        Try
            If FuncoesDados.C_dblCampo(txtCartao.Text) <> 0 And EscolheuCartao Then
                TipoTEF = "Hipercard"
                TipoOperacaoTEF = "CARTAO"
                MultiplyPgto = True
                QuantosF2 = 2
                FinallyPagamento(True)
            Else
                MsgBox("Escolha cartão, preencha as informaçõe e depois escolha a opção HC para finalizar !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
