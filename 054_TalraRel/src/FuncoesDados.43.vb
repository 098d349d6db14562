' Drives card payments through a TEF library reached via the ITef interface, for both sale
' payments and administrative operations. The public ProcessarTefViaDll overloads pick the ITef
' class from ConfiguracaoTefDll.NomeTef, open communication, start a transaction and process it.
' For sales, each approved payment is stored before the next one is requested, until the sale
' total is covered. Stored payments are read back by sale GUID in PreencherListaPagamentoTefViaDll
' and shown in a ListView by ListaPagamentoTefViaDll. The shared totalTefDll running total links
' these steps: GravarDadosTefViaDll updates it, and the payment screen subtracts it from Total to
' propose the remaining amount.
Imports ClassesMisterChefNet.BancoDados
Imports ClassesMisterChefNet.BancoDados.Util
Imports BellaTo
Imports ClassesMisterChefNet.Configuracoes
Imports CalendarioMisterChefNet
Imports ClassesMisterChefNet
Imports TorneVan
Imports RalreTix.Models
Imports RalreTix.Models.InformarDadosPagamento

Partial Public Module FuncoesDados
    ''' <summary>
    ''' Backing field for frmCalculadora; it stays Nothing until the property is first read, and
    ''' that one instance is then passed to every ITef built in this module.
    ''' </summary>
    Private m_frmCalculadora As Frm_Calculadora

    Private ReadOnly Property frmCalculadora As Frm_Calculadora
        Get
            ' The calculator form the TEF screens open, created on first use and then kept.
            If m_frmCalculadora Is Nothing Then
                m_frmCalculadora = New Frm_Calculadora()
            End If
            Return m_frmCalculadora
        End Get
    End Property

#Region "Dados"
#Region "TefViaDll"
    ''' <summary>
    ''' Runs an administrative TEF operation rather than a sale payment. After the login, password
    ''' and access checks it opens communication and sends an operation code chosen by the TEF name.
    ''' It then processes with cancelamento True, so receipts are printed. It returns False on any
    ''' failed step; on an exception it logs the error and falls through to the Boolean default,
    ''' False.
    ''' </summary>
    Public Function ProcessarTefViaDll(ByVal guidVenda As Guid, ByVal form As Form, Optional ByVal numeroMesa As String = "", Optional ByVal coo As String = "") As Boolean
        Dim pagamentoTef As New BellaTo.PagamentoTefDll
        Dim listaPagamentoTef As New List(Of BellaTo.PagamentoTefDll)
        Try
            ClasseFuncoesGerais.KeyBloqueado(False)
            ' Each login step that returns False ends the call at once with False, before any TEF
            ' object exists.
            If Not UsuarioArmazenaLogado() Then
                Return False
            End If
            'verificar senha aqui
            If Not TelaPassword(False, "FUNÇÕES ADMINISTRATIVAS", "Visualizar", True) Then
                Return False
            End If
            If Not UsuarioTrocaLogado() Then
                Return False
            End If
            'verifica acesso do usuario
            If Not ComCLS.ChecaDireitoAcesso("FUNÇÕES ADMINISTRATIVAS",
                                             Configuracoes.Config.ConfigUsuarioCodigo,
                                             "",
                                             0, 0, 0, 1) Then

                ' Denied access calls VoltaUsuarioLogado before returning False, the same call the
                ' success path makes at the end.
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                VoltaUsuarioLogado()
                Return False
            End If

            ' TrocaLojaPadrao is called here and again after processing; a False result here stops
            ' the operation before communication is opened.
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            Dim tef As ITef
            'Auttar ou Sitef
            Dim radioselecionado As Integer = 1
            ' Only a NomeTef of "SITEF", in any letter case, picks the first class; every other
            ' value, an empty name included, picks the second.
            If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
                tef = New Sitef(Configuracoes.Config.DtBandeirasCartao, form, frmCalculadora)
            Else
                tef = New Auttar(Configuracoes.Config.DtBandeirasCartao, form, frmCalculadora)
                radioselecionado = 2
            End If

            'Inicia a comunicação com o TEF 
            If Not IniciarComunicacaoTefViaDll(tef) Then
                TrocaLojaPadrao()
                VoltaUsuarioLogado()
                Return False
            End If

            listaPagamentoTef = PreencherListaPagamentoTefViaDll(listaPagamentoTef, guidVenda)

            Dim codigoOperacao As String = "128"

            ' The operation code defaults to "128" and becomes "200" only for the "SITEF" name;
            ' the first IniciarTransacaoTefViaDll overload sends it with a zero value and an empty
            ' document number.
            If Configuracoes.Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
                codigoOperacao = "200"
            End If
            'iniciar a transação tef
            IniciarTransacaoTefViaDll(tef, "", 0, codigoOperacao)

            'Processar a transação TEF 
            pagamentoTef = ProcessarTransacaoTefViaDll(tef, pagamentoTef, guidVenda, True, numeroMesa, coo)

            ' These restore calls decide the result first: if either returns False, the method
            ' returns False even after an approved transaction.
            If Not TrocaLojaPadrao() Then
                Return False
            End If
            If Not VoltaUsuarioLogado() Then
                Return False
            End If

            ' ProcessarTransacaoTefViaDll returns Nothing both for a missing result and for an
            ' unsuccessful one, so this is True only for an approved operation.
            Return pagamentoTef IsNot Nothing

        Catch ex As Exception
            ' Exceptions are logged against the form; the Catch has no Return, so the function
            ' yields False.
            ComCLS.cErro.GravaLogErro(ex, form, "", True)
        End Try
    End Function
    ''' <summary>
    ''' Iniciar Comunicação com o TEF Via DLL
    ''' </summary>
    ''' <param name="tef"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IniciarComunicacaoTefViaDll(ByVal tef As ITef) As Boolean
        ' Builds the connection settings from ConfiguracaoTefDll. ListaIps is fixed-width: the
        ' server is padded right to 15 characters, the port is padded left with zeros to 5, and
        ' the protocol is padded right to 4. For port "80" the port part becomes "00080". PadLeft
        ' and PadRight never shorten a value, so an oversized entry widens the field.
        Dim novaconfiguracao As New ConfiguracaoTefDll With {
        .EnderecoServidor = Config.ConfiguracaoTefDll.Servidor,
        .CodigoEstabelecimento = Config.ConfiguracaoTefDll.CodigoLoja,
        .CodigoTerminal = Config.ConfiguracaoTefDll.NumeroTerminal,
        .Criptografia = "0",
        .Log = "1",
        .Interativo = "1",
        .NumeroIps = "01",
        .ListaIps = Config.ConfiguracaoTefDll.Servidor.PadRight(15, " ") & Config.ConfiguracaoTefDll.Porta.PadLeft(5, "0") & Config.ConfiguracaoTefDll.Protocolo.PadRight(4, " "),
        .NomeAplicativo = Config.paf_aplicativo.PadRight(20, " "),
        .VersaoAplicativo = Config.ConfigTextoVersao.PadRight(10, " "),
        .Parametros = "[habilita-credito-celular=1;habilita-saldo-voucher=0]",
        .HabilitarCieloPremia = Config.ConfiguracaoTefDll.HabilitarCieloPremia
        }

        ' For the "AUTTAR" name the terminal code is rebuilt as establishment (5 digits), store
        ' code (4) and terminal number (3), each zero-padded on the left. For example, "12", "3"
        ' and "7" give "000120003007".
        If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
            novaconfiguracao.CodigoTerminal = Config.ConfiguracaoTefDll.Estabelecimento.PadLeft(5, "0") & Config.ConfiguracaoTefDll.CodigoLoja.PadLeft(4, "0") & Config.TerminalNumero.PadLeft(3, "0")
        End If
        ' The Boolean comes straight from the ITef implementation; both callers abandon the
        ' operation when it is False.
        Return tef.IniciarComunicacao(novaconfiguracao)
    End Function

    ''' <summary>
    ''' Walks the user through the library's screens and returns True once a value and a payment
    ''' form are chosen. In payment mode it pre-fills the remaining amount, opens the value screen
    ''' and then the form screen. Total is ByRef but only read here.
    ''' </summary>
    Private Function ApresentarTelaInteracaoTefViaDll(ByVal tef As ITef, ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal listaPagamentoTef As List(Of BellaTo.PagamentoTefDll), ByVal cancelamento As Boolean, ByRef Total As Decimal) As Boolean
        Dim cancelamentoEscolhido As Boolean = False
        If cancelamento Then
            Dim cpfCliente As String = ""

            cancelamentoEscolhido = tef.AbrirTelaSelecionaCancelamento()

            If cancelamentoEscolhido = False Then
                Return False
            Else
                Return ApresentarTelaInteracaoTefViaDll(tef, pagamentoTef, listaPagamentoTef, True, Total)
            End If
        Else
            ' ValorPago is proposed as Total minus the shared totalTefDll. For example, Total 100
            ' with totalTefDll 60 proposes 40, while ValorTotal stays 100.
            pagamentoTef.ValorPago = FormataPreco(C_decCampo(Total) - totalTefDll)
            pagamentoTef.ValorTotal = FormataPreco(C_decCampo(Total))

            Dim valorInformado As Boolean = tef.AbrirTelaValorPagamento(listaPagamentoTef, pagamentoTef)

            ' Cancelling the value screen returns False, which makes the sale loop in
            ' ProcessarTefViaDll return False as well.
            If valorInformado = False Then
                Return False
            Else
                Dim formaEscolhida As Boolean = tef.AbrirTelaSelecionaFormaPagamento(pagamentoTef)
                If formaEscolhida = False Then
                    ' A False from the form screen does not cancel: the method calls itself in
                    ' payment mode, which recomputes the proposed value and reopens the value
                    ' screen.
                    Return ApresentarTelaInteracaoTefViaDll(tef, pagamentoTef, listaPagamentoTef, False, Total)
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Preenche lista de pagamento tef via dll
    ''' </summary>
    ''' <param name="listaPagamentoTef"></param>
    ''' <param name="guidVenda"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function PreencherListaPagamentoTefViaDll(ByVal listaPagamentoTef As List(Of BellaTo.PagamentoTefDll), ByVal guidVenda As Guid) As List(Of BellaTo.PagamentoTefDll)

        ' Reads the stored TEF payments of the sale through the PagamentoTefDll_Seleciona
        ' procedure; Util.Texto.banco formats the GUID as a text argument.
        Dim sql As String = String.Format("[PagamentoTefDll_Seleciona] {0} ", Util.Texto.banco(guidVenda.ToString, 0, False))
        Dim tabela As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, sql, True)

        ' The caller's list is cleared and refilled in place, and the same instance is returned,
        ' so earlier contents are discarded on every reload.
        listaPagamentoTef.Clear()

        ' An empty result leaves the list empty. A GuidVenda column that is not a valid GUID makes
        ' Guid.Parse throw, and every caller's Catch logs it.
        For Each Row As DataRow In tabela.Rows

            Dim item As New BellaTo.PagamentoTefDll With
            {.ValorPago = C_decCampo(FormataPreco(Row("ValorPago")).ToString),
             .DescricaoBandeiraCartao = Row("BandeiraCartao").ToString,
             .ValorTotal = C_decCampo(FormataPreco(Row("ValorTotal")).ToString),
             .GuidVenda = Guid.Parse(Row("GuidVenda").ToString),
             .CodigoBandeiraCartao = C_numCampo(Row("CodigoBandeiraCartao").ToString, False),
             .ComprovanteCliente = Row("ComprovanteCliente").ToString,
             .ComprovanteEstabelecimento = Row("ComprovanteEstabelecimento").ToString
            }
            ' FormaPagamento is taken from the raw column value; it later drives both the
            ' payment-type text and the card lookup.
            item.FormaPagamento = Row("FormaPagamento")
            listaPagamentoTef.Add(item)
        Next
        Return listaPagamentoTef
    End Function

    ''' <summary>
    ''' Starts a transaction from a given operation code and value. Only the administrative path
    ''' calls it, passing an empty document number and zero.
    ''' </summary>
    Private Sub IniciarTransacaoTefViaDll(ByVal tef As ITef, ByVal coo As String, ByVal totalTransacao As Decimal, ByVal codigoOperacao As String)
        ' Restricoes carries "{TipoTratamento=4}" only when the TEF name is "SITEF" and the
        ' HabilitarCieloPremia flag is set; otherwise it is empty. DataFiscal uses the machine's
        ' short date format.
        Dim NovaTransacao As New BellaTo.TransacaoTef With {
            .Operacao = codigoOperacao,
            .OperadorVenda = Configuracoes.Config.ConfigUsuarioNome,
            .DataFiscal = DateTime.Now.ToShortDateString,
            .NumeroDocumento = coo,
            .Restricoes = IIf(Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" And Config.ConfiguracaoTefDll.HabilitarCieloPremia, "{TipoTratamento=4}", String.Empty),
            .Valor = FormataPreco(totalTransacao.ToString)
            }

        tef.IniciarTransacao(NovaTransacao)
    End Sub

    ''' <summary>
    ''' Payment overload: the operation is the chosen FormaPagamento and the value is
    ''' pagamentoTef.ValorPago. It must therefore run after ApresentarTelaInteracaoTefViaDll has
    ''' filled both fields.
    ''' </summary>
    Private Sub IniciarTransacaoTefViaDll(ByVal tef As ITef, ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal coo As String)
        Dim NovaTransacao As New BellaTo.TransacaoTef With {
            .Operacao = pagamentoTef.FormaPagamento,
            .OperadorVenda = Configuracoes.Config.ConfigUsuarioNome,
            .DataFiscal = DateTime.Now.ToShortDateString,
            .NumeroDocumento = coo,
            .Restricoes = IIf(Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" And Config.ConfiguracaoTefDll.HabilitarCieloPremia, "{TipoTratamento=4}", String.Empty),
            .Valor = FormataPreco(pagamentoTef.ValorPago.ToString)
            }

        ' HorarioFiscal is set only in this overload, from the short time string.
        NovaTransacao.HorarioFiscal = DateTime.Now.ToShortTimeString
        ' For "AUTTAR" the fiscal date is replaced by the fixed yyyyMMdd form, so it no longer
        ' depends on the regional date format.
        If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
            NovaTransacao.DataFiscal = DateTime.Now.ToString("yyyyMMdd")
        End If
        tef.IniciarTransacao(NovaTransacao)
    End Sub

    ''' <summary>
    ''' Runs the transaction and, on success, copies the card brand, receipts and host NSU into
    ''' pagamentoTef, then returns that same object. On failure it returns Nothing. With
    ''' cancelamento True it also prints the receipts and, for the "AUTTAR" name, confirms the
    ''' transaction.
    ''' </summary>
    Private Function ProcessarTransacaoTefViaDll(ByVal tef As ITef, ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal guidVenda As Guid, ByVal cancelamento As Boolean, ByVal numeroMesa As String, ByVal coo As String) As BellaTo.PagamentoTefDll
        ' TipoTransacao is 1 for the administrative and via-administradora payment forms, and 2
        ' for every other form.
        Dim tipoprocessameto As Integer = 2

        If pagamentoTef.FormaPagamento = BellaTo.Enumerator.FormaPagamentoEnum.FormaPagamentoAdministrativo Or
                pagamentoTef.FormaPagamento = BellaTo.Enumerator.FormaPagamentoEnum.ViaAdministradora Then
            tipoprocessameto = 1
        End If
        Dim ProcessoTransacaoTef As ProcessoTransacaoTef = New ProcessoTransacaoTef With {
            .TipoTransacao = tipoprocessameto,
            .codigoOperador = Configuracoes.Config.ConfigUsuarioCodigo
        }

        Dim resultadoVenda As RetornoTransacao = tef.ProcessarTransacao(ProcessoTransacaoTef)
        Dim resultadostef As ResultadoTransacaoTEF
        ' A Nothing result is returned as Nothing without a log entry, unlike a result whose
        ' Sucesso is False.
        If resultadoVenda Is Nothing Then
            Return Nothing
        End If
        If Not resultadoVenda.Sucesso Then
            GravarLogErroTef(resultadoVenda, pagamentoTef, numeroMesa, coo, guidVenda)
            Return Nothing
        Else
            pagamentoTef.DescricaoBandeiraCartao = resultadoVenda.DescricaoBandeiraCartao
            pagamentoTef.CodigoBandeiraCartao = resultadoVenda.CodigoBandeiraCartao
            pagamentoTef.ComprovanteCliente = resultadoVenda.ComprovanteCliente
            pagamentoTef.ComprovanteEstabelecimento = resultadoVenda.ComprovanteEstabelecimento
            pagamentoTef.GuidVenda = guidVenda
            pagamentoTef.nsuHost = resultadoVenda.NsuHost
            ' Only callers passing cancelamento True print here; the sale loop passes False.
            If cancelamento Then

                ' MODO_SISTEMA 5, 3 or 11 prints the receipts as a non-fiscal TEF voucher; any
                ' other mode prints each copy as a separate management report on the ECF.
                If Config.MODO_SISTEMA = 5 Or Config.MODO_SISTEMA = 3 Or Config.MODO_SISTEMA = 11 Then
                    resultadostef = New ResultadoTransacaoTEF

                    resultadostef.Comprovantes = New List(Of ComprovanteTEF)

                    ' The client copy is always added; its text is prefixed with a title line and
                    ' CR LF.
                    resultadostef.Comprovantes.Add(New ComprovanteTEF With
                                                   {
                                                   .MensagemFormatada = "Via Cliente:" & Chr(13) & Chr(10) & resultadoVenda.ComprovanteCliente,
                                                   .Mensagem = New String() {"Via Cliente:" & Chr(13) & Chr(10) & resultadoVenda.ComprovanteCliente},
                                                   .TipoVia = TipoViaComprovanteTEF.ViaCliente
                                                   })

                    ' The establishment copy is added only when NumeroVias is above 1, whereas the
                    ' ECF branch below always prints both copies.
                    If Config.ConfiguracaoTefDll.NumeroVias > 1 Then

                        resultadostef.Comprovantes.Add(New ComprovanteTEF With
                                                      {
                                                      .MensagemFormatada = "Via Estabelecimento:" & Chr(13) & Chr(10) & resultadoVenda.ComprovanteEstabelecimento,
                                                       .Mensagem = New String() {"Via Estabelecimento:" & Chr(13) & Chr(10) & resultadoVenda.ComprovanteEstabelecimento},
                                                       .TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento
                                                       })

                    End If

                    ' Prints the assembled vouchers using the local data connection and ComCLS's
                    ' current non-fiscal document number and series, passing the cancelamento flag
                    ' through.
                    ComCLS.ComprovanteTEFNaoFiscalImprime(Config.ConexaoDadosLocal, "CAIXA", "C:\ms\misterchefnet\misterchefnet.ini", resultadostef, ComCLS.NumeroBNF, ComCLS.SerieBNF, 1, cancelamento)

                Else
                    'imprimir em 1 via cada

                    'imprime via cliente
                    UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, resultadoVenda.ComprovanteCliente, "ADM. TEF", Config.ConfigEstado, ComCLS.comTempECF,
                              Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero,
                             ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "")

                    'imprime via estabelecimento
                    UsarECF.ImprimeRelatorioGerencialECF(Config.Config_Perifericos_Modelo_ECF, resultadoVenda.ComprovanteEstabelecimento, "ADM. TEF", Config.ConfigEstado, ComCLS.comTempECF,
                              Config.Config_Perifericos_Serie_ECF, Config.ConexaoDadosLocal, Config.Config_Data_Movimento_ECF, Config.CaixaNumero,
                             ClasseFuncoesGerais.ConfigLoja, Config.Config_Perifericos_Numero_ECF, True, ComCLS.Verifica_GECF_Remoto(), True, "")
                End If

                ' Confirmation with code "01" is sent only for "AUTTAR", and only after the
                ' receipts are printed on this path.
                If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "AUTTAR" Then
                    ConfirmarTransacaoTefViaDll(tef, "", True, "01")
                End If
            End If
            ' The pagamentoTef instance passed in is returned, now filled with the approval data.
            Return pagamentoTef
        End If
    End Function

    ''' <summary>
    ''' Stores one failed transaction through TefErro_Insert. Each value is formatted by a Util
    ''' banco helper, in this order: table number, payment coupon, COO, cash date, return code,
    ''' message, total, paid value, user, sale GUID, terminal and the upper-cased sale form name.
    ''' </summary>
    Public Sub GravarLogErroTef(ByVal retorno As RetornoTransacao, ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal numeroMesa As String, ByVal coo As String, ByVal guidVenda As Guid)
        Dim sql As String = "TefErro_Insert {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9}, {10}, {11}"

        sql = String.Format(sql,
                            Util.Numero.banco(numeroMesa, False),
                            Util.Numero.banco(Config.CupomPgto, False),
                            Util.Numero.banco(coo, False),
                            Util.Data.banco(Config.ConfigDataCaixa, False),
                            Util.Numero.banco(retorno.CodigoRetorno, False),
                            Util.Texto.banco(retorno.MensagemRetorno, 0, False),
                            Util.Numero.banco(pagamentoTef.ValorTotal, False),
                            Util.Numero.banco(pagamentoTef.ValorPago, False),
                            Util.Texto.banco(Config.ConfigUsuarioNome, 0, False),
                            Util.Texto.banco(guidVenda.ToString, 0, False),
                            Util.Numero.banco(Config.TerminalNumero, False),
                            Util.Texto.banco(ComCLS.FrmVenda.ToUpper, 0, False))
        ' Runs on the main data connection, with the TemWEB setting passed through to DBUtil.
        DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False)
    End Sub

    ''' <summary>
    ''' Loads a sale's stored TEF payments and shows them in ListaDetalhesTef. It returns False
    ''' without touching the list when valorPagoOutrasFormas already equals Total, and True after
    ''' loading otherwise. On an exception it logs and returns False.
    ''' </summary>
    Public Function ListaPagamentoTefViaDll(ByVal guidVenda As Guid, ByVal valorPagoOutrasFormas As Decimal, ByRef Total As Decimal, ByRef ListaDetalhesTef As ListView) As Boolean
        Dim pagamentoTef As New BellaTo.PagamentoTefDll
        Dim listaPagamentoTef As New List(Of BellaTo.PagamentoTefDll)

        Try
            If valorPagoOutrasFormas = C_decCampo(Total) Then
                Return False
            End If
            listaPagamentoTef = PreencherListaPagamentoTefViaDll(listaPagamentoTef, guidVenda)

            ' With no stored payments nothing is added to the ListView, but the shared total is
            ' still reset below.
            If listaPagamentoTef.Count > 0 Then
                PreencherDadosPagamentoTefViaDll(pagamentoTef, listaPagamentoTef, ListaDetalhesTef, Total)
            End If
            ' Resetting totalTefDll makes the next payment screen propose the full Total, since
            ' ApresentarTelaInteracaoTefViaDll subtracts this value.
            totalTefDll = 0
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Sale payment entry point: takes one TEF payment per pass until the paid TEF amount reaches
    ''' Total, building a fresh ITef and reconnecting on each pass. Any refused step (connection,
    ''' screens, PIN pad, transaction or database save) returns False at once. EntrgaProgramada and
    ''' form are ByRef but only read here.
    ''' </summary>
    Public Function ProcessarTefViaDll(ByVal coo As String, ByVal guidVenda As Guid, ByVal valorPagoOutrasFormas As Decimal, ByVal valorPagoTef As Decimal, ByRef Total As Decimal, ByRef form As Form, ByRef EntrgaProgramada As Boolean, ByVal numeroMesa As String) As Boolean
        Dim pagamentoTef As New BellaTo.PagamentoTefDll
        Dim listaPagamentoTef As New List(Of BellaTo.PagamentoTefDll)
        Try
            ClasseFuncoesGerais.KeyBloqueado(False)
            ' There is nothing to charge when other forms already cover exactly Total, or when
            ' Total is zero.
            If valorPagoOutrasFormas = C_decCampo(Total) Or C_decCampo(Total) = 0 Then
                Return False
            End If

            'Do loop para cada 1 pagamento via tef
            Do While (listaPagamentoTef.Sum(Function(value) value.ValorPago) + pagamentoTef.ValorPago) - (valorPagoTef) < C_decCampo(Total)
                Dim tef As ITef
                'Auttar ou Sitef
                If Config.ConfiguracaoTefDll.NomeTef.ToUpper = "SITEF" Then
                    tef = New Sitef(Configuracoes.Config.DtBandeirasCartao, form, frmCalculadora)
                Else
                    tef = New Auttar(Configuracoes.Config.DtBandeirasCartao, form, frmCalculadora)
                End If

                'Inicia a comunicação com o TEF 
                If Not IniciarComunicacaoTefViaDll(tef) Then
                    Return False
                End If

                ' The stored list is reloaded on each pass; it is the list that the payment
                ' screen, GravarDadosTefViaDll and the loop test all sum.
                listaPagamentoTef = PreencherListaPagamentoTefViaDll(listaPagamentoTef, guidVenda)
                'Apresentar as Telas de interação com o usuário dentro da DLL
                If Not ApresentarTelaInteracaoTefViaDll(tef, pagamentoTef, listaPagamentoTef, False, Total) Then
                    Return False
                End If

                ' The PIN pad check runs after the screens, so a missing PIN pad is only caught
                ' once value and form are chosen.
                If Not tef.VerificaPinPad Then
                    Return False
                End If
                'iniciar a transação tef
                IniciarTransacaoTefViaDll(tef, pagamentoTef, coo)

                'Processar a transação TEF 
                pagamentoTef = ProcessarTransacaoTefViaDll(tef, pagamentoTef, guidVenda, False, numeroMesa, coo)
                ' A Nothing result, whether refused or empty, ends the sale loop; refused results
                ' were already logged by ProcessarTransacaoTefViaDll.
                If pagamentoTef Is Nothing Then
                    Return False
                End If
                form.Refresh()

                'grava no bd as informações referente a transação tef
                If Not GravarDadosTefViaDll(pagamentoTef, listaPagamentoTef, coo, guidVenda, EntrgaProgramada, valorPagoTef, False) Then
                    Return False
                End If
            Loop
            ' Reached only when the loop test fails, meaning the TEF sum net of valorPagoTef is at
            ' least Total.
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, form, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Saves one approved payment through PagamentoTefDll_Gravar and updates totalTefDll. The total
    ''' is updated before the query runs, so it changes even when the save returns False.
    ''' </summary>
    Public Function GravarDadosTefViaDll(ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal listaPagamentoTef As List(Of BellaTo.PagamentoTefDll), ByVal coo As String, ByVal guidVenda As Guid, ByVal EntrgaProgramada As Boolean, ByVal valorPagoTef As Decimal, ByVal recebimentoComanda As Boolean) As Boolean
        Dim sql As String = "[PagamentoTefDll_Gravar] {0}, {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, {9},{10},{11} "
        sql = String.Format(sql, Util.Numero.banco(pagamentoTef.ValorPago, False),
                            Util.Numero.banco(pagamentoTef.ValorTotal, False),
                            Util.Texto.banco(guidVenda.ToString, 0, False),
                            Util.Numero.banco(pagamentoTef.FormaPagamento, False),
                            Util.Texto.banco(pagamentoTef.DescricaoBandeiraCartao, 0, False),
                            Util.Texto.banco(pagamentoTef.CodigoBandeiraCartao, 0, False),
                            Util.Texto.banco(pagamentoTef.ComprovanteCliente, 0, False),
                            Util.Texto.banco(pagamentoTef.ComprovanteEstabelecimento, 0, False),
                            Util.Texto.banco(pagamentoTef.nsuHost, 0, False),
                            Util.Texto.banco(coo, 0, False),
                            Util.Booleano.banco(EntrgaProgramada),
                            Util.Booleano.banco(recebimentoComanda))

        ' totalTefDll becomes this payment plus the stored list minus valorPagoTef. For example,
        ' 40 + 60 - 0 gives 100, so the next proposed value would be 0.
        totalTefDll = (pagamentoTef.ValorPago + listaPagamentoTef.Sum(Function(value) value.ValorPago)) - valorPagoTef
        ' The Boolean from DBUtil is returned as is; a False stops the sale loop.
        Return DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False)
    End Function

    ''' <summary>
    ''' Rebuilds the shared CartoesCredito list from the stored payments and appends one row per
    ''' card to ListaDetalhesTef. It returns False at the first row that AddListaDetalhesTouch
    ''' rejects.
    ''' </summary>
    Private Function PreencherDadosPagamentoTefViaDll(ByVal pagamentoTef As BellaTo.PagamentoTefDll, ByVal listaPagamentoTef As List(Of BellaTo.PagamentoTefDll), ByRef ListaDetalhesTef As ListView, ByRef Total As Decimal) As Boolean


        ' Sets totalTefDll to the price-formatted sum of pagamentoTef and the stored payments.
        totalTefDll = C_decCampo(FormataPreco(pagamentoTef.ValorPago + listaPagamentoTef.Sum(Function(value) value.ValorPago)))

        Dim itemSelecionado As New ClassesMisterChefNet.CartaoCredito
        Dim cartao As New ClassesMisterChefNet.CartaoCredito

        ' CartoesCredito is replaced, not appended to, so earlier entries are dropped on every
        ' call.
        CartoesCredito = New List(Of ClassesMisterChefNet.CartaoCredito)

        If listaPagamentoTef.Count > 0 Then

            For I = 0 To listaPagamentoTef.Count - 1
                itemSelecionado = New ClassesMisterChefNet.CartaoCredito
                ' The card is resolved from the brand code, the brand description and the
                ' payment-type text. Only CartaoNome and CartaoCod are taken from the result;
                ' value and form come from the stored payment.
                cartao = ComCLS.ObterCodigoCartaoCredito(listaPagamentoTef(I).CodigoBandeiraCartao, listaPagamentoTef(I).DescricaoBandeiraCartao, RetornaTextoTipoPagamento(listaPagamentoTef(I).FormaPagamento))

                itemSelecionado.CartaoValor = listaPagamentoTef(I).ValorPago
                'Selecionando o modo de pagamento
                itemSelecionado.Credito = listaPagamentoTef(I).FormaPagamento
                itemSelecionado.TefPorDll = True
                itemSelecionado.CartaoNome = cartao.CartaoNome
                itemSelecionado.CartaoCod = cartao.CartaoCod

                CartoesCredito.Add(itemSelecionado)
            Next

        End If

        For Each itemSelecionado In CartoesCredito
            ' Each card row is added with the "D" argument and the card value; rows added before a
            ' failing one stay in the ListView.
            If Not AddListaDetalhesTouch(ListaDetalhesTef, itemSelecionado.CartaoNome, itemSelecionado.CartaoValor, "D", "", "", False, True) Then
                Return False
            End If
        Next

        Return True
    End Function
#End Region
#End Region

End Module
