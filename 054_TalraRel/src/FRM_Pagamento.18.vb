' Handles the payment step of the sale form: buttons that close the payment with or without card
' (TEF) processing, a check against change on card, printing of signed-account receipts, and a
' loop that drives card transactions through a TEF library. Each button handler sets the shared
' fields TipoTEF, TipoOperacaoTEF, MultiplyPgto and sometimes QuantosF2 before calling
' FinallyPagamento, and resets m_GerarBNF in its Finally block. ProcessarTefViaDll runs its
' helpers in a fixed order: open communication, reload stored payments, show the value and method
' screens, check the PIN pad, start and process the transaction, then record it. totalTefDll and
' tefPorDllIniciado persist between calls so that finished card work and an open connection are
' reused.
Imports BellaTo.Enumerator
Imports BellaTo
Imports BellaTo.Funcoes
Imports RenroNex.Enum
Imports BellaTo.TefDiscado
Imports ProcPAF.Estrutura
Imports ProcPAF.Enumerador
Imports ClassesDraveDex.Configuracoes


Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the primary screen is at most 850 pixels wide and at most 650 high,
    ''' e.g. 800x600 gives True and 1024x768 gives False; an exception is logged and the result
    ''' stays False.
    ''' </summary>
    Private Function FrmSize() As Boolean
        Dim funcao As Boolean = False
        Try
            Dim wVert As Integer = Screen.PrimaryScreen.Bounds.Width
            Dim wHor As Integer = Screen.PrimaryScreen.Bounds.Height

            If wVert <= 850 And wHor <= 650 Then
                funcao = True
            Else
                funcao = False
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
        Return funcao
    End Function

    Private Sub btnMenuNumNotaFiscal_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNumNotaFiscal.ItemClick

    End Sub

    ''' <summary>
    ''' Computes card amount minus sale total and rejects a positive result only when both TipoTEF
    ''' and TipoOperacaoTEF are non-blank. Example: card 120 and total 100 give 20, so with a TEF
    ''' operation set the warning appears and False is returned, while without TEF it returns True.
    ''' An exception is logged and leaves False.
    ''' </summary>
    Private Function ValidaTrocoCartao() As Boolean
        Dim funcao As Boolean = False
        Try
            Dim valortroco As Double

            valortroco = Convert.ToDouble(FuncoesDados.C_decCampo((txtCartao.Text)))
            valortroco = (valortroco - Convert.ToDouble(FuncoesDados.C_decCampo((txtTotal.Text))))

            If valortroco > 0 And Trim(TipoTEF) <> "" And Trim(TipoOperacaoTEF) <> "" Then
                MsgBox("Não é permitido troco no cartão !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                funcao = True
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
        Return funcao
    End Function

    ''' <summary>
    ''' Prints one receipt per entry of FuncoesDados.ArrayFiado when a signed amount exists and the
    ''' client-copy setting is on. Any failed print returns False at once; otherwise the result is
    ''' True, including when nothing needed printing.
    ''' </summary>
    Private Function ImprimirComporvanteAssinada() As Boolean
        Dim funcao As Boolean
        If (FuncoesDados.C_decCampo((txtAssinada.Text)) <> 0 And Config.Config_Conta_Imprimir_Via_Cliente_Pendura = True) Then
            If Config.MODO_SISTEMA = ModoSistema.RestauranteRapido Then
                ' In this mode printing waits one second first.
                FuncoesDados.Sleep(1000)
            End If

            ' Skipped only when the sale form is "Cartão" and the prepaid card setting is on.
            If FuncoesDados.ComCLS.FrmVenda <> "Cartão" Or Config.Config_Cartao_Pre_Pago = False Then
                Dim ContadorFiado As Integer
                ContadorFiado = 1

                Dim DataHoraNow As String
                ' One timestamp is built once and shared by every receipt of this batch.
                DataHoraNow = FuncoesDados.CDate2(Now) & Space(1) & FuncoesDados.CHora2(Now)
                ' Scanning starts at index 1 and stops only at the first entry whose Codigo is
                ' empty.
                While FuncoesDados.ArrayFiado(ContadorFiado).Codigo <> ""
                    If FuncoesDados.ComCLS.ImprimeComprovanteFiado(Config.ConexaoDados, "CAIXA", "C:\ms\dravedex\dravedex.ini", FuncoesDados.ArrayFiado(ContadorFiado).Codigo, Config.ConfigUsuarioNome, FuncoesDados.ArrayFiado(ContadorFiado).Preco, FuncoesDados.ArrayFiado(ContadorFiado).Loja, DataHoraNow, FuncoesDados.ArrayFiado(ContadorFiado).Saldo) Then
                        FuncoesDados.FrmNullo()
                        ' The index advances only after a successful print, since a failure has
                        ' already returned.
                        ContadorFiado = ContadorFiado + 1
                    Else
                        funcao = False
                        Return funcao
                    End If

                    ' In MesaComada mode, outside contingency and with ECF text present, a "CONTA
                    ' ASSINADA" report is also sent to the ECF for each receipt; a failure there
                    ' only shows a message and does not stop the loop or change the result.
                    If Config.MODO_SISTEMA = ModoSistema.MesaComada Then
                        If Not Me.ModoContingencia Then
                            If (FuncoesDados.ComCLS.TextoCaixaECF <> "") Then
                                If FuncoesDados.UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, FuncoesDados.ComCLS.TextoCaixaECF, "CONTA ASSINADA", Config.ConfigEstado, FuncoesDados.ComCLS.comTempECF, Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero, ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, FuncoesDados.ComCLS.Verifica_GECF_Remoto(), True, "") = False Then
                                    MsgBox("Erro ao imprimir comprovante de assinada no ECF !", MsgBoxStyle.Exclamation, Config.paf_nome)
                                End If
                            End If
                        End If
                    End If
                End While
            End If
        End If
        funcao = True
        Return funcao
    End Function

    ''' <summary>
    ''' Copies the seven amount boxes into form fields through C_decCampo, so later readers see the
    ''' amounts as they stood at the moment of this call.
    ''' </summary>
    Private Sub preencherValoresPagos()
        ValorDinheiro = FuncoesDados.C_decCampo(Me.txtDinheiro.Text)
        ValorCartao = FuncoesDados.C_decCampo(Me.txtCartao.Text)
        ValorCheque = FuncoesDados.C_decCampo(Me.txtCheque.Text)
        ValorTicket = FuncoesDados.C_decCampo(Me.txtTicket.Text)
        ValorContraVale = FuncoesDados.C_decCampo(Me.txtContraVale.Text)
        ValorAssinada = FuncoesDados.C_decCampo(Me.txtAssinada.Text)
        ValorCortesia = FuncoesDados.C_decCampo(Me.txtCortesia.Text)
    End Sub

    ''' <summary>
    ''' Closes the payment as a single payment with blank TEF type and operation. The amounts are
    ''' captured after FinallyPagamento returns, and m_GerarBNF is cleared in Finally even when an
    ''' exception is logged.
    ''' </summary>
    Private Sub btnReceberBNF_ItemClick() Handles btnReceberBNF.ItemClick
        Try
            m_GerarBNF = True
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = False
            QuantosF2 = 2
            FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            preencherValoresPagos()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    Private Sub btnBNF_Divide_ItemClick() Handles btnBNF_Divide.ItemClick
        Try
            m_GerarBNF = True
            TipoTEF = ""
            TipoOperacaoTEF = ""
            MultiplyPgto = True

            ' With the split-credit-card setting on, a positive value in the change box whose
            ' label is not "DIFERENÇA" blocks the split. Example: total 100 and card 120 leave 20
            ' as change, so the message is shown and FinallyPagamento is not called.
            If (Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito AndAlso (FuncoesDados.C_decCampo(txtTrocoDiferenca.Text) > 0 And (lblTrocoDiferenca.Text.ToUpper() <> "DIFERENÇA"))) Then
                MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    ''' <summary>
    ''' A TEF named "OUTROS" (any case) goes through the same split check and then Click_TEF_Padrao;
    ''' any other name closes the payment as a single "DLL" TEF payment.
    ''' </summary>
    Private Sub btnBNF_TEF_ItemClick() Handles btnBNF_TEF.ItemClick
        Try
            m_GerarBNF = True
            If Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "OUTROS" Then

                If (Config.Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito AndAlso (FuncoesDados.C_decCampo(txtTrocoDiferenca.Text) > 0 And (lblTrocoDiferenca.Text.ToUpper() <> "DIFERENÇA"))) Then
                    MsgBox("Não é permitido divisão em cartão com valor maior que o total !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Else
                    Click_TEF_Padrao()
                End If

            Else
                TipoTEF = "DLL"
                TipoOperacaoTEF = ""
                MultiplyPgto = False
                FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    ''' <summary>
    ''' Touch variant that needs a non-zero card amount and EscolheuCartao set; the dedicated-TEF
    ''' setting picks "Dedicado" or "GPDiscado". Both branches mark a card operation with
    ''' MultiplyPgto True and QuantosF2 2.
    ''' </summary>
    Private Sub btnBNF_TEF_Touch()
        Try
            m_GerarBNF = True
            If Config.Config_Perifericos_TEF_Dedicado Then

                If (FuncoesDados.C_decCampo((txtCartao.Text)) <> 0 And EscolheuCartao) Then
                    TipoTEF = "Dedicado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    QuantosF2 = 2
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
                Else
                    MsgBox("Digite o valor e depois escolha a forma de pagamento Cartão!", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
            Else
                If (FuncoesDados.C_decCampo((txtCartao.Text)) <> 0 And EscolheuCartao) Then
                    TipoTEF = "GPDiscado"
                    TipoOperacaoTEF = "CARTAO"
                    MultiplyPgto = True
                    QuantosF2 = 2
                    FinallyPagamento(True, Nothing, False, GuidVendaGravar.ToString, True, False)
                Else
                    MsgBox("Escolha cartão, preencha as informaçõe e depois escolha a opção TEF para finalizar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        Finally
            m_GerarBNF = False
        End Try
    End Sub

    ''' <summary>
    ''' Sums the third column (SubItems(2)) of every row in ListViewCartaoTicket; an empty list
    ''' gives 0.
    ''' </summary>
    Private Function GetTotalRecebimentoCartao() As Decimal
        Dim funcao As Decimal = 0
        For i As Integer = 0 To Me.ListViewCartaoTicket.Items.Count - 1
            funcao += FuncoesDados.C_decCampo(Me.ListViewCartaoTicket.Items.Item(i).SubItems(2).Text)
        Next
        Return funcao
    End Function

    ''' <summary>
    ''' Loops until the card amount is covered by CalculaTotalCartao, running one TEF transaction
    ''' per pass. Any refused step returns False at once. A declined transaction keeps the loop
    ''' going for the same remaining amount.
    ''' </summary>
    Private Function ProcessarTefViaDll(coo As String, guidVenda As Guid, valorPagoOutrasFormas As Decimal) As Boolean
        Try
            ClassesDraveDex.ClasseFuncoesGerais.KeyBloqueado(False)
            Dim pagamentoTef As New PagamentoTefDll
            Dim listaPagamentoTef As New List(Of PagamentoTefDll)
            Dim tef As ITef
            Dim quantidadeDivisao As Integer

            ' Se o totalTefDll for igual ao valor a ser pago a transação TEF já foi feita. Essa condição serve 
            ' para evitar que seja refeito a transação quando o usuário ajustar os valores digitados para outras formas de pagamento.
            If totalTefDll = FuncoesDados.C_decCampo(txtCartao.Text) Then
                ' totalTefDll is set from stored payments inside the loop, so on entry it holds
                ' the sum read during the previous call for this form.
                Return False
            End If

            ' Each pass builds a new TEF object, Sitef when the configured name is "SITEF" (any
            ' case) and Auttar otherwise.
            Do While (FuncoesDados.C_decCampo(txtCartao.Text) - CalculaTotalCartao()) > 0
                If (Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "SITEF") Then
                    tef = New Sitef(Config.DtBandeirasCartao, Me, frmCalculadora)
                Else
                    tef = New Auttar(Config.DtBandeirasCartao, Me, frmCalculadora)
                End If

                If (Not IniciarComunicacaoTefViaDll(tef)) Then
                    Return False
                End If

                ' The list is rebuilt from the database on every pass, which also refreshes
                ' totalTefDll.
                listaPagamentoTef = PreencherListaPagamentoTefViaDll(listaPagamentoTef, guidVenda)

                If (Not ApresentarTelaInteracaoTefViaDll(tef, pagamentoTef, listaPagamentoTef)) Then
                    Return False
                End If

                ' The split count is saved because a failed transaction replaces pagamentoTef with
                ' Nothing.
                quantidadeDivisao = pagamentoTef.QuantidadeDivisaoCartao

                If Not tef.VerificaPinPad() Then
                    Return False
                End If

                IniciarTransacaoTefViaDll(tef, pagamentoTef, coo)
                pagamentoTef = ProcessarTransacaoTefViaDll(tef, pagamentoTef, guidVenda)

                ' On failure a blank payment carries the saved split count into the next pass,
                ' which retries the same remaining amount.
                If pagamentoTef Is Nothing Then
                    pagamentoTef = New PagamentoTefDll()
                    pagamentoTef.QuantidadeDivisaoCartao = quantidadeDivisao
                Else
                    PreencherDadosPagamentoTefViaDll(pagamentoTef, listaPagamentoTef, False)
                    Refresh()

                    ' A payment is counted only after it is recorded; a failed write ends the loop
                    ' with False.
                    If (Not GravarDadosTefViaDll(pagamentoTef, listaPagamentoTef, coo, guidVenda)) Then
                        Return False
                    End If

                    ' Each recorded payment uses up one split, never going below zero.
                    If pagamentoTef.QuantidadeDivisaoCartao > 0 Then
                        pagamentoTef.QuantidadeDivisaoCartao -= 1
                    End If
                End If
            Loop

            ' Succeeds when the box shows change rather than a difference, or when the difference
            ' is zero; an outstanding difference returns False.
            Return lblTrocoDiferenca.Text.ToUpper() <> "DIFERENÇA" Or FuncoesDados.C_decCampo(txtTrocoDiferenca.Text) = 0

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Builds the TEF settings and opens communication only while tefPorDllIniciado is False; once
    ''' set, later calls return True without contacting the new TEF object. ListaIps is fixed width:
    ''' server padded to 15, port zero-filled to 5 (e.g. "443" becomes "00443") and protocol padded
    ''' to 4; the application name and version are padded to 20 and 10.
    ''' </summary>
    Private Function IniciarComunicacaoTefViaDll(tef As ITef) As Boolean
        Dim configuracaoTefDll As New ConfiguracaoTefDll()
        configuracaoTefDll.EnderecoServidor = Config.ConfiguracaoTefDll.Servidor
        configuracaoTefDll.CodigoEstabelecimento = Config.ConfiguracaoTefDll.CodigoLoja
        configuracaoTefDll.CodigoTerminal = Config.ConfiguracaoTefDll.NumeroTerminal
        configuracaoTefDll.Criptografia = "0"
        configuracaoTefDll.Log = "1"
        configuracaoTefDll.Interativo = "1"
        configuracaoTefDll.NumeroIps = "01"
        configuracaoTefDll.ListaIps = Config.ConfiguracaoTefDll.Servidor.PadRight(15, " "c) & Config.ConfiguracaoTefDll.Porta.PadLeft(5, "0"c) & Config.ConfiguracaoTefDll.Protocolo.PadRight(4, " "c)
        configuracaoTefDll.NomeAplicativo = Config.paf_aplicativo.PadRight(20, " "c)
        configuracaoTefDll.VersaoAplicativo = Config.ConfigTextoVersao.PadRight(10, " "c)
        configuracaoTefDll.Parametros = "[habilita-credito-celular=1;habilita-saldo-voucher=0]"
        configuracaoTefDll.HabilitarCieloPremia = Config.ConfiguracaoTefDll.HabilitarCieloPremia

        If (Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "AUTTAR") Then
            ' For Auttar the terminal code joins establishment (5 digits), store (4) and terminal
            ' (3), e.g. "12", "3", "7" give "000120003007".
            configuracaoTefDll.CodigoTerminal = Config.ConfiguracaoTefDll.Estabelecimento.PadLeft(5, "0"c) & Config.ConfiguracaoTefDll.CodigoLoja.PadLeft(4, "0"c) & Config.TerminalNumero.PadLeft(3, "0"c)
        End If

        If (tefPorDllIniciado = False) Then
            If (tef.IniciarComunicacao(configuracaoTefDll)) Then
                tefPorDllIniciado = True
                Return True
            Else
                tefPorDllIniciado = False
                Return False
            End If
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Sets ValorPago to the card amount still owed, e.g. card 150 with 100 already paid gives 50,
    ''' along with the full card amount and the sale total. Cancelling the value screen returns
    ''' False. Cancelling the method screen calls this method again, so the operator returns to the
    ''' value screen until a method is chosen or the value screen is cancelled.
    ''' </summary>
    Private Function ApresentarTelaInteracaoTefViaDll(tef As ITef, pagamentoTef As PagamentoTefDll, listaPagamentoTef As List(Of PagamentoTefDll)) As Boolean
        pagamentoTef.ValorPago = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtCartao.Text) - CalculaTotalCartao())
        pagamentoTef.ValorTotal = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtCartao.Text))
        pagamentoTef.ValorTotalConta = FuncoesDados.FormataPreco(FuncoesDados.C_decCampo(txtTotal.Text))

        If (Not tef.AbrirTelaValorPagamento(listaPagamentoTef, pagamentoTef)) Then
            Return False
        End If

        If (Not tef.AbrirTelaSelecionaFormaPagamento(pagamentoTef)) Then
            Return ApresentarTelaInteracaoTefViaDll(tef, pagamentoTef, listaPagamentoTef)
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Reads the stored TEF payments of the sale through a stored procedure and builds a new list,
    ''' replacing the argument. totalTefDll becomes the sum of ValorPago, so an empty result gives
    ''' an empty list and 0.
    ''' </summary>
    Private Function PreencherListaPagamentoTefViaDll(listaPagamentoTef As List(Of PagamentoTefDll), guidVenda As Guid) As List(Of PagamentoTefDll)
        Dim consultaSql As String = String.Format("[PagamentoTefDll_Seleciona] {0} ", Util.Texto.banco(guidVenda.ToString, 0, False))
        Dim dataTableTefDll As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, consultaSql, True)

        listaPagamentoTef = New List(Of PagamentoTefDll)

        For Each row As DataRow In dataTableTefDll.Rows
            Dim pagamentoTef As New PagamentoTefDll()
            pagamentoTef.ValorPago = FuncoesDados.C_decCampo(FuncoesDados.FormataPreco(row("ValorPago")).ToString())
            pagamentoTef.DescricaoBandeiraCartao = row("BandeiraCartao").ToString()
            pagamentoTef.ValorTotal = FuncoesDados.C_decCampo(FuncoesDados.FormataPreco(row("ValorTotal")).ToString())
            pagamentoTef.GuidVenda = Guid.Parse(row("GuidVenda").ToString())
            pagamentoTef.CodigoBandeiraCartao = FuncoesDados.C_numCampo(row("CodigoBandeiraCartao").ToString(), False)
            pagamentoTef.ComprovanteCliente = row("ComprovanteCliente").ToString()
            pagamentoTef.ComprovanteEstabelecimento = row("ComprovanteEstabelecimento").ToString()
            pagamentoTef.nsuHost = row("NsuHost").ToString()
            pagamentoTef.FormaPagamento = row("FormaPagamento")
            listaPagamentoTef.Add(pagamentoTef)
        Next

        totalTefDll = listaPagamentoTef.Sum(Function(pagamento) pagamento.ValorPago)
        Return listaPagamentoTef
    End Function

    ''' <summary>
    ''' Builds the transaction from the chosen payment form, operator, document number (coo) and
    ''' amount, using short date and time strings. The restriction "{TipoTratamento=4}" is sent only
    ''' for SITEF with Cielo Premia enabled, and Auttar gets the date as yyyyMMdd.
    ''' </summary>
    Private Sub IniciarTransacaoTefViaDll(tef As ITef, pagamentoTef As PagamentoTefDll, coo As String)
        Dim transacaoTef As New TransacaoTef()
        transacaoTef.Operacao = CType(pagamentoTef.FormaPagamento, String)
        transacaoTef.OperadorVenda = Config.ConfigUsuarioNome
        transacaoTef.DataFiscal = Date.Now.ToShortDateString()
        transacaoTef.NumeroDocumento = coo
        transacaoTef.Restricoes = IIf(Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "SITEF" And Config.ConfiguracaoTefDll.HabilitarCieloPremia, "{TipoTratamento=4}", String.Empty)
        transacaoTef.Valor = FuncoesDados.FormataPreco(pagamentoTef.ValorPago.ToString())
        transacaoTef.HorarioFiscal = Date.Now.ToShortTimeString()

        If (Config.ConfiguracaoTefDll.NomeTef.ToUpper() = "AUTTAR") Then
            transacaoTef.DataFiscal = Date.Now.ToString("yyyyMMdd")
        End If

        tef.IniciarTransacao(transacaoTef)

    End Sub

    ''' <summary>
    ''' Transaction type 1 is used for DebitoConta and DebitoContaEletronico and 2 for everything
    ''' else. A missing or unsuccessful result returns Nothing, and only the unsuccessful case is
    ''' logged through GravarLogErroTef.
    ''' </summary>
    Private Function ProcessarTransacaoTefViaDll(tef As ITef, pagamentoTef As PagamentoTefDll, guidVenda As Guid) As PagamentoTefDll
        Dim tipoTransacao As Integer = 2

        If (pagamentoTef.FormaPagamento = FormaPagamentoEnum.DebitoConta Or pagamentoTef.FormaPagamento = FormaPagamentoEnum.DebitoContaEletronico) Then
            tipoTransacao = 1
        End If

        Dim processoTransacao As New ProcessoTransacaoTef
        processoTransacao.TipoTransacao = tipoTransacao
        Dim retornoTransacao As RetornoTransacao = tef.ProcessarTransacao(processoTransacao)

        If retornoTransacao Is Nothing Then
            Return Nothing
        End If

        If (Not retornoTransacao.Sucesso) Then
            FuncoesDados.GravarLogErroTef(retornoTransacao, pagamentoTef, arzNumero, arzCOOUsado, guidVenda)
            Return Nothing
        Else
            pagamentoTef.DescricaoBandeiraCartao = retornoTransacao.DescricaoBandeiraCartao
            pagamentoTef.CodigoBandeiraCartao = retornoTransacao.CodigoBandeiraCartao
            pagamentoTef.ComprovanteCliente = retornoTransacao.ComprovanteCliente
            pagamentoTef.ComprovanteEstabelecimento = retornoTransacao.ComprovanteEstabelecimento
            pagamentoTef.GuidVenda = guidVenda
            pagamentoTef.nsuHost = retornoTransacao.NsuHost
            pagamentoTef.DescontoCieloPremia = retornoTransacao.DescontoCieloPremia

            ' With a Cielo Premia discount the paid value becomes the discounted total, which is
            ' what the caller records and counts against the card amount.
            If (retornoTransacao.DescontoCieloPremia > 0) Then
                pagamentoTef.ValorPago = retornoTransacao.ValorTotalComDesconto
            End If
        End If

        Return pagamentoTef
    End Function

    ''' <summary>
    ''' Fills twelve positional parameters for the stored procedure: amounts, sale guid, payment
    ''' form as an integer, card data, receipts, NSU, coo and two False flags. Returns the result of
    ''' QueryExecuteBD.
    ''' </summary>
    Private Function GravarDadosTefViaDll(pagamentoTef As PagamentoTefDll, listaPagamentoTef As List(Of PagamentoTefDll), coo As String, guidVenda As Guid) As Boolean
        Dim consultaInsert As String = "[PagamentoTefDll_Gravar] {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9},{10}, {11} "
        Dim query As String = ""
        Dim vetorDeInsert(11) As Object

        vetorDeInsert(0) = Util.Numero.banco(CStr(pagamentoTef.ValorPago), False)
        vetorDeInsert(1) = Util.Numero.banco(CStr(pagamentoTef.ValorTotal), False)
        vetorDeInsert(2) = Util.Texto.banco(guidVenda.ToString, 0, False)
        vetorDeInsert(3) = Util.Numero.banco(CStr(CInt(pagamentoTef.FormaPagamento)), False)
        vetorDeInsert(4) = Util.Texto.banco(pagamentoTef.DescricaoBandeiraCartao, 0, False)
        vetorDeInsert(5) = Util.Texto.banco(pagamentoTef.CodigoBandeiraCartao, 0, False)
        vetorDeInsert(6) = Util.Texto.banco(pagamentoTef.ComprovanteCliente, 0, False)
        vetorDeInsert(7) = Util.Texto.banco(pagamentoTef.ComprovanteEstabelecimento, 0, False)
        vetorDeInsert(8) = Util.Texto.banco(pagamentoTef.nsuHost, 0, False)
        vetorDeInsert(9) = Util.Texto.banco(coo, 0, False)
        vetorDeInsert(10) = Util.Booleano.banco(False)
        vetorDeInsert(11) = Util.Booleano.banco(False)

        query = String.Format(consultaInsert, vetorDeInsert)

        Return ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDados, query, Config.TemWEB, True, False)
    End Function

End Class
