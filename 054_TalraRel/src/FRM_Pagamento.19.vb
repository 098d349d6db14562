' Handles the card and loyalty steps of the payment form: it turns TEF card-terminal payments into
' card entries, totals them, finishes terminal transactions after the sale and prints their stored
' receipts. It also decides whether the consumer must be identified before the fiscal document,
' and applies loyalty-web offers as discounts. The methods share form state: the CartoesCredito
' list, the txtCartao, txtDesconto and txtTotal boxes, and ClienteEcfNfe. Most paths end with
' FrmTroco so the change is recomputed from the updated fields. FinalizarTefDll reads the stored
' terminal rows by sale guid, prints them, and may delete and confirm them through
' ConfirmarTransacaoTefViaDll.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.ServiceModel
Imports System.Data.SqlClient
Imports TecladoTouch
Imports ClassesDraveDex
Imports RenbeTia
Imports Fidelidade
Imports IntegracaoSocioTorcedor
Imports DevExpress.XtraEditors
Imports GalreVia
Imports ElroTor
Imports BellaTo
Imports RenroNex
Imports System.Linq
Imports ClassesDraveDex.Enumeradores
Imports DraveDexImpressora
Imports System.Web
Imports DraveDexImpressoraFiscal
Imports ClassesDraveDex.Configuracoes
Imports Util

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PROPRIEDADES"

#End Region

    ''' <summary>
    ''' Rebuilds the card entries from the earlier terminal payments and, unless recarregar is set,
    ''' the new one. totalTefDll always adds the new payment to the sum of the earlier ones, even
    ''' when recarregar is set. Example: new 30, earlier 20 and 50 gives 100. Returns False and
    ''' clears txtCartao if the detail list refuses an entry.
    ''' </summary>
    Private Function PreencherDadosPagamentoTefViaDll(ByVal pagamentoTef As PagamentoTefDll, ByVal listaPagamentoTef As List(Of PagamentoTefDll), ByVal recarregar As Boolean) As Boolean
        totalTefDll = C_decCampo(FormataPreco(CStr(pagamentoTef.ValorPago + listaPagamentoTef.Sum(Function(x) x.ValorPago))))
        EscolheuCartao = True
        ' These calls run before any card is added below, so every earlier terminal payment is
        ' added again by the loop that follows.
        CartaoDeletaTxt(True, False)
        LimpaListaDetalhesTouch("", True, False, True, True)

        Dim cartao As CartaoCredito
        Dim cartaoCadastro As CartaoCredito

        If listaPagamentoTef.Count > 0 Then
            For i As Integer = 0 To listaPagamentoTef.Count - 1
                cartao = New CartaoCredito
                ' The registry lookup uses the brand code, the brand description and the
                ' "CRÉDITO"/"DÉBITO" text. Any other payment form passes Nothing as that text.
                ' Only the name and code are taken from the result.
                cartaoCadastro = ComCLS.ObterCodigoCartaoCredito(listaPagamentoTef(i).CodigoBandeiraCartao, listaPagamentoTef(i).DescricaoBandeiraCartao, RetornaTextoTipoPagamento(listaPagamentoTef(i).FormaPagamento))
                cartao.CartaoValor = CStr(listaPagamentoTef(i).ValorPago)
                ' Credito holds the payment-form enum's numeric value as text, not a yes/no flag.
                cartao.Credito = CStr(CInt(listaPagamentoTef(i).FormaPagamento))
                cartao.TefPorDll = True
                cartao.CartaoNome = cartaoCadastro.CartaoNome
                cartao.CartaoCod = cartaoCadastro.CartaoCod
                CartoesCredito.Add(cartao)
            Next
        End If

        ' With recarregar set, only the stored list is restored, and the new payment is neither
        ' added nor discounted a second time.
        If Not recarregar Then
            cartao = New CartaoCredito
            cartaoCadastro = ComCLS.ObterCodigoCartaoCredito(pagamentoTef.CodigoBandeiraCartao, pagamentoTef.DescricaoBandeiraCartao, RetornaTextoTipoPagamento(pagamentoTef.FormaPagamento))
            cartao.CartaoValor = CStr(pagamentoTef.ValorPago)
            cartao.Credito = CStr(CInt(pagamentoTef.FormaPagamento))
            cartao.TefPorDll = True
            cartao.CartaoNome = cartaoCadastro.CartaoNome
            cartao.CartaoCod = cartaoCadastro.CartaoCod
            CartoesCredito.Add(cartao)

            If pagamentoTef.DescontoCieloPremia > 0 Then
                ' The terminal discount is added to the existing discount, and the total becomes
                ' subtotal + service − discount. Example: subtotal 100, service 10, no discount
                ' and a terminal discount of 5 give discount 5 and total 105.
                txtDesconto.Text = FormataPreco(CStr(C_decCampo(txtDesconto.Text) + pagamentoTef.DescontoCieloPremia))
                txtTotal.Text = FormataPreco(CStr(C_decCampo(txtSubtotal.Text) + C_decCampo(txtServico.Text) - C_decCampo(txtDesconto.Text)))
            End If
        End If

        AddCartoesTicketsEscolhidos(ListViewCartaoTicket, "Cartão", True)

        ' Every entry in CartoesCredito, including any that were there before this call, is sent
        ' to the touch detail list. The first refusal stops the method.
        For Each cartaoEscolhido As CartaoCredito In CartoesCredito
            If Not AddListaDetalhesTouch(ListaDetalhesTouch, cartaoEscolhido.CartaoNome, cartaoEscolhido.CartaoValor, "D", "", "", False, cartaoEscolhido.TefPorDll) Then
                txtCartao.Text = Nothing
                Return False
            End If
        Next

        ' The card field is lowered by the same terminal discount, so it matches the reduced
        ' total. Example: 110 becomes 105.
        If pagamentoTef.DescontoCieloPremia > 0 Then
            txtCartao.Text = FormataPreco(CStr(C_decCampo(txtCartao.Text) - pagamentoTef.DescontoCieloPremia))
        End If

        FrmTroco()
        Return True
    End Function

    ''' <summary>
    ''' Sends the finish record to the terminal class: Confirma is 1 for success and 0 otherwise,
    ''' the date and time are the current short strings, and ccf is passed as the fiscal coupon.
    ''' </summary>
    Public Sub ConfirmarTransacaoTefViaDll(ByVal transacaoOk As Boolean, ByVal numeroTransacao As String, ByVal ccf As String)
        Dim confirma As Short
        Dim finalizado As ProcessoTransacaoFinalizadoTef
        Dim tef As ITef

        ' The class is chosen by the configured TEF name, compared in upper case. Any name other
        ' than the one tested selects the second class.
        If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
            tef = New Sitef(Config.DtBandeirasCartao, Me, frmCalculadora)
        Else
            tef = New Auttar(Config.DtBandeirasCartao, Me, frmCalculadora)
        End If

        confirma = IIf(transacaoOk, 1, 0)

        finalizado = New ProcessoTransacaoFinalizadoTef With {
            .Confirma = confirma,
            .CupomFiscal = ccf,
            .DataFiscal = DateTime.Now.ToShortDateString,
            .HoraFiscal = DateTime.Now.ToShortTimeString,
            .NumeroTransacao = numeroTransacao
        }

        tef.FinalizarTransacao(finalizado)
    End Sub

    ''' <summary>
    ''' Both the provider-specific and the generic credit/debit values map to the same text. Every
    ''' other form returns Nothing.
    ''' </summary>
    Public Function RetornaTextoTipoPagamento(ByVal tipoPagamento As BellaTo.Enumerator.FormaPagamentoEnum) As String
        If tipoPagamento = BellaTo.Enumerator.FormaPagamentoEnum.CreditoAuttar Or tipoPagamento = BellaTo.Enumerator.FormaPagamentoEnum.Credito Then
            Return "CRÉDITO"
        End If
        If tipoPagamento = BellaTo.Enumerator.FormaPagamentoEnum.DebitoAuttar Or tipoPagamento = BellaTo.Enumerator.FormaPagamentoEnum.Debito Then
            Return "DÉBITO"
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sums CartaoValor over entries that are not comanda receipts and counts them into QtdCartoes,
    ''' which is reset on each call. Example: 50, 30 and a comanda entry of 20 give 80 and a count
    ''' of 2.
    ''' </summary>
    Private Function CalculaTotalCartao() As Decimal
        Dim Total As Decimal = 0
        QtdCartoes = 0

        For Each cartao As CartaoCredito In CartoesCredito
            If Not cartao.RecebimentoComanda Then
                Total += C_decCampo(cartao.CartaoValor)
                QtdCartoes += 1
            End If
        Next

        Return Total
    End Function

    Private Sub AtualizaValorCartaoTEF()
        Dim ValCartao As Decimal
        ValCartao = CalculaTotalCartao()

        ' A zero or negative total leaves the card field empty instead of showing 0.
        If ValCartao > 0 Then
            txtCartao.Text = ComCLS.FormataPreco(ValCartao)
        Else
            txtCartao.Text = ""
        End If
        FrmTroco()
    End Sub

    ''' <summary>
    ''' Returns False only when identification is required and not obtained. One case is a non-touch
    ''' screen search that returns False in a sale kind outside the counter and contingency ones, or
    ''' under the special regime. The other is the state rule leaving the CPF empty. Both ByRef
    ''' flags are outputs for the caller.
    ''' </summary>
    Private Function IdentificarConsumidor(ByVal ModoBackGround As Boolean, ByVal vDataHoje As Date,
                                           ByRef vObriga_ID_Consumidor As Boolean, ByRef vDarumaCPFFinalCupomPeltebex As Boolean) As Boolean
        'Mesmo se a empresa a empresa nao pedir dados do cliente, 
        'Se ele foi identificado como enderecao entrega Pede a identificacao do consumidor, ( nao ira ter retorno mas o cliente fica identificado na proxima ficha (entrada de pedido))

        'Nao pedir no PDV rapido (poderia pedir na contingencia,mas por enquanto eua sei de uma empresa que nao quer)
        If Config.Config_Pedir_Dados_Consumidor_ECF And ClienteEcfNfe.CPF Is Nothing Then
            'Dont ask ONLINE or DELIVERY
            If (ComCLS.FrmVenda <> "Balcão" And ComCLS.FrmVenda <> "Balcão Touch" And _
               ComCLS.FrmVenda <> "Contingência" And ComCLS.FrmVenda <> "Contingência Touch") Or Config.Config_Vendas_Regime_Especial Then
                ' Background mode skips the search entirely.
                If ModoBackGround = False Then
                    If ComCLS.FrmVenda <> "Balcão Touch" Then
                        If TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "", False) = False Then
                            Return False
                        End If
                    Else
                        ' On the touch counter the search result is ignored, so the sale goes on
                        ' without a CPF.
                        TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "", False)
                    End If
                End If
            Else
                'No BALCAO incluido a OPCAO para o SE (RJ)
                If InStr(ComCLS.FrmVenda, "Balcão") <> 0 Then
                    ' In VB, And binds tighter than Or, so the excluded-model test pairs only with
                    ' the second model test. The two listed system modes ask for the CPF whatever
                    ' the other settings are.
                    If (Config.Config_Balcao_Solicitar_CPF_No_Recebimento_Touch And
                    Config.ConfigEstado.ToUpper <> "SE" And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0 And
                    Config.Config_Perifericos_Modelo_ECF <> "BEMATECH MP4200")) Or
                    Config.MODO_SISTEMA = ModoSistema.ECFNFE Or Config.MODO_SISTEMA = ModoSistema.TouchNFCe Then
                        If ClienteEcfNfe.CPF = "" Then
                            'Tirei que nao eh autoatendimento 12/12/2014
                            TelaProcuraClienteECFNFD(False, False, ModoContingencia, "", "", "")
                            ' Set only when the search produced a CPF and the printer model text
                            ' contains the first brand tested.
                            vDarumaCPFFinalCupomPeltebex = (ClienteEcfNfe.CPF <> "" And InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0)
                        End If
                    End If
                End If
            End If
        End If
        ' Checked again after the prompts above. The obligation flag is reset to False only on
        ' this path.
        If ClienteEcfNfe.CPF = "" Then
            'Verifica se obriga 
            vObriga_ID_Consumidor = False
            If Config.ConfigEstado.ToUpper = "RS" And Config.Config_Vendas_RS_Obriga_ID_Consumidor _
            And (InStr(Config.Config_Perifericos_Modelo_ECF, "DARUMA") > 0 Or InStr(Config.Config_Perifericos_Modelo_ECF, "BEMATECH") > 0) Then
                ' Before the cut-off date only totals of 200 or more require identification; from
                ' then on it is always required. Example: a total of 150 before the cut-off gives
                ' False.
                If vDataHoje < DateValue("01/01/2013") Then
                    vObriga_ID_Consumidor = (C_decCampo(txtTotal.Text) >= 200)
                Else
                    vObriga_ID_Consumidor = True
                End If
                If vObriga_ID_Consumidor = True And ClienteEcfNfe.CPF = "" Then
                    'Nota Iguassu RS não existe mais obriga cpf
                    TelaProcuraClienteECFNFD(InStr(UCase(ComCLS.FrmVenda), "TOUCH") > 0, vObriga_ID_Consumidor, ModoContingencia, "", "", "")
                    ' The forced search still left the CPF empty, so the sale is refused with the
                    ' legal message.
                    If vObriga_ID_Consumidor = True And ClienteEcfNfe.CPF = "" Then
                        MontaMsgBox("Conforme legislação em vigor (RS), é obrigatório informar o CPF/CPNJ do cliente.",
                                    vbInformation, Config.paf_nome)
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs only with the loyalty-web licence. It fills the CPF from the loyalty record of the sale
    ''' guid, may ask the user, stores the identification, counts split-bill rows into
    ''' txtNumeroItens, then applies the chosen offers and points.
    ''' </summary>
    Private Sub DescontoFidelidadeWeb(ByVal exibirMensagem As Boolean)
        If Config.Licenca_FidelidadeWeb Then

            If String.IsNullOrEmpty(ClienteEcfNfe.CPF) And ClienteEcfNfe.PontosFidelidade Then
                FidelidadeWeb.GetCpfClienteFidelidade(GuidVendaGravar.ToString())
                If Not String.IsNullOrEmpty(ClienteEcfNfe.CPF) Then
                    FidelidadeWeb.CarregarPontoFidelidade(ClienteEcfNfe.CPF, False)
                End If
            End If

            ' AndAlso keeps the question from showing when a CPF is already present.
            If String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) AndAlso MessageBox.Show("Deseja identificar o cliente?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                FidelidadeWeb.TrataCpfFidelidade(GuidVendaGravar.ToString(), ModoContingencia, 0, False, True)
                If Not String.IsNullOrWhiteSpace(ClienteEcfNfe.CPF) Then
                    ' The procedure call is built as text from helper-formatted values in this
                    ' order: table number, CPF, CPF-on-coupon flag, points flag.
                    Dim sql As String = "Fidelidade_Identificar_Cliente_Mesa_Aberta " & Util.Numero.banco(arzNumero, False)
                    sql = sql & "," & Util.Texto.banco(ClienteEcfNfe.CPF, 0, False)
                    sql = sql & "," & Util.Booleano.banco(ClienteEcfNfe.CpfNoCupomFiscal)
                    sql = sql & "," & Util.Booleano.banco(ClienteEcfNfe.PontosFidelidade)
                    ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, False, True, False)
                End If
            End If

            ' If the count query fails, no offer, discount or points step runs. On success the
            ' count is read from ComCLS.Retorno1.
            If Not ComCLS.ProcuraCampoBD1("Quantidade", Config.ConexaoDados, "SELECT COUNT([Mesa]) 'Quantidade' FROM [Divide Cupom] WHERE [Mesa] = " & Util.Conversoes.Converters.C_numCampo(arzNumero, False), False, True) Then
                Exit Sub
            End If
            txtNumeroItens.Text = ComCLS.Retorno1

            If FidelidadeWeb.VerificarPermissao(ClienteEcfNfe.CPF, CStr(exibirMensagem)) Then

                If FidelidadeWeb.AbrirTelaSelecaoOfertaFidelidade(exibirMensagem, GuidVendaGravar, txtTotal.Text, True) Then
                    For Each oferta As ItensFidelidadeOferta In FidelidadeWeb.listaOfertasFidelidade
                        ' Rejects an offer whose percentage added to the existing discount would
                        ' exceed the subtotal, unless DescontoZerado is set. Example: subtotal
                        ' 100, discount 30 and an 80% offer give 110 > 100. The method then exits
                        ' and the remaining offers are skipped.
                        If Not FidelidadeWeb.DescontoZerado AndAlso C_decCampo(txtSubtotal.Text) < C_decCampo(txtDesconto.Text) + C_decCampo(txtSubtotal.Text) * (oferta.DescontoTroca / 100) Then
                            MsgBox("Valor do desconto inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            Exit Sub
                        End If

                        If FidelidadeWeb.FidelidadeWebResgateInsert(GuidVendaGravar, oferta.ID, 0, oferta.PontoTroca, oferta.DescontoTroca, oferta.ValorTroca) Then
                            CalculaDescontoCombo(Combo, lstProduto, 0, 0D, 0, 0D, lblDesconto, txtDesconto, CDec(txtTotal.Text), GuidVendaGravar)
                        End If

                        ' Totals are recalculated after each offer, so the next offer's check uses
                        ' the updated discount.
                        If Not PropertyCalculaNumero(arzNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtEntrega, 0, Combo.Resumo.ValorCombos, ComCLS.DescontoNormal, 0D, False, ComCLS.DescontoTrocaFidelidade) Then
                            Exit Sub
                        End If
                        Me.Refresh()
                    Next
                End If

                ' With a zeroed discount, totals are recalculated here once more before the
                ' discount is saved.
                If FidelidadeWeb.DescontoZerado Then
                    If Not PropertyCalculaNumero(arzNumero, txtSubtotal, txtServico, txtDesconto, txtTotal, txtNumeroItens, ComCLS.FrmVenda, txtEntrega, 0, Combo.Resumo.ValorCombos, ComCLS.DescontoNormal, 0D, False, ComCLS.DescontoTrocaFidelidade) Then
                        Exit Sub
                    End If
                End If

                ' The final discount is written to the database before the change is refreshed.
                ComCLS.AtualizaDesconto(Config.ConexaoDados, arzNumero, ComCLS.OperadorDesconto, ComCLS.ExpliqueDescontoImprimir, ComCLS.ClienteDesconto, ComCLS.lojaClienteDesconto, txtDesconto.Text, ComCLS.ValidadorDesconto, ComCLS.DescontoCombo, ComCLS.DescontoTrocaFidelidade)
                FrmTroco()

                ' Points are computed only while none have been earned yet, on subtotal minus
                ' discount. Example: 100 − 10 gives 90.
                If ClienteEcfNfe.PontosFidelidade And ComCLS.PontosGanhos = 0 Then
                    Dim valorCompra As Decimal = CDbl(FormataPreco(txtSubtotal.Text)) - CDbl(FormataPreco(txtDesconto.Text))
                    FidelidadeWeb.CalcularPontosGanhos(valorCompra)
                End If

                parametrizacaoControleFidelidadeWeb()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The service charge is the total paid times the configured rate, computed in Double and
    ''' returned as Decimal. Example: 50 × 0.1 gives 5.
    ''' </summary>
    Private Function CalcularComissaoBalcao() As Decimal

        Dim Valorservico As Decimal = 0
        Valorservico = Convert.ToDouble(CalculaTotalPago()) * CDbl(Config.Config_Vendas_Valor_Servico)

        Return Valorservico

    End Function

    ''' <summary>
    ''' Receipts are printed for any stored rows, even when confirmarTransacao is False. With no
    ''' rows, nothing happens.
    ''' </summary>
    Private Sub FinalizarTefDll(ByVal guidVenda As String, ByVal confirmarTransacao As Boolean)
        Dim sql As String = String.Format("[PagamentoTefDll_Seleciona] {0} ", Util.Texto.banco(guidVenda, 0, False))
        Dim dt As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, sql, True)

        If dt.Rows.Count > 0 Then
            ImprimirComprovanteTefViaDll(dt, arzCOOUsado, Config.Config_Perifericos_Modelo_ECF, Nothing)

            If confirmarTransacao Then

                ' For the "G-ECF" model the stored rows are kept rather than deleted.
                If Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                    sql = String.Format("[PagamentoTefDll_Delete] {0} ", Util.Texto.banco(guidVenda, 0, False))
                    ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False)
                End If

                ' For this provider, each row gets a two-digit sequence "01", "02", … but every
                ' call uses the first row's document number. Otherwise a single confirmation is
                ' sent with an empty transaction number.
                If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                    Dim cont As Integer = 1
                    For Each dr As DataRow In dt.Rows
                        ConfirmarTransacaoTefViaDll(True, cont.ToString("00"), dt.Rows(0)("NumeroDocumento").ToString)
                        cont += 1
                    Next
                Else
                    ConfirmarTransacaoTefViaDll(True, "", dt.Rows(0)("NumeroDocumento").ToString)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' In matricial PAF mode the message is thrown as a ComandaException for the caller to handle.
    ''' Otherwise it is shown with the given button/icon value.
    ''' </summary>
    Private Sub TratarMessageBox(mensagem As String, indiceBotao As Integer)
        If Config.MODO_SISTEMA = ModoSistema.PafMatricial Then 'Se o Modo for Paf porem com a tela impressa trabalho com janela
            Throw New ComandaException(mensagem)
        Else
            MsgBox(mensagem, indiceBotao, Config.paf_nome)
        End If
    End Sub

End Class
