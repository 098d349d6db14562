' Part of the payment form that builds the printed payment summary, prints the payment receipt,
' applies or clears discounts and decides how change is handled as a tip ("repique"). The text
' fields for each payment type (cash, cheque, card, ticket, contra-vale, signed, courtesy) are the
' shared state that every routine reads and several rewrite. The change and the service charge
' come from the same formula in both commission and printing. ValidaCampoRepique sets
' TrocoEmRepique and ValorCV, and both values then decide how CalculoComissao and
' imprimeComprovante treat change above the service charge.
Imports System.Data.SqlClient
Imports System.Threading
Imports SegurancaSelleRio.FuncoesSelleRio
Imports TalraRel.FuncoesDados
Imports ClassesSelleRioNet.ClassRegistry
Imports TalraRel.ClassDimanof
Imports TalraRel.ClassNFCE
Imports SelleRioNet.TecladoTouch


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Exibe Texto Pagamento para imprimir "
    ''' <summary>
    ''' Builds the "FORMAS DE PAGAMENTO" block that imprimeComprovante passes to
    ''' UsarCLS.imprimeComprovante. Each payment field that is not blank adds one line: the label
    ''' padded to 20 characters, then the formatted amount in a second 20-character column.
    ''' </summary>
    Private Function ExibeTextoPagamento() As String
        Dim strCupom1 As String

        ' Records the routine name so that errors reported by MontaMsgErro and MontaInsertErro
        ' name this function.
        UsarCLS.RotinaErro = "ExibeTextoPagamento"
        Try
            ' Any failure while loading the print font is ignored, so the summary is still built
            ' with whatever font settings are already loaded.
            Try ' IDEM DA TRY ANTERIOR PORQUE SE NAO ESTA DANDO ERRO CRITICO LOGO NO PRIMEIRO REGISTRO DO ARQUIVO CONFIG.TXT NO FORMCREATE
                UsarCLS.CarregaFonteImpressao(UsarCLS.ConexaoDados, "CAIXA", UsarCLS.arqConfig, UsarCLS.TerminalNumero)
            Catch erro As Exception
                ' nao faz nada
            End Try
            If strCupom1 <> "" Then
                strCupom1 = UsarCLS.Normal & "FORMAS DE PAGAMENTO" & UsarCLS.PulaLinhaImpressao
            Else
                strCupom1 = UsarCLS.Normal & "FORMAS DE PAGAMENTO" & UsarCLS.PulaLinhaImpressao
            End If

            If txtDinheiro.Text <> "" Then
                ' In prepaid-card mode on a "Cartão" sale, the cash amount is printed under the
                ' label PRE-PAGO.
                If (UsarCLS.Config_Cartao_Pre_Pago And UsarCLS.FrmVenda = "Cartão") Then
                    ' The printed cash amount comes from OriginalDinheiro, which may differ from
                    ' txtDinheiro after change is taken off.
                    strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("PRE-PAGO", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(OriginalDinheiro), 20, 3) & UsarCLS.PulaLinhaImpressao
                Else
                    strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("DINHEIRO", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(OriginalDinheiro), 20, 3) & UsarCLS.PulaLinhaImpressao

                End If
            End If

            If txtCheque.Text <> "" Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("CHEQUE", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtCheque.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            If txtCartao.Text <> "" Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("CARTAO", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtCartao.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            If txtTicket.Text <> "" Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("TICKET", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtTicket.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            If txtContraVale.Text <> "" Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("CONTRA-VALE", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtContraVale.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            If txtAssinada.Text <> "" Then
                ' In prepaid-card mode on a "Cartão" sale, the signed amount is also printed as
                ' PRE-PAGO.
                If (UsarCLS.Config_Cartao_Pre_Pago And UsarCLS.FrmVenda = "Cartão") Then
                    strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("PRE-PAGO", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtAssinada.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
                Else
                    strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("ASSINADA", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtAssinada.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
                End If
            End If

            If txtCortesia.Text <> "" Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("CORTESIA", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(txtCortesia.Text), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            ' Change is the amount the cash field was reduced by. For example, OriginalDinheiro 50
            ' and txtDinheiro 42 give a TROCO line of 8.
            Dim Troco As String = C_dblCampo(OriginalDinheiro) - C_dblCampo(txtDinheiro.Text)
            If C_dblCampo(Troco) > 0 Then
                strCupom1 = strCupom1 & UsarCLS.Normal & UsarCLS.Formata_Texto_Fixo("TROCO", 20, 1) & UsarCLS.Formata_Texto_Fixo(FormataPreco(Troco), 20, 3) & UsarCLS.PulaLinhaImpressao
            End If

            strCupom1 = strCupom1 & UsarCLS.Normal & "========================================" & UsarCLS.PulaLinhaImpressao
        Catch erro As Exception
            ' On error the message is shown and logged, and the function returns whatever text was
            ' built up to that point.
            UsarCLS.MontaMsgErro(erro.Message, True)
            UsarCLS.MontaInsertErro(erro.Message)
        End Try
        Return strCupom1
    End Function
#End Region

#Region "Imprime o Comprovante do Cupom"
    ''' <summary>
    ''' Prints the payment receipt and returns True when the main print succeeds. A later failure on
    ''' the fiscal printer (ECF) only shows a warning and does not change the result.
    ''' </summary>
    Public Function imprimeComprovante() As Boolean
        Dim blnRetorno As Boolean = False
        Try
            ' Change is total paid minus (subtotal minus discount). The service charge is left
            ' out, so any amount paid for service counts as change here.
            Dim Troco As Decimal = (CalculaTotalPago() - C_dblCampo(C_dblCampo(txtSubtotal.Text) - C_dblCampo(txtDesconto.Text)))
            ' Change is capped at the service charge unless the operator chose to give the excess
            ' as a tip. For example, paid 120, subtotal 100, service 10 gives change 20, which is
            ' printed as 10 unless TrocoEmRepique is set.
            If CDbl(Troco) <= C_dblCampo(txtServico.Text) Then
                Troco = Troco
            Else
                If TrocoEmRepique = True Then
                    Troco = Troco
                Else
                    Troco = C_dblCampo(txtServico.Text)
                End If
            End If
            If UsarCLS.imprimeComprovante(UsarCLS.FrmVenda, Me.ExibeTextoPagamento, CalculaTotalPago, txtSubtotal.Text, txtTotal.Text, arzValorMaior, txtServico.Text, FormataPreco(Troco), arzNumero, UsarCLS.ConfigUsuarioNome, UsarCLS.CupomPgto, UsarCLS.arqConfig, ValorComplementoConsumo, UsarCLS.ConexaoDados, UsarCLS.TerminalNumero, txtDesconto.Text, UsarCLS.CaixaNumero, UsarCLS.Config_Perifericos_Modelo_ECF) Then
                blnRetorno = True
            Else
                blnRetorno = False
                ' If the main print fails, the routine skips the ECF report and returns False.
                GoTo SaiDaRotina
            End If

            ' A management report is sent to the ECF only when an ECF is in use, there is ECF text
            ' to print and ECF_OK is set.
            If UsarCLS.UsandoECF And UsarCLS.TextoCaixaECF <> "" Then
                If ECF_OK Then
                    If Not UsarECF.ImprimeRelatorioGerencialECF(UsarCLS.Config_Perifericos_Modelo_ECF, UsarCLS.TextoCaixaECF, "COMP. DE PAGTO", UsarCLS.ConfigEstado, UsarCLS.ComPAF, UsarCLS.Config_Perifericos_Serie_ECF, UsarCLS.ConexaoDadosLocal, UsarCLS.Config_Data_Movimento_ECF, UsarCLS.CaixaNumero, UsarCLS.ConfigLoja, UsarCLS.Config_Perifericos_Numero_ECF, True) Then
                        MsgBox("Erro ao imprimir o comprovante de pagamento no ECF !", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "ECF")
                    End If
                End If
            End If
        Catch erro As Exception
            MsgBox(erro.Message)
        End Try
SaiDaRotina:
        Return blnRetorno
    End Function
#End Region

#Region "Garantir que a gaveta abra e nao sera impresso"
    Private Sub PbMenuGaveta_SemImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGaveta_SemImprimir.Click
        Try
            ' Printing is turned off before the drawer handler runs, so the drawer opens without a
            ' receipt being printed.
            arzImprime = False
            PbMenuGaveta_Click(PbMenuGaveta, New EventArgs)
        Catch erro As Exception
            ' nada
        End Try
    End Sub
#End Region

#Region " Funçao para contar formas de pagamento"
    ''' <summary>
    ''' Counts the payment fields with a positive amount, so blank, zero or negative fields are not
    ''' counted. If an error occurs, the count reached so far is returned.
    ''' </summary>
    Public Function ContaFormasPagto() As Integer
        Dim intCont As Integer
        Try
            intCont = 0
            'Dinheiro
            If C_dblCampo(txtDinheiro.Text) > 0 Then intCont += 1
            'Cheque
            If C_dblCampo(txtCheque.Text) > 0 Then intCont += 1
            'Cartao
            If C_dblCampo(txtCartao.Text) > 0 Then intCont += 1
            'Ticket
            If C_dblCampo(txtTicket.Text) > 0 Then intCont += 1
            'Contra-vale
            If C_dblCampo(txtContraVale.Text) > 0 Then intCont += 1
            'Assinada
            If C_dblCampo(txtAssinada.Text) > 0 Then intCont += 1
            'Cortesia
            If C_dblCampo(txtCortesia.Text) > 0 Then intCont += 1
        Catch erro As Exception
            ' nada
        End Try
        Return intCont
    End Function
#End Region

#Region "Desconto pelo menu"
    Private Sub PbMenuDesconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDesconto.Click
        Try
            Click_Desconto()
        Catch erro As Exception
            'nada
        End Try
    End Sub
#End Region

#Region " Desconto"
    Private Sub Click_Desconto()
        Try
            ' Discounts cannot be applied while EstouNoF2 is set.
            If EstouNoF2 = True Then
                Exit Sub
            End If
            AplicaDescontoPagamento()
        Catch erro As Exception
            'nada
        End Try
    End Sub

    ''' <summary>
    ''' Replaces any existing discount with a new one. It first clears the old discount, then asks
    ''' for the new one, validates it and saves it. If the dialog or the validation is cancelled,
    ''' the previous discount and total are put back.
    ''' </summary>
    Private Function AplicaDescontoPagamento() As Boolean
        AplicaDescontoPagamento = False
        Try

            Dim DescontoAnterior As String = txtDesconto.Text
            Dim TotalAnterior As String = txtTotal.Text
            ' The old discount is cleared first, so the discount screen is offered the total
            ' without any discount.
            If Not CancelaDesconto() Then
                AplicaDescontoPagamento = False
                Exit Function
            End If

            If UsarCLS.UsandoTouch Then
                FrmTroco()
            End If

            If Not TelaEscolheDesconto(txtTotal.Text, False) Then
                txtDesconto.Text = DescontoAnterior
                txtTotal.Text = TotalAnterior
                Return False
            End If

            If Not ValidaTipoDesconto(arzNumero, txtTotal.Text) Then
                txtDesconto.Text = DescontoAnterior
                txtTotal.Text = TotalAnterior
                Return False
            End If

            ' If the new discount is zero or less, the function returns False and the old discount
            ' stays cleared.
            If C_dblCampo(UsarCLS.DescontoObtido) <= 0 Then
                Exit Function
            End If

            ' The discount is saved with its operator, reason, customer and validator before the
            ' screen is updated. If saving fails, the function returns False and the screen is not
            ' updated.
            If Not UsarCLS.AtualizaDesconto(UsarCLS.ConexaoDados, arzNumero, UsarCLS.OperadorDesconto, UsarCLS.ExpliqueDesconto, UsarCLS.ClienteDesconto, UsarCLS.lojaClienteDesconto, UsarCLS.DescontoObtido, UsarCLS.ValidadorDesconto) Then
                Exit Function
            End If

            txtDesconto.Text = FormataPreco(UsarCLS.DescontoObtido)

            ' The total is subtotal plus service minus discount. For example, 100 + 10 - 15 = 95.
            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))

            FrmTroco()

            Return True
        Catch errors As Exception
            MsgBox(errors.Message)
        Finally
            ' On touch terminals the change display is refreshed again, whichever way the function
            ' ends.
            If UsarCLS.UsandoTouch Then
                FrmTroco()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Sets the discount to zero and recalculates the total. It returns True when no discount was
    ''' set or the reset worked, and False only if an error occurs.
    ''' </summary>
    Private Function CancelaDesconto() As Boolean
        CancelaDesconto = False
        Try
            If C_dblCampo(txtDesconto.Text) <= 0 Then
                Return True
            End If

            txtDesconto.Text = FormataPreco(0)
            txtTotal.Text = FormataPreco(C_dblCampo(txtSubtotal.Text) + C_dblCampo(txtServico.Text) - C_dblCampo(txtDesconto.Text))

            If UsarCLS.UsandoTouch Then FrmTroco()

            Return True
        Catch errors As Exception
            MsgBox(errors.Message)
        End Try
    End Function
#End Region

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The timer turns itself off first, so one start of the timer completes the payment
            ' only once.
            Timer1.Enabled = False

            ' The whole total is treated as paid in cash. DoEvents lets the screen show the new
            ' value before the payment is completed.
            txtDinheiro.Text = txtTotal.Text
            System.Windows.Forms.Application.DoEvents()

            FinallyPagamento(True)
        Catch erro As Exception
            ' nada
        End Try
    End Sub

    Private Sub txtTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTotal.Click
        Try
        Catch erro As Exception
            ' nada
        End Try
    End Sub

    Private Sub Click_Calculadora()
        Try
            ' Shows the calculator as a modal dialog, so the payment form waits until it is
            ' closed.
            Dim frmCalculadora As New TalraRel.Frm_Calculadora
            frmCalculadora.ShowDialog()
        Catch errors As Exception
            MsgBox(errors.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Decides what to do with change in cash: give it to the delivery driver or attendant as a
    ''' tip, or take it off the cash amount. Returns False only if the operator cancels or an error
    ''' occurs.
    ''' </summary>
    Private Function ValidaCampoRepique() As Boolean
        ValidaCampoRepique = False
        Try
            ' ValorCV is reset on every call, so it keeps a value only when ticket or contra-vale
            ' payments leave change.
            ValorCV = 0

            ' These checks apply only when the difference field is labelled "Troco" and shows an
            ' amount above zero.
            If lblTrocoDiferenca.Text = "Troco" And C_dblCampo(txtTrocoDiferenca.Text) > 0 Then
                If C_dblCampo(txtTicket.Text) > 0 Or C_dblCampo(txtContraVale.Text) > 0 Then
                    ' ValorCV is total paid minus total. For example, total 80 paid with ticket 50
                    ' and contra-vale 40 gives ValorCV 10.
                    ValorCV = C_dblCampo(txtTicket.Text) + C_dblCampo(txtContraVale.Text) - C_dblCampo(txtTotal.Text) + C_dblCampo(txtDinheiro.Text) + C_dblCampo(txtCheque.Text) + C_dblCampo(txtCartao.Text) + C_dblCampo(txtAssinada.Text) + C_dblCampo(txtCortesia.Text)
                End If

                ' When the contra-vale setting is on and ticket or contra-vale payments leave
                ' change, the operator is not asked about a tip.
                If UsarCLS.Config_Conta_Contra_Vale_Obrigatorio = True And C_dblCampo(ValorCV) > 0 Then
                    Return True
                Else
                    If UsarCLS.FrmVenda = "Entrega" Then
                        ' For delivery orders where the answer is already stored in
                        ' UsarCLS.EntregaREPIQUE, that answer is used without asking.
                        If UsarCLS.EntregaPERGUNTO = True Then
                            TrocoEmRepique = UsarCLS.EntregaREPIQUE

                            If C_dblCampo(txtDinheiro.Text) <> 0 Then
                                If TrocoEmRepique = False Then
                                    ' Without a tip, the change is taken off the cash amount. For
                                    ' example, cash 100 with change 20 becomes 80.
                                    txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                                End If
                            End If
                        Else
                            Dim strResp As String = MsgBox("Jogar repique de " & FormataPreco(txtTrocoDiferenca.Text) & " para o entregador ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton3 + MsgBoxStyle.Question, UsarCLS.paf_nome)
                            ' Cancel stops the payment validation and returns False.
                            If strResp = MsgBoxResult.Cancel Then
                                ValidaCampoRepique = False
                                Exit Function
                            Else
                                If strResp = vbYes Then
                                    TrocoEmRepique = True
                                Else
                                    TrocoEmRepique = False
                                    If C_dblCampo(txtDinheiro.Text) <> 0 Then
                                        txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                                    End If
                                End If
                            End If

                        End If
                    ElseIf (UsarCLS.FrmVenda = "Mesa" Or UsarCLS.FrmVenda = "Cartão") And (UsarCLS.Config_Vendas_Cobrar_Servico Or UsarCLS.Config_Vendas_Pedir_Atendente) Then
                        Dim strResp As String = MsgBox("Jogar repique de " & FormataPreco(txtTrocoDiferenca.Text) & " para o atendente ?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.DefaultButton3 + MsgBoxStyle.Question, UsarCLS.paf_nome)
                        If strResp = MsgBoxResult.Cancel Then
                            ValidaCampoRepique = False
                            Exit Function
                        Else
                            If strResp = vbYes Then
                                TrocoEmRepique = True
                            Else
                                TrocoEmRepique = False
                                If C_dblCampo(txtDinheiro.Text) <> 0 Then
                                    txtDinheiro.Text = FormataPreco(C_dblCampo(txtDinheiro.Text) - C_dblCampo(txtTrocoDiferenca.Text))
                                End If
                            End If
                        End If
                    Else
                        ' Other sale types, and Mesa or Cartão sales that neither charge service
                        ' nor ask for an attendant, have no tip question.
                        Return True
                    End If
                End If
            End If
            Return True
        Catch errors As Exception
            MsgBox(errors.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a ticket or contra-vale amount above zero has been entered.
    ''' </summary>
    Private Function ValidaTicketCVale() As Boolean
        ValidaTicketCVale = False
        Try
            If C_dblCampo(txtTicket.Text) > 0 Or C_dblCampo(txtContraVale.Text) > 0 Then
                Return True
            End If
            ValidaTicketCVale = False
        Catch errors As Exception
            MsgBox(errors.Message)
        End Try
    End Function

    ''' <summary>
    ''' Posts the commission through ComissaoProcuraDivisao: change up to the service charge counts
    ''' as service, and any excess given as a tip is posted separately with the flag set to True.
    ''' Balcão sales skip posting commission.
    ''' </summary>
    Private Function CalculoComissao() As Boolean
        CalculoComissao = False
        Try
            Dim Troco As Decimal = (CalculaTotalPago() - C_dblCampo(C_dblCampo(txtSubtotal.Text) - C_dblCampo(txtDesconto.Text)))
            If InStr(UsarCLS.FrmVenda, "Balcão") = 0 Then
                ' For example, paid 130, subtotal 100, service 10 gives change 30. Commission is
                ' posted on 10, and if the excess is a tip, on 20 as well.
                If CDbl(Troco) <= C_dblCampo(txtServico.Text) Then
                    If ComissaoProcuraDivisao(Me.arzNumero, Troco, False) Then
                        ' Returning early here leaves arzValorMaior unchanged.
                        Return True
                    Else
                        CalculoComissao = False
                        Exit Function
                    End If
                Else
                    If ComissaoProcuraDivisao(Me.arzNumero, C_dblCampo(txtServico.Text), False) Then
                        If TrocoEmRepique = True Then
                            If ComissaoProcuraDivisao(Me.arzNumero, CDbl(Troco) - C_dblCampo(txtServico.Text), True) Then
                                Return True
                            Else
                                CalculoComissao = False
                                Exit Function
                            End If
                        End If
                    Else
                        CalculoComissao = False
                        Exit Function
                    End If
                End If
            End If
            ' For Balcão sales, and when change above the service charge is not a tip,
            ' arzValorMaior is set to the change minus the service charge, but only if ValorCV is
            ' not positive.
            If C_dblCampo(ValorCV) <= 0 Then arzValorMaior = CDbl(Troco) - C_dblCampo(txtServico.Text)
            CalculoComissao = True
        Catch errors As Exception
            MsgBox(errors.Message)
        End Try
    End Function

#Region "eCPF Desconto validar"
    Private Sub PbMenuCPF_CNPJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCPF_CNPJ.Click
        Try
            Click_CPF_CNPJ()
        Catch erro As Exception
            ' nada
        End Try
    End Sub

    Private Sub Click_CPF_CNPJ()
        Try
            ' The customer CPF/CNPJ screens are not opened while EstouNoF2 is set.
            If EstouNoF2 = True Then Exit Sub
            ' Touch terminals use the simple touch customer screen unless the
            ' Caixa/ClienteCompleto setting is something other than "0" (which is also the
            ' default). All other terminals use the customer search screen.
            If UsarCLS.UsandoTouch And ReadConfig("Caixa", "ClienteCompleto", "0", UsarCLS.arqConfig) = "0" Then
                TelaClienteTouchECFNFD()
            Else
                TelaProcuraClienteECFNFD()
            End If
        Catch erro As Exception
            'nada
        End Try
    End Sub
#End Region

End Class
