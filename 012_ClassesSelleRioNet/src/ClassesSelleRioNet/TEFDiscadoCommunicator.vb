' Drives an external card-payment manager through file exchange. Each request is written as
' "ccc-ccc = value" lines to intpos.tmp and renamed onto the configured request file. The manager
' answers first with an intpos.sts acknowledgment and then with the configured response file.
' Responses are parsed into RegistroRetornoGP records and copied into a database table, so a sale
' left unconfirmed can later be confirmed (CNF) or annulled (NCN) from the stored records by
' VerificarPendencias. A payment runs validation, the manager check, the CRT/CHQ request and
' ConfirmarTransacao in that order. The identifier written into each request is kept in
' Numero_Gerado and must match the one echoed in the response.
Option Strict Off
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports ClassesSelleRioNet.Configuracoes
Imports Util
Imports Util.Conversoes

Namespace ClassesMisterChefNet
''' <summary>
''' Declared MustInherit, so only a subclass can be created; its Overridable members let a subclass
''' change request templates, receipt extraction, the confirmation rule for administrative
''' operations and manager start-up.
''' </summary>
Public MustInherit Class TEFDiscadoCommunicator
    Inherits TEFCommunicatorBase
    Implements ITEFCommunicator

    ''' <summary>
    ''' Used only to format amounts with a decimal comma, which CriarTemplateVenda then strips to
    ''' get an integer in cents.
    ''' </summary>
    Protected CULTURA_PTBR As New CultureInfo("pt-BR")
    ''' <summary>
    ''' Field codes of the "ccc-ccc = value" protocol. Every request and response line starts with
    ''' one of these seven-character codes, which is why
    ''' CompararIdentificacaoArquivoSolicitacaoArquivoRetorno compares the first seven characters of
    ''' a line.
    ''' </summary>
    Protected Const CODIGO_TIPO_OPERACAO As String = "000-000"
    Protected Const CODIGO_TIPO_TRANSACAO As String = "011-000"
    Protected Const CODIGO_IDENTIFICACAO_TRANSACAO As String = "001-000"
    Protected Const CODIGO_VALOR_TROCO As String = "200-000"
    Protected Const CODIGO_VALOR_TOTAL_COM_DESCONTO As String = "210-081"
    Protected Const CODIGO_STATUS_TRANSACAO As String = "009-000"
    Protected Const CODIGO_NSU As String = "012-000"
    ''' <summary>
    ''' Cut-line position for the single receipt copy; ExtrairVias029 reads it into LinhaCorte.
    ''' </summary>
    Protected Const CODIGO_LINHA_CORTE_VIA_UNICA As String = "028-001"
    Protected Const CODIGO_VALOR_TOTAL_TRANSACAO As String = "003-000"
    Protected Const CODIGO_MENSAGEM_OPERADOR As String = "030-000"
    ''' <summary>
    ''' Receipt line count; VerificarStatusTransacao requires a positive value for any operation
    ''' other than CHQ.
    ''' </summary>
    Protected Const CODIGO_QUANTIDADE_LINHA_COMPROVANTE_29 As String = "028-000"
    Protected Const CODIGO_INDICADOR_TRATAMENTO_CIELO_PREMIA As String = "701-034"
    Protected Const CODIGO_SOFTWARE_HOUSE As String = "210-084"
    ''' <summary>
    ''' Identifier of the last request built by the sale, confirmation or cancellation template.
    ''' ConfirmarIdentificadorTransacao compares the response's 001-000 against it, so the template
    ''' must run before the response is checked.
    ''' </summary>
    Protected Numero_Gerado As String = ""

    Protected Sub New(ComCLS As ClasseFuncoesGerais, configuracao As ConfiguracaoTEF)
        MyBase.New(ComCLS, configuracao)
    End Sub

    ''' <summary>
    ''' Throws when the request directory is missing. Returns False when the user declines to drop a
    ''' leftover response. Otherwise it keeps starting the manager until the activity probe
    ''' succeeds; the loop ends only through that success or through the exception the probe raises
    ''' when the manager executable is absent.
    ''' </summary>
    Public Function VerificarStatusGerenciadorTEF() As Boolean Implements ITEFCommunicator.VerificarStatusGerenciadorTEF
        '' Verifica existencia de diretorio definido para requisição padrão
        If Not Directory.Exists(Me.Configuracao.DiretorioRequisicao) Then
            Throw New Exception("Erro ao verificar se o gerenciador padrão está ativo ! Verifique se o TEF/SiTEF está iniciado e configurado !")
        End If

        Dim transacaoLiberada As Boolean = Me.VerificarSemOperacaoPendentes()
        If Not transacaoLiberada Then
            Return False
        End If

        Do Until Me.VerificarGerenciadorPadraoAtivo()
            Me.IniciarGerenciadorPadrao()
        Loop

        Return True
    End Function
    ''' <summary>
    ''' Each step returns Nothing to abort. On any exception the exchange files and stored records
    ''' are cleared and the message shown, and the function ends with Nothing, so callers must treat
    ''' Nothing as failure. GerarRequisicaoTransacao must precede ConfirmarTransacao because the
    ''' sale template sets Numero_Gerado.
    ''' </summary>
    Public Function EfetuarPagamento(transacao As TransacaoTEF) As ResultadoTransacaoTEF Implements ITEFCommunicator.EfetuarPagamento
        Try
            If Not Me.ValidarTransacao(transacao) Then Return Nothing
            If Not Me.VerificarStatusGerenciadorTEF() Then Return Nothing
            If Not Me.GerarRequisicaoTransacao(transacao) Then Return Nothing
            Return Me.ConfirmarTransacao(transacao)
        Catch ex As Exception
            LimparArquivosTEF()
            ExibirMensagemBox(ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Sends a CNF built from the records stored in the database table. The write-and-rename is
    ''' repeated until the manager acknowledges with intpos.sts; when no acknowledgment appears, the
    ''' manager is started and the request resent. Template exceptions (missing 010-000 or NSU)
    ''' reach the caller as TEFException, and the outer Finally clears files and the stored table
    ''' either way.
    ''' </summary>
    Public Function ConcluirTransacaoPendente() As Boolean Implements ITEFCommunicator.ConcluirTransacaoPendente
        Try
            If Not Me.VerificarGerenciadorPadraoAtivo() Then Return False
            '' solucao NSU
            Dim nomeArquivoRequisicao As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
            Dim nomeArquivoRetorno As String = String.Format("{0}\intpos.sts", Me.Configuracao.DiretorioRetorno)
            ''
            Me.RemoverArquivo(nomeArquivoRetorno)
            Try
                Do
                    If Not Util.FileIO.GravaArquivoTexto(nomeArquivoRequisicao, CriarTemplateConfirmacaoTransacao(Me.RecuperarRetornoTEF)) Then
                        Throw New TEFException("Problemas no TEF !")
                    End If
                    Me.RenomearArquivo(nomeArquivoRequisicao, Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
                    ' Only the acknowledgment is awaited here; the manager's full response file is
                    ' not read.
                    If Me.CaputuraRetorno(nomeArquivoRetorno).Sucesso Then
                        Return True
                    ElseIf Not IO.File.Exists(nomeArquivoRetorno) Then
                        Me.IniciarGerenciadorPadrao()
                    End If
                Loop

            Finally
                ' This also empties the stored-record table, so a caller that wants to act on
                ' those records again has to save them again.
                Me.LimparArquivosTEF()
            End Try
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Works like ConcluirTransacaoPendente but sends NCN. ValidarCancelamento throws before
    ''' anything is written when the stored records lack the total (003-000) or a non-blank NSU.
    ''' </summary>
    Public Function AnularTransacaoPendente() As Boolean Implements ITEFCommunicator.AnularTransacaoPendente
        Try
            If Not Me.VerificarGerenciadorPadraoAtivo() Then Return False
            Dim retorno As List(Of RegistroRetornoGP) = Me.RecuperarRetornoTEF
            Me.ValidarCancelamento(retorno)
            Dim nomeArquivoRetorno As String = String.Format("{0}\intpos.sts", Me.Configuracao.DiretorioRetorno)
            ' Old response and acknowledgment files are removed so that only files produced for
            ' this cancellation are read.
            Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
            Me.RemoverArquivo(nomeArquivoRetorno)
            Dim nomeArquivoRequisicao As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
            Try
                Do
                    If Not Util.FileIO.GravaArquivoTexto(nomeArquivoRequisicao, Me.CriarTemplateCancelamentoTransacao(retorno)) Then
                        Throw New TEFException("Problemas no TEF !")
                    End If
                    Me.RenomearArquivo(nomeArquivoRequisicao, Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
                    If Me.CaputuraRetorno(nomeArquivoRetorno).Sucesso Then
                        Return True
                    ElseIf Not IO.File.Exists(nomeArquivoRetorno) Then
                        Me.IniciarGerenciadorPadrao()
                    End If
                Loop

            Finally
                Me.LimparArquivosTEF()
            End Try
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Settles what an earlier run left behind. A response file still on disk is parsed and stored
    ''' first. If the stored records then show a CRT, a CNF, or an ADM that
    ''' VerificarOperacaoAdministrativaRequerConfirmacao accepts, the manager is brought up. Unless
    ''' every operation record is CNF, a confirmation is then sent. On success the operator gets the
    ''' NSU so the last receipt can be reprinted; any other exception sets Sucesso to False.
    ''' </summary>
    Public Function VerificarPendencias() As ResultadoTransacaoTEF Implements ITEFCommunicator.VerificarPendencias
        Dim _resultado As New ResultadoTransacaoTEF
        Try
            _resultado.Sucesso = True
            If IO.File.Exists(Configuracao.NomeCompletoArquivoPadraoRetorno) Then
                '' tratar arquivoRetorno ( Gerenciador Padrão )
                Dim _retornoGP = Me.TratarArquivoRetorno
                ' The parsed response is stored only when its first record is something other than
                ' the 000-000 operation line.
                If _retornoGP IsNot Nothing AndAlso _retornoGP.Count > 0 AndAlso _retornoGP.First.Codigo <> CODIGO_TIPO_OPERACAO Then
                    '' gravar retorno do arquivo
                    Me.SalvarRetornoTEF(_retornoGP)
                End If
            End If
            '' verificar se existe alguma transação pendente
            Dim retornoGP As List(Of RegistroRetornoGP) = Me.RecuperarRetornoTEF
            If retornoGP IsNot Nothing AndAlso retornoGP.Count > 0 Then
                '' confirmar pendencias
                If retornoGP.Any(Function(item) (item.Codigo = CODIGO_TIPO_OPERACAO And (item.Conteudo = "CRT" Or item.Conteudo = "CNF"))) _
                OrElse (retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo = "ADM") _
                    AndAlso Me.VerificarOperacaoAdministrativaRequerConfirmacao(retornoGP)) Then
                    ' The manager must be running before a CNF or NCN can be exchanged.
                    While Not Me.VerificarGerenciadorPadraoAtivo()
                        Me.IniciarGerenciadorPadrao()
                    End While
                    If retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo <> "CNF") Then
                        Try
                            ' The NSU is taken before ConcluirTransacaoPendente runs because that
                            ' call's cleanup empties the stored table. SingleOrDefault throws if
                            ' the records hold more than one 012-000 line.
                            Dim nsu = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_NSU)
                            If Me.ConcluirTransacaoPendente Then
                                '' definir MensagensComprovante
                                Dim msgOperador As New StringBuilder
                                msgOperador.AppendLine("Ultima Transação foi efetuada, Favor reimprimir ultimo cupom.")
                                msgOperador.AppendLine(String.Format("NSU = ({0})", nsu.Conteudo))
                                msgOperador.AppendLine("Caso seja CIELO utilize os seis (6) últimos dígito.")
                                _resultado.MensagemOperador = msgOperador.ToString
                            End If
                        Catch ex As TEFException
                            ' ConcluirTransacaoPendente has already cleared the table in its
                            ' Finally, so the records are written back before
                            ' AnularTransacaoPendente reads them to build the NCN.
                            Me.SalvarRetornoTEF(retornoGP)
                            Me.AnularTransacaoPendente()
                        End Try
                    End If
                End If
            End If

            '' limpar arquivos temporários
            Me.LimparArquivosTEF()
        Catch ex As Exception
            _resultado.Sucesso = False
            ExibirMensagemBox(ex.Message, MsgBoxStyle.Critical)
        Finally
        End Try
        Return _resultado
    End Function
    ''' <summary>
    ''' Opens the manager's administrative menu (ADM) and, after the acknowledgment, waits with no
    ''' time limit for its response. When the result carries an NSU, RequererConfirmacao is set and
    ''' the files and stored records are left in place so a later confirmation can find them.
    ''' Otherwise they are cleared in the Finally, which also runs after the Return inside the Try.
    ''' </summary>
    Public Function IniciarAdministradorTEF() As ResultadoTransacaoTEF Implements ITEFCommunicator.IniciarAdministradorTEF
        ''
        Dim resultado As New ResultadoTransacaoTEF
        Dim nomeCompletoARQUIVO_REQUISICAO As String
        Dim nomeCompletoARQUIVO_STS As String
        Dim _respostGP As List(Of RegistroRetornoGP)
        ''
        Me.VerificarGerenciadorPadraoAtivo()
        ''
        nomeCompletoARQUIVO_REQUISICAO = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
        nomeCompletoARQUIVO_STS = String.Format("{0}\intpos.sts", Me.Configuracao.DiretorioRetorno)
        Try
            ' The request is written under a temporary name and then renamed, so the final request
            ' name appears only after the whole content has been written.
            If Not Util.FileIO.GravaArquivoTexto(nomeCompletoARQUIVO_REQUISICAO, Me.CriarTemplateChamadaAdministrador) Then
                Throw New TEFException("Problemas no TEF !")
            End If
            '' renomear arquivo ( não criando o arquivo com nome definitivo para evitar possíveis problemas )
            Me.RenomearArquivo(nomeCompletoARQUIVO_REQUISICAO, Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
            '' aguardar resposta do gerenciador
            If Not Me.AguardarRetornoTransacao() Then
                Throw New TEFException("Problemas no TEF !")
            End If
            '' tratar resposta
            _respostGP = Me.TratarArquivoRetorno()
            '' atualizar retorno TEF
            Me.SalvarRetornoTEF(_respostGP)
            '' verificar status da transação
            resultado = Me.VerificarStatusTransacao(resultado, _respostGP)
            If resultado.Sucesso Then
                ' In the base class this is true when the response holds a non-blank NSU
                ' (012-000).
                resultado.RequererConfirmacao = Me.VerificarOperacaoAdministrativaRequerConfirmacao(_respostGP)
                resultado = Me.CarregarImpressos(resultado, _respostGP)
            End If
            Return resultado
        Catch ex As Exception
            '' exibir mensagem de erro
            resultado.Sucesso = False
            ExibirMensagemBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If resultado Is Nothing OrElse Not resultado.RequererConfirmacao Then
                Me.LimparArquivosTEF()
            End If
        End Try
        Return resultado
    End Function
    ''' <summary>
    ''' Activity probe: clears the request, acknowledgment and Ativo.001 files, sends an ATV request
    ''' and waits about seven seconds. Either an acknowledgment or an Ativo.001 file counts as
    ''' active. When neither appears, a missing manager executable raises an exception, while an
    ''' existing one returns False so the caller can start it.
    ''' </summary>
    Protected Overridable Function VerificarGerenciadorPadraoAtivo() As Boolean
        Dim gpPendente As Boolean
        Dim nomeArquivoRequisicao As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
        Dim nomeArquivoRetorno As String = String.Format("{0}\intpos.sts", Me.Configuracao.DiretorioRetorno)
        Dim arquivoAtivo001 As String = String.Format("{0}\Ativo.001", Me.Configuracao.DiretorioRetorno)
        ' ForcarRemoverArquivo loops until each file is gone, so a leftover acknowledgment from an
        ' earlier exchange cannot be taken as this probe's answer.
        Me.ForcarRemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
        Me.ForcarRemoverArquivo(nomeArquivoRetorno)
        Me.ForcarRemoverArquivo(arquivoAtivo001)
        If ComCLS.WriteFileIO(nomeArquivoRequisicao, Me.CriarTemplateTEFAtivo(), True) Then
            Me.RenomearArquivo(nomeArquivoRequisicao, Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
        Else
            Throw New Exception("Erro ao verificar se o gerenciador padrão está ativo !")
        End If
        Dim retorno = Me.CaputuraRetorno(nomeArquivoRetorno)
        gpPendente = retorno.Sucesso OrElse IO.File.Exists(arquivoAtivo001)

        If gpPendente Then
            Return True
        Else
            If Not IO.File.Exists(Me.Configuracao.NomeCompletoAplicativoGerenciador) Then
                Throw New Exception("O gerenciador padrão não foi encontrado !")
            Else
                Return False
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs after the sale request has been renamed into place. It waits for the response, stores
    ''' it, checks that 001-000 echoes Numero_Gerado and that the status is approved, then fills
    ''' change, discount and receipts. Failures before the status check throw TEFException, which
    ''' EfetuarPagamento catches.
    ''' </summary>
    Private Function ConfirmarTransacao(transacao As TransacaoTEF) As ResultadoTransacaoTEF
        Dim resultado As New ResultadoTransacaoTEF
        resultado.Transacao = transacao

        '' aguardar confirmação da transação
        If Not AguardarRetornoTransacao() Then
            Throw New TEFException("Problemas no TEF !")
        End If
        '' tratar retorno
        Dim _retornoGP = Me.TratarArquivoRetorno
        If Not Me.SalvarRetornoTEF(_retornoGP) Then
            Throw New TEFException("Arquivo de resposta não encontrado !")
        End If
        If Not Me.ConfirmarIdentificadorTransacao(_retornoGP) Then
            Throw New TEFException("Problemas no identificador do TEF !")
        End If
        resultado = Me.VerificarStatusTransacao(resultado, _retornoGP)
        If resultado.Sucesso Then
            ' RequererConfirmacao tells the caller the sale still needs a CNF; the stored records
            ' are what VerificarPendencias works from if none is sent.
            resultado.RequererConfirmacao = True
            '' criar resultado
            resultado = Me.CarregarValoresRetorno(transacao, resultado, _retornoGP)
            resultado = Me.CarregarImpressos(resultado, _retornoGP)
            ' An approved result with no receipt lines counts as failure; cheque operations (CHQ)
            ' are exempt.
            If (resultado.Comprovantes Is Nothing OrElse resultado.Comprovantes.Count = 0) And Not _retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo = "CHQ") Then
                resultado.Sucesso = False
            End If
        End If
        Return resultado
    End Function
    ''' <summary>
    ''' Chooses at most one customer copy and one establishment copy. Customer: a CRT with 710-000
    ''' not "0" takes the 711 lines; otherwise 712-000 not "0" takes the 713 lines; otherwise a
    ''' ViaCliente from ExtrairVias029 is used. Establishment: a 714-000 not "0" takes the 715
    ''' lines, otherwise a ViaEstabelecimento from the vias. When neither copy was chosen, the
    ''' ViaUnica built from the 029 lines is used.
    ''' </summary>
    Private Function CarregarImpressos(resultado As ResultadoTransacaoTEF, retornoGP As List(Of RegistroRetornoGP)) As ResultadoTransacaoTEF
        ' Or evaluates both sides, but both are plain Nothing checks, so nothing is dereferenced.
        If resultado Is Nothing Or retornoGP Is Nothing Then
            Return resultado
        End If
        Dim vias As List(Of ComprovanteTEF)
        Dim viaCliente As ComprovanteTEF
        Dim viaEstabelecimento As ComprovanteTEF
        '' processar comprovantes
        resultado.Comprovantes = New List(Of ComprovanteTEF)
        '' extrair vias de comprovantes com controle de linha corte ( 029 ), [028 quantidade de linhas]
        vias = Me.ExtrairVias029(retornoGP)
        '' retornoGp
        ' 710-000 = 0 - Comprovante simplificado para consumidor
        ' 712-000 = 0 - Comprovante completo para consumidor
        ' 714-000 = 0 - Comprovante completo para o DL

        ' Caso TEF Dial ou privado (CIELO, SITEF, VISA, etc.)
        ' ======================================================================================
        ' TEF Dial
        ' Via Cliente : Quando enviado "Comprovante completo para consumidor"
        '               Código 027 enviado com a linha de leitura com código de barras 
        ' ======================================================================================
        ' Operação CRÉDITO 710
        If retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo.ToUpper = "CRT") _
            AndAlso retornoGP.Any(Function(item) (item.Codigo = "710-000") And Not (item.Conteudo = "0")) Then
            viaCliente = Me.ExtrairConteudoComprovante(retornoGP, "711")
            viaCliente.TipoVia = TipoViaComprovanteTEF.ViaCliente
        ElseIf retornoGP.Any(Function(item) (item.Codigo = "712-000") And Not (item.Conteudo = "0")) Then
            viaCliente = Me.ExtrairConteudoComprovante(retornoGP, "713")
            viaCliente.TipoVia = TipoViaComprovanteTEF.ViaCliente
        ElseIf vias.Any(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaCliente) Then
            viaCliente = vias.First(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaCliente)
        End If

        ' With a single configured copy only the customer receipt is taken; for example,
        ' QuantidadeVias = 1 with 714-000 = 1 still yields no establishment copy.
        If Configuracao.QuantidadeVias > 1 Then
            ' ou DL
            If retornoGP.Any(Function(item) (item.Codigo = "714-000") And Not (item.Conteudo = "0")) Then
                viaEstabelecimento = Me.ExtrairConteudoComprovante(retornoGP, "715")
                viaEstabelecimento.TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento
            ElseIf vias.Any(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento) Then
                viaEstabelecimento = vias.First(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaEstabelecimento)
            End If
        End If

        ' Example: a response with only 029 lines and no 710/712 flags yields just the single
        ' copy. Once a customer copy is found, the single copy is skipped even when it exists.
        If (viaCliente Is Nothing And viaEstabelecimento Is Nothing) And vias.Any(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaUnica) Then
            resultado.Comprovantes.Add(vias.First(Function(item) item.TipoVia = TipoViaComprovanteTEF.ViaUnica))
        Else
            If viaCliente IsNot Nothing Then
                resultado.Comprovantes.Add(viaCliente)
            End If
            If viaEstabelecimento IsNot Nothing Then
                resultado.Comprovantes.Add(viaEstabelecimento)
            End If
        End If
        Return resultado
    End Function
    ''' <summary>
    ''' Overridable entry point that applies no extra filter to the matched records.
    ''' </summary>
    Protected Overridable Function ExtrairConteudoComprovante(documento As List(Of RegistroRetornoGP), codigoRegistro As String) As ComprovanteTEF
        Return Me.ExtrairConteudoComprovante(documento, codigoRegistro, Nothing)
    End Function
    ''' <summary>
    ''' Collects, in document order, the content of every record whose code starts with the prefix,
    ''' trimming surrounding quotes; for example, "029" matches 029-001 and 029-002.
    ''' MensagemFormatada joins those lines with line breaks. With no match, Mensagem is an empty
    ''' array and MensagemFormatada an empty string.
    ''' </summary>
    Protected Function ExtrairConteudoComprovante(documento As List(Of RegistroRetornoGP), codigoRegistro As String, filtro As Func(Of RegistroRetornoGP, Boolean)) As ComprovanteTEF
        Dim comprovante As New ComprovanteTEF With {.Mensagem = (From item As RegistroRetornoGP In documento _
                                                                Where item.Codigo.StartsWith(codigoRegistro) AndAlso If(filtro Is Nothing, True, filtro(item)) Select item.Conteudo.Trim(""""c)).ToArray}
        '' definir MensagemFormatada
        comprovante.MensagemFormatada = String.Join(vbNewLine, comprovante.Mensagem)
        Return comprovante
    End Function
    ''' <summary>
    ''' Change (200-000) and discount are zero when the field is missing or not numeric. The
    ''' discount is the requested amount minus the total-with-discount value (210-081).
    ''' SingleOrDefault throws when either code appears more than once.
    ''' </summary>
    Private Function CarregarValoresRetorno(transacao As TransacaoTEF, resultado As ResultadoTransacaoTEF, retornoGP As List(Of RegistroRetornoGP)) As ResultadoTransacaoTEF
        Dim retorno As RegistroRetornoGP
        If transacao Is Nothing Or resultado Is Nothing Then
            Return resultado
        End If
        '' extrair troco
        retorno = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_VALOR_TROCO)
        If retorno Is Nothing OrElse Not IsNumeric(retorno.Conteudo) Then
            resultado.Troco = 0
        Else
            resultado.Troco = Converters.C_decCampo(Me.ComCLS.VirgulaColoca(retorno.Conteudo))
        End If
        '' extrair valor desconto
        retorno = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_VALOR_TOTAL_COM_DESCONTO)
        If retorno Is Nothing OrElse Not IsNumeric(retorno.Conteudo) Then
            resultado.Desconto = 0
        Else
            Dim valorTotalComDesconto As Double = Converters.CDbl2(retorno.Conteudo)
            resultado.Desconto = transacao.ValorOperacao - valorTotalComDesconto
        End If
        Return resultado
    End Function
    ''' <summary>
    ''' Val compares the numbers, so "0042" and "42" match. On mismatch or absence, the response
    ''' file is deleted so it is not read again as this sale's answer.
    ''' </summary>
    Private Function ConfirmarIdentificadorTransacao(retornoGP As List(Of RegistroRetornoGP)) As Boolean
        Dim registro = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_IDENTIFICACAO_TRANSACAO)
        If registro Is Nothing OrElse Val(registro.Conteudo) <> Val(Numero_Gerado) Then
            Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Replaces the table's contents with these records, removing double quotes from each value.
    ''' Returns False on a null list, a failed clear or the first failed insert, leaving earlier
    ''' inserts in place; exceptions become False.
    ''' </summary>
    Private Function SalvarRetornoTEF(retornoGP As List(Of RegistroRetornoGP)) As Boolean
        If retornoGP Is Nothing Then
            Return False
        End If
        If Not Me.LimparTabelaRetornoTEF Then
            Return False
        End If
        Try
            For Each item In retornoGP
                Dim script As String = "Execute RetornoTEF_Insert "
                script += Util.Texto.banco(item.Codigo, 0, False)
                script += "," & Util.Texto.banco(Replace(item.Conteudo, """", ""), 0, False)
                If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoMDB, script, False) Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Takes the operator message from 030-000 when present and falls back to a generic refusal
    ''' text. The transaction passes only when some 009-000 equals exactly "0" and, except for CHQ,
    ''' some 028-000 holds a positive line count. For example, 009-000 = 0 with 028-000 = 12 passes,
    ''' while 028-000 = 0 on a CRT throws. A refused status also deletes the request and response
    ''' files before throwing.
    ''' </summary>
    Private Function VerificarStatusTransacao(resultado As ResultadoTransacaoTEF, retornoGP As List(Of RegistroRetornoGP)) As ResultadoTransacaoTEF
        '' verificar status da transação
        If resultado Is Nothing Then
            resultado = New ResultadoTransacaoTEF
        End If
        Dim message As String
        Dim registro = retornoGP.FirstOrDefault(Function(item) item.Codigo = CODIGO_MENSAGEM_OPERADOR)
        If registro IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(registro.Conteudo) Then
            resultado.MensagemOperador = registro.Conteudo
        End If
        message = "OPERAÇÃO NÃO AUTORIZADA..."
        If Not String.IsNullOrWhiteSpace(resultado.MensagemOperador) Then
            message = resultado.MensagemOperador
        End If
        '' 'status da transação: 0 - OK'
        If Not retornoGP.Any(Function(item) item.Codigo = CODIGO_STATUS_TRANSACAO And item.Conteudo = "0") Then
            Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
            Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
            Throw New TEFException(message)
        Else
            If Not retornoGP.Any(Function(item) item.Codigo = CODIGO_QUANTIDADE_LINHA_COMPROVANTE_29 _
                                 AndAlso Val(item.Conteudo) > 0) Then
                If Not retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo = "CHQ") Then
                    Throw New TEFException(message)
                End If
            End If
        End If
        resultado.Sucesso = True
        Return resultado
    End Function
    ''' <summary>
    ''' Throws instead of returning False, so a returned result is always True. A cancellation needs
    ''' both the total and a non-blank NSU.
    ''' </summary>
    Private Function ValidarCancelamento(retornoGP As List(Of RegistroRetornoGP)) As Boolean
        Dim valorTotal = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_VALOR_TOTAL_TRANSACAO)
        If valorTotal Is Nothing Then
            Throw New TEFException("Transação não efetuada. Favor reter o Cupom.")
        End If
        Dim nsu = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_NSU)
        If nsu Is Nothing OrElse String.IsNullOrWhiteSpace(nsu.Conteudo) Then
            Throw New TEFException("Transação não efetuada. Favor reter o Cupom.")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Reads the request and response files and compares their 001-000 values. A line such as
    ''' 001-000 = "123" is cut after its first ten characters (code, space, equals sign, space) and
    ''' stripped of quotes, giving 123. The first empty line or end of file stops a scan and sets
    ''' that side to "0", so two files that both lack an identifier compare equal.
    ''' </summary>
    Private Function CompararIdentificacaoArquivoSolicitacaoArquivoRetorno() As Boolean
        Dim sValor As String, numeroIdentificador As String
        ''
        Dim conteudoARQUIVO_REQUISICAO As String
        Dim leitorArquivoRequisicao As StringReader
        Dim cod1 As String
        Dim codigo As String, resultado As String
        ''
        Dim conteudoARQUIVO_RESPOSTA As String
        Dim leitorArquivoResposta As StringReader
        Dim cod2 As String
        ''
        conteudoARQUIVO_REQUISICAO = Util.FileIO.LeArquivoTexto(Configuracao.NomeCompletoArquivoPadraoSolicitacao, False)
        sValor = ""
        numeroIdentificador = "Inicio"
        leitorArquivoRequisicao = New StringReader(conteudoARQUIVO_REQUISICAO)
        Do Until numeroIdentificador = ""
            sValor = leitorArquivoRequisicao.ReadLine()
            If (sValor = "") Then
                cod1 = "0"
                leitorArquivoRequisicao.Close()
                Exit Do
            End If
            If (Mid(sValor, 1, 7) = CODIGO_IDENTIFICACAO_TRANSACAO) Then
                cod1 = Replace(Mid(sValor, 11, Len(sValor) - 10), """", "")
                leitorArquivoRequisicao.Close()
                Exit Do
            End If
        Loop
        ''
        conteudoARQUIVO_RESPOSTA = Util.FileIO.LeArquivoTexto(Configuracao.NomeCompletoArquivoPadraoRetorno, False)
        resultado = ""
        codigo = "Inicio"
        leitorArquivoResposta = New StringReader(conteudoARQUIVO_RESPOSTA)
        ''
        Do Until codigo = ""
            resultado = leitorArquivoResposta.ReadLine()
            If (resultado = "") Then
                cod2 = "0"
                leitorArquivoResposta.Close()
                Exit Do
            End If
            If (Mid(resultado, 1, 7) = CODIGO_IDENTIFICACAO_TRANSACAO) Then
                cod2 = Replace(Mid(resultado, 11, Len(resultado) - 10), """", "")
                leitorArquivoResposta.Close()
                Exit Do
            End If
        Loop
        Return (CStr(cod1) = CStr(cod2))
    End Function
    ''' <summary>
    ''' Base rule: an administrative operation needs confirmation when it produced a non-blank NSU.
    ''' </summary>
    Protected Overridable Function VerificarOperacaoAdministrativaRequerConfirmacao(retornoGP As List(Of RegistroRetornoGP)) As Boolean
        Return retornoGP.Any(Function(item) item.Codigo = CODIGO_NSU AndAlso Not String.IsNullOrWhiteSpace(item.Conteudo))
    End Function
    ''' <summary>
    ''' The base version always returns one ViaUnica copy built from the 029 lines, even when there
    ''' are none. An override may split the lines into customer and establishment copies, which
    ''' CarregarImpressos picks before the single copy.
    ''' </summary>
    Protected Overridable Function ExtrairVias029(documento As List(Of RegistroRetornoGP)) As List(Of ComprovanteTEF)
        Dim resultados As New List(Of ComprovanteTEF)
        Dim comprovante As ComprovanteTEF = Me.ExtrairConteudoComprovante(documento, "029")
        comprovante.TipoVia = TipoViaComprovanteTEF.ViaUnica
        Dim linhaCorte As RegistroRetornoGP = documento.SingleOrDefault(Function(item) item.Codigo = CODIGO_LINHA_CORTE_VIA_UNICA)
        If linhaCorte IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(linhaCorte.Conteudo) Then
            ' CType throws for non-numeric content, so a malformed 028-001 aborts receipt loading.
            comprovante.LinhaCorte = CType(linhaCorte.Conteudo, Integer)
        End If
        resultados.Add(comprovante)
        Return resultados
    End Function
    '' montadores de template de arquivos para requisição GP
    Protected Overridable Function CriarTemplateCancelamentoTransacao(retornoGP As List(Of RegistroRetornoGP)) As String
        ' Builds an NCN from the stored records, copying the amount (010-000), the original NSU
        ' and, when present, 027-000. It also sets Numero_Gerado to a new identifier. Throws
        ' TEFException when 010-000 is missing, or when the NSU is missing and no ADM record is
        ' present.
        Dim conteudoRequisicao As New StringBuilder
        '' definir cabecalho
        ' - tipo da operação = NCN; 
        '' definir valor transação
        Dim valorTransacao = retornoGP.SingleOrDefault(Function(item) item.Codigo = "010-000")
        If valorTransacao Is Nothing Then
            Throw New TEFException("NÃO FOI POSSÍVEL ENVIAR NÃO CONFIRMAÇÃO...")
        End If
        ''
        ' NSU original
        Dim NSU = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_NSU)
        If NSU Is Nothing AndAlso Not retornoGP.Any(Function(item) item.Codigo = CODIGO_TIPO_OPERACAO And item.Conteudo = "ADM") Then
            Throw New TEFException("NÃO FOI POSSÍVEL ENVIAR NÃO CONFIRMAÇÃO...")
        End If
        ''
        Dim mensagemOperador = retornoGP.SingleOrDefault(Function(item) item.Codigo = "027-000")
        '' definir numero identificacao
        Numero_Gerado = GerarIdentificacao()
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_TIPO_OPERACAO, "NCN"))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_IDENTIFICACAO_TRANSACAO, Numero_Gerado))
        conteudoRequisicao.AppendLine(String.Format("010-000 = {0}", valorTransacao.Conteudo))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_NSU, NSU.Conteudo))
        If mensagemOperador IsNot Nothing Then
            '' definir mensagem operador
            conteudoRequisicao.AppendLine(String.Format("027-000 = {0}", mensagemOperador.Conteudo))
        End If
        '' codigo final de requisição 
        conteudoRequisicao.Append("999-999 = 0")
        Return conteudoRequisicao.ToString
    End Function
    ''' <summary>
    ''' Builds a CNF with the amount and NSU from the stored response. 027-000 is always written,
    ''' empty when absent. Throws TEFException when 010-000 or the NSU is missing;
    ''' VerificarPendencias handles that by annulling.
    ''' </summary>
    Protected Overridable Function CriarTemplateConfirmacaoTransacao(retornoGP As List(Of RegistroRetornoGP)) As String
        Dim conteudoRequisicao As New StringBuilder
        '' definir cabecalho
        ' - tipo da operação = CNF; 
        Dim valorTransacao = retornoGP.SingleOrDefault(Function(item) item.Codigo = "010-000")
        If valorTransacao Is Nothing Then
            Throw New TEFException("NÃO FOI POSSÍVEL ENVIAR CONFIRMAÇÃO...")
        End If
        ''
        Dim NSU = retornoGP.SingleOrDefault(Function(item) item.Codigo = CODIGO_NSU)
        If NSU Is Nothing Then
            Throw New TEFException("NÃO FOI POSSÍVEL ENVIAR CONFIRMAÇÃO...")
        End If
        ''
        Dim mensagemOperador = retornoGP.SingleOrDefault(Function(item) item.Codigo = "027-000")
        Dim messageOperadorStr As String = ""
        If mensagemOperador IsNot Nothing Then
            messageOperadorStr = mensagemOperador.Conteudo
        End If
        '' definir numero identificacao
        Numero_Gerado = GerarIdentificacao()
        ' This record is written before the request text exists, so it is kept even if the request
        ' never reaches the manager.
        ComCLS.Insere_TEF(valorTransacao.Conteudo, "", "CRIA CONFIRMACAO TEF", Numero_Gerado)
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_TIPO_OPERACAO, "CNF"))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_IDENTIFICACAO_TRANSACAO, Numero_Gerado))
        conteudoRequisicao.AppendLine(String.Format("010-000 = {0}", valorTransacao.Conteudo))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_NSU, NSU.Conteudo))
        conteudoRequisicao.AppendLine(String.Format("027-000 = {0}", messageOperadorStr))
        '' codigo final de requisição 
        conteudoRequisicao.Append("999-999 = 0")
        Return conteudoRequisicao.ToString
    End Function
    ''' <summary>
    ''' The ATV probe carries a fresh identifier but does not store it in Numero_Gerado, so a
    ''' pending sale's identifier is unaffected.
    ''' </summary>
    Protected Overridable Function CriarTemplateTEFAtivo() As String
        Dim conteudoRequisicao As New StringBuilder
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_TIPO_OPERACAO, "ATV"))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_IDENTIFICACAO_TRANSACAO, GerarIdentificacao))
        '' codigo final de requisição 
        conteudoRequisicao.Append("999-999 = 0")
        Return conteudoRequisicao.ToString
    End Function
    ''' <summary>
    ''' Assembles the sale request. "CHEQUE" becomes CHQ and any other operation becomes CRT. The
    ''' amount is formatted in pt-BR with two decimals and the comma removed, so 9.99 becomes "9,99"
    ''' and then "999", and 1234.5 becomes "123450"; the manager receives cents.
    ''' </summary>
    Protected Overridable Function CriarTemplateVenda(transacao As TransacaoTEF) As String
        Dim conteudoRequisicao As New StringBuilder
        '' definir cabecalho
        Dim CaractereCampo(0 To 79) As Char
        Dim carac As Short
        Dim TipoOperacao As String
        '' definir tipo de operação
        ' - tipo da operação = CRT; 
        If transacao.Operacao.ToUpper() = "CHEQUE" Then
            TipoOperacao = "CHQ"
        Else
            TipoOperacao = "CRT"
        End If
        '' definir numero identificacao
        Numero_Gerado = GerarIdentificacao()
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_TIPO_OPERACAO, TipoOperacao))
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_IDENTIFICACAO_TRANSACAO, Numero_Gerado))
        ' - identificação pedido/mesa = 222222222222; 
        conteudoRequisicao.AppendLine(String.Format("002-000 = {0}", transacao.NumeroCupom))
        '' definir valor transação
        ' - valor total cupom = 000000000999;
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_VALOR_TOTAL_TRANSACAO, transacao.ValorOperacao.ToString("f2", CULTURA_PTBR).Replace(",", String.Empty)))
        conteudoRequisicao.AppendLine("004-000 = 0")
        ''
        If Not Me.Configuracao.Homologacao And (transacao.Operacao.ToUpper() = "CRÉDITO") And Not Me.Configuracao.PermiteCreditoParcelado Then
            ' Forçar transação à vista (crédito) SEM PARCELAMENTO
            conteudoRequisicao.AppendLine("018-000 = 1")
        End If
        ''
        '' Codigo Software House
        conteudoRequisicao.AppendLine(String.Format("{0} = SOFTWARE_HOUSE_ID", CODIGO_SOFTWARE_HOUSE))
        ' Outside homologation, an 80-character 501-001 flag string is sent. It is all "0" except
        ' zero-based position 4 for CRÉDITO or position 10 for DÉBITO, so a credit sale sends
        ' "0000100000" followed by zeros.
        If Not Me.Configuracao.Homologacao Then
            '' Codigo Adicionar Serviço
            'Acciona uma determina funcionalidade de acordo com o campo solicitado.
            'Nestecampo é atualizado sempre que uma opção estiver inativa passa
            ' aconteceresteevento.
            '   "Caminho: Venda Pagamento Cartão; Posição: 4"
            '   "Caminho: Venda Pagamento Cartão; Posição: 10"
            For carac = 0 To 79
                ' Operation names are compared upper-cased, so they must carry the accents as
                ' written for a flag to be set.
                If carac = 4 And transacao.Operacao.ToUpper = "CRÉDITO" Then
                    CaractereCampo(carac) = "1"
                ElseIf carac = 10 And transacao.Operacao.ToUpper = "DÉBITO" Then
                    CaractereCampo(carac) = "1"
                Else
                    CaractereCampo(carac) = "0"
                End If
            Next carac
            conteudoRequisicao.AppendLine(String.Format("501-001 = {0}", CStr(CaractereCampo)))
        End If
        '' Codigo tratamento operador CIELO
        conteudoRequisicao.AppendLine(String.Format("{0} = 4", CODIGO_INDICADOR_TRATAMENTO_CIELO_PREMIA))
        '' codigo final de requisição 
        conteudoRequisicao.Append("999-999 = 0")
        ' Assigning to the function name sets the return value, as Return would.
        CriarTemplateVenda = conteudoRequisicao.ToString()
    End Function
    ''' <summary>
    ''' ADM request with a fresh identifier; as with ATV, the identifier is not kept in
    ''' Numero_Gerado.
    ''' </summary>
    Protected Overridable Function CriarTemplateChamadaAdministrador() As String
        Dim conteudoRequisicao As New StringBuilder
        '' definir cabecalho
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_TIPO_OPERACAO, "ADM"))
        '' definir numero identificacao
        conteudoRequisicao.AppendLine(String.Format("{0} = {1}", CODIGO_IDENTIFICACAO_TRANSACAO, GerarIdentificacao))
        '' codigo final de requisição 
        conteudoRequisicao.Append("999-999 = 0")
        Return conteudoRequisicao.ToString
    End Function
    '' implementação
    Protected Overridable Sub IniciarGerenciadorPadrao()
        '' exibir mensagem para o usuário iniciar gerenciador de TEF 
        If Not IO.File.Exists(Me.Configuracao.NomeCompletoAplicativoGerenciador) Then
            ' When the executable is missing only a message is shown; the callers' next probe then
            ' throws for the same reason, which ends their loops.
            ExibirMensagemBox("O gerenciador padrão não foi encontrado !", MsgBoxStyle.Critical)
        Else
            ' Starts the manager from its own directory and pauses one second. Callers probe again
            ' afterwards, so a slow start-up leads to another launch on their next loop pass.
            ExibirMensagemBox("O gerenciador padrão não está ativo e será ativado automaticamente !", MsgBoxStyle.Information)
            Dim tempInfo As New ProcessStartInfo
            '' diretorio de trabalho do gerenciador padrão
            tempInfo.WorkingDirectory = Me.Configuracao.DiretorioAplicativoGerenciador
            '' exe do gerenciador padrão
            tempInfo.FileName = Me.Configuracao.NomeAplicativoGerenciador
            System.Diagnostics.Process.Start(tempInfo)
            System.Threading.Thread.Sleep(1000)

        End If
    End Sub
    ''' <summary>
    ''' Writes the sale request and renames it into place. RenomearArquivo does its own retries and
    ''' returns False after them, and that result is returned unchanged.
    ''' </summary>
    Private Function GerarRequisicaoTransacao(transacao As TransacaoTEF) As Boolean
        Dim nomeCompletoArquivoRequisicao As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
        Util.FileIO.Grava_Arquivo_Texto(nomeCompletoArquivoRequisicao, Me.CriarTemplateVenda(transacao))
        Dim qtdeTentativas As Integer = 0
        Do While qtdeTentativas < 50
            Try
                Return Me.RenomearArquivo(nomeCompletoArquivoRequisicao, Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
            Catch ex As Exception
                Thread.Sleep(200)
                qtdeTentativas += 1
            End Try
        Loop
        Return False
    End Function
    ''' <summary>
    ''' Waits up to about seven seconds for the file, then reads it whole, detecting the encoding
    ''' from any byte-order mark. Sucesso only means the file appeared.
    ''' </summary>
    Private Function CaputuraRetorno(arquivoRetorno As String) As RetornoGerenciadorPadraoTEF
        Dim retorno As New RetornoGerenciadorPadraoTEF
        retorno.NomeArquivo = arquivoRetorno
        If Me.AguardarArquivoRetorno(arquivoRetorno) Then
            retorno.Sucesso = True
            Using reader As New StreamReader(arquivoRetorno, True)
                retorno.ConteudoArquivo = reader.ReadToEnd
            End Using
        Else
            retorno.Sucesso = False
        End If
        Return retorno
    End Function
    ''' <summary>
    ''' Deletes the response file and the temporary request, then empties the stored-record table;
    ''' deletion failures are ignored.
    ''' </summary>
    Private Function LimparArquivosTEF() As Boolean
        '' limpar arquivos temporarios
        Dim nomeArquivoRequisicao As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
        Dim nomeArquivoTemporario As String = String.Format("{0}\intpos.tmp", Me.Configuracao.DiretorioRequisicao)
        Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
        Me.RemoverArquivo(nomeArquivoTemporario)
        Me.RemoverArquivo(nomeArquivoRequisicao)
        Me.LimparTabelaRetornoTEF()
    End Function
    ''' <summary>
    ''' Runs the RetornoTEF_Delete procedure. SalvarRetornoTEF calls it first, so a save replaces
    ''' the table's contents instead of appending to them.
    ''' </summary>
    Private Function LimparTabelaRetornoTEF() As Boolean
        Return ComCLS.DeletaRegistro(Config.ConexaoMDB, "Exec RetornoTEF_Delete", False)
    End Function
    ''' <summary>
    ''' Each "ddd-ddd = value" occurrence becomes a record. Because "." stops at a line break, the
    ''' value runs to the end of its line, and Trim removes the trailing carriage return. For
    ''' example, "009-000 = 0" yields Codigo 009-000 and Conteudo 0. Quotes are kept here and
    ''' removed later when saving or building receipts.
    ''' </summary>
    Private Function TratarArquivoRetorno() As List(Of RegistroRetornoGP)
        Dim itens As New List(Of RegistroRetornoGP)
        Dim registro As RegistroRetornoGP

        Dim regexCampo As Regex
        Dim conteudoArquivoRetorno = Util.FileIO.LeArquivoTexto(Configuracao.NomeCompletoArquivoPadraoRetorno, True)

        regexCampo = New Regex("(?<codigo>\d{3}-\d{3})(\s*=\s*)(?<valor>.*)")
        Dim matchList = regexCampo.Matches(conteudoArquivoRetorno)
        For Each match As Match In regexCampo.Matches(conteudoArquivoRetorno)
            If match.Success Then
                registro = New RegistroRetornoGP
                registro.Codigo = match.Groups("codigo").Value.Trim
                registro.Conteudo = match.Groups("valor").Value.Trim
                itens.Add(registro)
            End If
        Next

        Return itens
    End Function
    ''' <summary>
    ''' Loads the records saved by SalvarRetornoTEF. This table lets a pending transaction be
    ''' confirmed or cancelled after the response file is gone.
    ''' </summary>
    Private Function RecuperarRetornoTEF() As List(Of RegistroRetornoGP)
        Dim itens As New List(Of RegistroRetornoGP)
        Dim itemRetorno As RegistroRetornoGP
        Dim retorno As DataSet, script As String

        script = "SELECT Codigo, Conteudo FROM [Retorno TEF]"
        retorno = Me.ComCLS.RetornaDataSet(Config.ConexaoMDB, script, False, True)
        For Each row As DataRow In retorno.Tables(0).Rows
            itemRetorno = New RegistroRetornoGP
            itemRetorno.Codigo = row("Codigo")
            itemRetorno.Conteudo = row("Conteudo")
            itens.Add(itemRetorno)
        Next

        Return itens
    End Function
    ''' <summary>
    ''' After the acknowledgment (about seven seconds at most, otherwise TEFException), polls every
    ''' 200 ms with no limit for the response file. A response whose 001-000 differs from the
    ''' request still on disk is stale, so it is deleted and waiting resumes. Otherwise the request
    ''' is removed and True returned. If the request was already gone, any response is accepted
    ''' without comparison.
    ''' </summary>
    Protected Function AguardarRetornoTransacao() As Boolean
        Dim nomeArquivoRetorno As String = String.Format("{0}\intpos.sts", Me.Configuracao.DiretorioRetorno)
        If Not Me.AguardarArquivoRetorno(nomeArquivoRetorno) Then
            Throw New TEFException("O gerenciador padrão não está ativo !")
        End If

        '' validar retorno
        Do

            Do While Not IO.File.Exists(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
                Thread.Sleep(200)
            Loop

            If IO.File.Exists(Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao) AndAlso IO.File.Exists(Configuracao.NomeCompletoArquivoPadraoRetorno) AndAlso Not Me.CompararIdentificacaoArquivoSolicitacaoArquivoRetorno Then
                Kill(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
            Else
                Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoSolicitacao)
                Return True
            End If
        Loop
    End Function
    ''' <summary>
    ''' Checks once per second, at most seven times, and reports whether the file exists at the end.
    ''' </summary>
    Private Function AguardarArquivoRetorno(arquivoRetorno As String) As Boolean
        Dim _segundos As Integer = 0
        Do Until IO.File.Exists(arquivoRetorno) Or _segundos >= 7
            Thread.Sleep(1000)
            _segundos += 1
        Loop
        Return IO.File.Exists(arquivoRetorno)
    End Function
    Private Function VerificarSemOperacaoPendentes() As Boolean
        '' verificar existencia de transação pendente
        If IO.File.Exists(Me.Configuracao.DiretorioRetorno & "\intpos.tmp") Then
            ' A leftover intpos.tmp in the response directory is moved onto the response file so
            ' the check below handles both cases the same way.
            Rename(Me.Configuracao.DiretorioRetorno & "\intpos.tmp", Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
        End If
        '' validar existencia de arquivo de retorno ( para cancelamento )
        If IO.File.Exists(Me.Configuracao.NomeCompletoArquivoPadraoRetorno) Then
            ' Answering No keeps the leftover response and blocks the new operation; Yes deletes
            ' it.
            If Me.ExibirMensagemBox("Existe uma operação pendente, Sim cancela a operação !", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
                Return False
            Else
                Me.RemoverArquivo(Me.Configuracao.NomeCompletoArquivoPadraoRetorno)
            End If
        End If
        Return True
    End Function

    '' funcoes de apoio
    Protected Function GerarIdentificacao() As Integer
        '' numero identificação transação
        Dim numeroGerado As Integer
        Dim arquivoCOA01 As String
        Dim diretorio As String
        ' Outside homologation the identifier is random from 0 to 999, because Rnd returns a value
        ' below 1. In homologation a counter file is read, returned and written back incremented.
        ' The file is seeded when absent, and a missing directory or a failed write falls back to
        ' a random value.
        If Not Me.Configuracao.Homologacao Then
            Return Int(1000 * Rnd(1000))
        Else
            arquivoCOA01 = "C:\Ms\SelleRioNet\TEF\Campo001.txt"
            diretorio = "C:\Ms\SelleRioNet\TEF"
            If Not IO.File.Exists(arquivoCOA01) Then
                '' Se não for SERVIDOR, usar número aleatório pois este diretorio só é criado pelo Servidor.
                If Not ComCLS.VerificaDiretorio(diretorio) Then
                    Return CInt(1000 * Rnd(1000))
                End If
                If Not Util.FileIO.Grava_Arquivo_Texto(arquivoCOA01, "593") Then
                    Return CInt(1000 * Rnd(1000))
                End If
            End If

            Dim LeuSerieCOA As String = Util.FileIO.ReaderFileIO(arquivoCOA01, True)
            ' CInt(Int(...)) expects the file to hold a number; other text throws.
            numeroGerado = CInt(Int(LeuSerieCOA))
            '' incrementa
            ComCLS.WriteFileIO(arquivoCOA01, CStr(numeroGerado + 1), True)
            Return numeroGerado
        End If
    End Function
    ''' <summary>
    ''' All message boxes share the title "TEF". The return value is used only by the Yes/No prompt
    ''' in VerificarSemOperacaoPendentes.
    ''' </summary>
    Protected Function ExibirMensagemBox(mensagem As String, layout As Integer) As MsgBoxResult
        Try
            Return MsgBox(mensagem, layout, "TEF")
        Finally
        End Try
    End Function
    ''' <summary>
    ''' Retries until the file no longer exists. RemoverArquivo swallows errors, so a file that can
    ''' never be deleted keeps this loop running.
    ''' </summary>
    Protected Sub ForcarRemoverArquivo(arquivo As String)
        Do Until Not IO.File.Exists(arquivo)
            Me.RemoverArquivo(arquivo)
        Loop
    End Sub
    ''' <summary>
    ''' Missing files and deletion errors are both ignored, so callers cannot tell a failed delete
    ''' from success.
    ''' </summary>
    Private Sub RemoverArquivo(arquivo As String)
        Try
            If IO.File.Exists(arquivo) Then
                Kill(arquivo)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Rename fails when the destination exists, so the destination is removed first. A locked file
    ''' is retried every 200 ms up to 200 times, about forty seconds, before False is returned.
    ''' </summary>
    Private Function RenomearArquivo(ByRef Origem As String, ByRef Destino As String) As Boolean
        Dim Tentativa As Integer = 0
        Do
            Try
                Me.RemoverArquivo(Destino)
                Rename(Origem, Destino)
                Return True
            Catch ex As Exception
                Tentativa += 1
                Thread.Sleep(200)
                If Tentativa >= 200 Then Return False
            End Try
        Loop
    End Function
    '' funcoes array
    Protected Sub SplitArray(Of T)(array() As T, item As T, ByRef first() As T, ByRef second() As T)
        ' Splits just before the first occurrence of item. A Nothing or absent item leaves the
        ' index at the array length, giving first = the whole array and second = empty. For
        ' example, {a, b, c} split on b gives {a} and {b, c}.
        Dim index As Integer = array.Length
        If item IsNot Nothing AndAlso array.Contains(item) Then
            index = System.Array.IndexOf(array, item)
        End If
        Me.SplitArray(array, index, first, second)
    End Sub
    ''' <summary>
    ''' Take and Skip clamp the index, so 0 gives an empty first part and any value at or beyond the
    ''' length gives an empty second part.
    ''' </summary>
    Protected Sub SplitArray(Of T)(array() As T, index As Integer, ByRef first() As T, ByRef second() As T)
        first = array.Take(index).ToArray
        second = array.Skip(index).ToArray
    End Sub
End Class
End Namespace
