' Part of the payment form that prints and confirms card (TEF) receipts stored for a sale, and
' checks the amounts typed into the payment boxes before the sale is closed. Every method here
' works on the form's own text boxes, turning each into a decimal with C_decCampo. The validators
' share one pattern: on a rule failure they show a message and return False, and most also call
' FrmDesbloqueia so the form can be used again. Exceptions are logged through GravaLogErro and
' also end in False. ValidaCamposAceitavel can blank txtSinal, so any code that reads txtSinal
' afterwards sees the cleared value.
Imports System.Collections.Generic
Imports System.Linq

Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors

Imports Controles
Imports FuncoesDados.BancoDados

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados.Util
Imports BellaTo.Venda
Imports Util

Imports RalreTix.Models

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Campos"

#End Region


#Region "Métodos Privados"

#Region "Teef"

    ''' <summary>
    ''' Reads the TEF rows saved for the sale and prints one non-fiscal receipt per row. It then
    ''' confirms the transactions and finally deletes the saved rows, in that order. If the query
    ''' returns no rows, nothing is printed, confirmed or deleted.
    ''' </summary>
    Private Sub ImprimirTefNaoFiscalPorDll(ByVal guidVendaGravar As String)
        Dim tabelaUtilizadaVendaTEF As DataTable
        Dim selVendaTefDll = "[PagamentoTefDll_Seleciona] {0} "
        ' The sale GUID is formatted into the stored-procedure call through Texto.banco before the
        ' query runs.
        tabelaUtilizadaVendaTEF = ComCLS.GetDataTable(Config.ConexaoDados, (String.Format(selVendaTefDll, Texto.banco(guidVendaGravar, 0, False))), True)

        If tabelaUtilizadaVendaTEF.Rows.Count > 0 Then
            Dim ValorTEF As Decimal = CDec(FormataPreco(CStr(tabelaUtilizadaVendaTEF.Compute("SUM(ValorPago)", ""))))

            Dim _cupons As List(Of String)
            Dim AdministradoraCartao As New List(Of String)
            _cupons = New List(Of String)

            Dim resultado As ResultadoTransacaoTEF

            For Each row As DataRow In tabelaUtilizadaVendaTEF.Rows
                resultado = New ResultadoTransacaoTEF

                ' FormaPagamento 1 is labelled "CRÉDITO" and any other value "DÉBITO". Each row's
                ' own ValorTotal and ValorPago become the account and operation amounts.
                resultado.Transacao = New TransacaoTEF With {
                .NumeroCupom = ComCLS.NumeroBNF,
                .ValorConta = C_decCampo(row.Item("ValorTotal").ToString()),
                .ValorOperacao = C_decCampo(row.Item("ValorPago").ToString()),
                .Operacao = IIf(ComCLS.C_intCampo(row.Item("FormaPagamento").ToString()) = 1, "CRÉDITO", "DÉBITO")
            }

                resultado.Comprovantes = New List(Of ComprovanteTEF)
                ' The customer copy is always added. Mensagem holds the same text split at CRLF
                ' into lines, while MensagemFormatada keeps it whole.
                resultado.Comprovantes.Add(New ComprovanteTEF With {
                .MensagemFormatada = ("Via Cliente:" & vbCrLf & row.Item("ComprovanteCliente").ToString()),
                .Mensagem = ("Via Cliente:" & vbCrLf & row.Item("ComprovanteCliente").ToString()).Split(New String() {vbCrLf}, StringSplitOptions.None),
                .TipoVia = TipoViaComprovanteTEF.ViaCliente
            })

                ' A second copy is added only when more than one via is configured and the row
                ' holds non-empty establishment text.
                If Config.ConfiguracaoTefDll.NumeroVias > 1 Then
                    If (Not String.IsNullOrEmpty(row.Item("ComprovanteEstabelecimento").ToString())) Then
                        resultado.Comprovantes.Add(New ComprovanteTEF With {
                        .MensagemFormatada = ("Via Estabelecimento:" & vbCrLf & row.Item("ComprovanteEstabelecimento").ToString()),
                        .Mensagem = ("Via Estabelecimento:" & vbCrLf & row.Item("ComprovanteEstabelecimento").ToString()).Split(New String() {vbCrLf}, StringSplitOptions.None),
                        .TipoVia = TipoViaComprovanteTEF.ViaCliente
                    })
                    End If
                End If

                ' Printing happens once per row, so a sale paid with two cards prints two
                ' receipts.
                ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", resultado, ComCLS.NumeroBNF, ComCLS.SerieBNF, 1, False)
            Next

            ' When the configured TEF name is "AUTTAR", one confirmation is sent per row with a
            ' two-digit counter ("01", "02", …). Any other TEF gets a single confirmation with an
            ' empty via.
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                Dim numeroVia As Integer = 1
                For Each row As DataRow In tabelaUtilizadaVendaTEF.Rows
                    ConfirmarTransacaoTefViaDll(True, numeroVia.ToString("00"), tabelaUtilizadaVendaTEF.Rows(0)("NumeroDocumento").ToString())
                    numeroVia += 1
                Next
            Else
                ConfirmarTransacaoTefViaDll(True, "", tabelaUtilizadaVendaTEF.Rows(0)("NumeroDocumento").ToString())
            End If

            ' The saved rows are removed only after printing and confirmation have run.
            Dim deleteTemp = "[PagamentoTefDll_Delete] {0} "
            DBUtil.QueryExecuteBD(Config.ConexaoDados, (String.Format(deleteTemp, Texto.banco(guidVendaGravar, 0, False))), Config.TemWEB, True, False)
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Returns how much was paid beyond the net bill. For example, subtotal 100, discount 10 and 95
    ''' paid gives 95 − 90 = 5.
    ''' </summary>
    Public Function GetTaxaCalculada() As Decimal
        Return CalculaTotalPago() - C_decCampo(C_decCampo(txtSubtotal.Text) - C_decCampo(txtDesconto.Text))
    End Function

    ''' <summary>
    ''' Passes when at least one of the eight payment boxes, signal included, is not empty. The
    ''' check compares text, so a box holding "0" counts as filled.
    ''' </summary>
    Private Function ValidaCamposPreenchido() As Boolean
        Dim retorno As Boolean = False
        Try
            If (txtDinheiro.Text = "" And txtCheque.Text = "" And txtCartao.Text = "" And txtTicket.Text = "" _
                    And txtContraVale.Text = "" And txtAssinada.Text = "" And txtCortesia.Text = "" And txtSinal.Text = "") Then

                MsgBox("Falta colocar o pagamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FrmDesbloqueia()
                ' Puts focus on the cash box so the operator can type a payment right away.
                txtDinheiro.Focus()

            Else
                retorno = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return retorno
    End Function

    ''' <summary>
    ''' Rejects a zero total when the cash box is empty. For example, total 0 with cash "" fails,
    ''' while total 0 with cash "0" passes.
    ''' </summary>
    Private Function CampoValorZerado() As Boolean
        Dim retorno As Boolean = False

        Try
            If (C_decCampo(txtTotal.Text) = 0) And (txtDinheiro.Text = "") Then
                MsgBox("Apenas a forma de pagamento dinheiro é aceita nesse recebimento !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                retorno = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' Adds up every payment box except signal, adds the discount, and compares the result with the
    ''' subtotal rather than the total. For example, subtotal 100, discount 10 and cash 90 give 100,
    ''' which is not below 100, so the check passes.
    ''' </summary>
    Private Function ValidaCamposSuficiente() As Boolean
        Dim retorno As Boolean = False
        Try
            Dim res = (C_decCampo(txtDinheiro.Text) + C_decCampo(txtCheque.Text) + _
                       C_decCampo(txtCartao.Text) + C_decCampo(txtTicket.Text) + _
                       C_decCampo(txtContraVale.Text) + _
                       C_decCampo(txtAssinada.Text) + C_decCampo(txtCortesia.Text))

            ' The signal counts toward the sum only when both scheduled delivery and its licence
            ' are enabled.
            If (Config.Config_Entrega_Habilitar_Entrega_Programada And FuncoesDados.Licenca_Entrega_Programada = True) Then
                res = (C_decCampo(res) + C_decCampo(txtSinal.Text))
            End If

            Dim txtValorRecebido = C_decCampo(C_decCampo(res) + C_decCampo(txtDesconto.Text))

            'Se o valor recebido é menor que o valor da conta
            If txtValorRecebido < C_decCampo(txtSubtotal.Text) Then
                MsgBox("Valor inferior ao subtotal !", MsgBoxStyle.Exclamation, Config.paf_nome)
                FrmDesbloqueia()
            Else
                retorno = True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

        Return retorno
    End Function

    ''' <summary>
    ''' The card box is not in the list below, so card-only payment passes. When the split check
    ''' reports True, any mix of payment methods is accepted.
    ''' </summary>
    Private Function ValidaDivisaoCupomComMaisUmaFormaPagamento() As Boolean

        Try
            If VerificaDivisaoCupomIniciada(True) = False Then
                ' With MultiplyPgto set, any positive amount in a non-card box is rejected.
                If MultiplyPgto And ((C_decCampo(txtCheque.Text) > 0) Or (C_decCampo(txtDinheiro.Text) > 0) Or (C_decCampo(txtTicket.Text) > 0) Or (C_decCampo(txtContraVale.Text) > 0) Or (C_decCampo(txtAssinada.Text) > 0) Or (C_decCampo(txtCortesia.Text) > 0) Or (C_decCampo(txtSinal.Text) > 0)) Then
                    MsgBox("Com divisão de cupom NÃO é permitida mais de uma forma de pagamento!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    FrmDesbloqueia()
                    Return False
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

    End Function

    ''' <summary>
    ''' Cheque, card, ticket, contra-vale and assinada are added up in that order. totalAlcancado
    ''' marks the first method whose running sum reaches the total. If a later method still adds a
    ''' nonzero amount, the check returns False. For example, with a total of 50, cheque 50 plus card
    ''' 10 is rejected, while cheque 30 plus card 30 is accepted. Cash never enters these sums.
    ''' </summary>
    Private Function ValidaCamposAceitavel() As Boolean
        Dim retorno As Boolean = False
        Try
            Dim totalAlcancado As Boolean = False
            ' This local is always zero and only seeds each running sum, so it never changes a
            ' comparison.
            Dim txtTroco = 0
            If (C_decCampo(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text))) >= C_decCampo(txtTotal.Text)) Then
                totalAlcancado = True 'Determina que a somatória da forma de pagamento é igual ou maior ao valor da conta.
            End If

            ' Each step has two tests. The running sum must reach the total, and the newly added
            ' box must have changed the sum, meaning it is nonzero. A step that passes both tests
            ' after an earlier one already reached the total fails the whole check.
            If ((C_decCampo(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text))) >= C_decCampo(txtTotal.Text)) And _
                (C_decCampo(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text))) <> C_decCampo(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text))))) Then
                If totalAlcancado = False Then
                    totalAlcancado = True
                Else
                    Return False
                End If
            End If

            If ((C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text))) >= C_decCampo(txtTotal.Text)) And _
                (C_decCampo(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text))) <> C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text))))) Then
                If totalAlcancado = False Then
                    totalAlcancado = True
                Else
                    Return False
                End If
            End If

            If ((C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text))) >= C_decCampo(txtTotal.Text)) And _
                (C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text))) <> C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text))))) Then
                If totalAlcancado = False Then
                    totalAlcancado = True
                Else
                    Return False
                End If
            End If

            If ((C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text)), C_decCampo(txtAssinada.Text))) >= C_decCampo(txtTotal.Text)) And _
            (C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text))) <> C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text)), C_decCampo(txtAssinada.Text))))) Then
                If totalAlcancado = False Then
                    totalAlcancado = True
                Else
                    Return False
                End If
            End If


            ' This is a side effect on the form. When scheduled delivery or its licence is off,
            ' the signal box is cleared, so later readers of txtSinal get zero.
            If (Config.Config_Entrega_Habilitar_Entrega_Programada = False Or FuncoesDados.Licenca_Entrega_Programada = False) Then
                'Coloca o txtSinal vazio, para passar somente quando esta configuração for ativada !
                txtSinal.Text = ""
            End If

            'Envia o txtSinal quando esta configuração for ativada!
            If ((C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text)), C_decCampo(txtAssinada.Text)), C_decCampo(txtCortesia.Text))) >= C_decCampo(txtTotal.Text)) And _
                (C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text)), C_decCampo(txtAssinada.Text)), C_decCampo(txtCortesia.Text)), C_decCampo(txtSinal.Text))) <> C_decCampo(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(Decimal.Add(C_decCampo(txtTroco), C_decCampo(txtCheque.Text)), C_decCampo(txtCartao.Text)), C_decCampo(txtTicket.Text)), C_decCampo(txtContraVale.Text)), C_decCampo(txtAssinada.Text)), C_decCampo(txtSinal.Text))))) Then
                If totalAlcancado = False Then
                    totalAlcancado = True
                Else
                    Return False
                End If
            End If

            ' Reaching this line means no box added money after the total was already reached.
            retorno = True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try

        Return retorno
    End Function

#End Region

End Class
