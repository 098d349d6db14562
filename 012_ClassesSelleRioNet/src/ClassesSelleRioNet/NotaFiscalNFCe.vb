' Builds NFC-e consumer invoices from a sale, sends them through a fiscal communicator, sends
' cancellation and number-voiding events, and records authorized invoices in the local database.
' EmitirNFCe drives the main path: carregarNota assembles the DTO from the sale (header, issuer,
' recipient, items, extra items for service, consumption and delivery, surcharges, transport,
' extra text, payments), Validar checks it, and FMCommunicator sends it. Every query goes through
' the shared m_comCLS helper, whose Retorno fields each later query overwrites, so values are read
' right after their query. The local NFe table holds the series, the current note number and the
' communicator settings. That number is read plus one when building a note and advanced only after
' an authorization or a duplicate reply.
Imports EmissorEletronico.Business
Imports EmissorEletronico.Common
Imports EmissorEletronico.Enum
Imports EmissorEletronico.Util
Imports EmissorEletronico.NFCeCommunicator
Imports RenroNex
Imports RenroNex.Extensions
Imports EmissorEletronico.Common.Tributos
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.BancoDados
Imports Util

Namespace ClassesMisterChefNet
Public Class NotaFiscalNFCe
    Inherits NotaFiscalConsumidorEletronica

#Region "Constantes"

    ''' <summary>
    ''' Fixed folders handed to the communicator when it is first created. Of these, the constructor
    ''' creates only the RET backup folder.
    ''' </summary>
    Private Const DIRETORIO_NFCE_DEFAULT As String = "C:\NFCE\NEW\"
    Private Const DIRETORIO_TEMPORARIO_DEFAULT As String = "C:\Ms\Sellerionet\NFCe\Temp\"
    Private Const DIRETORIO_NFCE_BACKUP_DEFAULT As String = "C:\Ms\Sellerionet\NFCe\Backup\XML\"
    Private Const DIRETORIO_NFCE_BACKUP_RET_DEFAULT As String = "C:\Ms\Sellerionet\NFCe\Backup\RET\"
    ''' <summary>
    ''' SEFAZ return code checked in EmitirNFCe. When a send fails with it, the note number is still
    ''' advanced so the next emission does not resend the same number.
    ''' </summary>
    Private Const CODIGO_DUPLICIDADE_SEFAZ As String = "539"
    ''' <summary>
    ''' Return code that CancelarNFCe turns into success, so repeating a cancellation reports it as
    ''' done instead of as an error.
    ''' </summary>
    Private Const CODIGO_DUPLICIDADE_DE_EVENTO As String = "573"
    ''' <summary>
    ''' Recipient state-registration indicator set on every recipient this class builds, with or
    ''' without delivery.
    ''' </summary>
    Private Const INDICADOR_IE_DESTINATARIO As IndicadorInscricaoEstadualDestinatarioEnum = 9
    ''' <summary>
    ''' Event type, description and justification are fixed for every cancellation; callers cannot
    ''' supply their own justification.
    ''' </summary>
    Private Const CODIGO_EVENTO_CANCELAMENTO As Integer = 110111
    Private Const DESCRICAO_EVENTO_CANCELAMENTO As String = "Cancelamento"
    Private Const JUSTIFICATIVA_EVENTO_CANCELAMENTO As String = "Cancelado pelo Contribuinte"

#End Region

#Region "Propriedades"

    ''' <summary>
    ''' Shared data-access helper. Its query methods leave results in Retorno1, Retorno2 and so on,
    ''' and each later query overwrites them.
    ''' </summary>
    Private m_comCLS As ClasseFuncoesGerais
    Private m_CSTs As List(Of CstDTO)
    ''' <summary>
    ''' Loaded from the local database on first access and kept for the life of this instance.
    ''' carregarICMSRegimeNormal matches item codes against it.
    ''' </summary>
    Private ReadOnly Property CSTs As List(Of CstDTO)
        Get
            If (m_CSTs Is Nothing) Then
                m_CSTs = ObterCSTs()
            End If

            Return m_CSTs
        End Get
    End Property
    Private m_CSOSNs As List(Of CsosnDTO)
    ''' <summary>
    ''' Loaded on first access and kept for the instance. carregarICMSSimplesNacional matches item
    ''' codes against it.
    ''' </summary>
    Private ReadOnly Property CSOSNs As List(Of CsosnDTO)
        Get
            If (m_CSOSNs Is Nothing) Then
                m_CSOSNs = ObterCSOSN()
            End If

            Return m_CSOSNs
        End Get
    End Property
    Private m_Emissor As XmlNFe
    Private m_EmissorEvento As XmlNFeEvento
    Private m_FMCommunicator As FiscalManagerCommunicator
    ''' <summary>
    ''' The communicator is created only once, with the fixed folders and the store's certificate
    ''' name. ConfigurarCommunicator runs on every access, though, so environment, signing and sync
    ''' flags are re-read from the local NFe table each time, and a change there takes effect on the
    ''' next call.
    ''' </summary>
    Private ReadOnly Property FMCommunicator As FiscalManagerCommunicator
        Get
            If (m_FMCommunicator Is Nothing) Then
                m_FMCommunicator = New FMCommunicator
                m_FMCommunicator.DiretorioNFCE = DIRETORIO_NFCE_DEFAULT
                m_FMCommunicator.DiretorioTemporario = DIRETORIO_TEMPORARIO_DEFAULT
                m_FMCommunicator.DiretorioNFCeBackup = DIRETORIO_NFCE_BACKUP_DEFAULT
                m_FMCommunicator.DiretorioNFCeBackupRET = DIRETORIO_NFCE_BACKUP_RET_DEFAULT
                m_FMCommunicator.NomeCertificado = ObterCertificadoLoja()
            End If

            ConfigurarCommunicator(m_FMCommunicator)
            Return m_FMCommunicator
        End Get
    End Property

    ''' <summary>
    ''' Maps the one-letter tax code of the stock Tributo column to TributacaoEnum. carregarProduto
    ''' reads it forward, and SalvarDados reverses it to log the letter.
    ''' </summary>
    Private m_tributos As Dictionary(Of String, TributacaoEnum)

#End Region

#Region "Construtor"
    ''' <summary>
    ''' m_comCLS must be assigned before anything else here, because the settings query, the
    ''' certificate lookup and the communicator configuration all go through it.
    ''' </summary>
    Public Sub New(comCLS As ClasseFuncoesGerais)

        ' Only the RET backup folder is ensured here; the other folders are passed to the
        ' communicator as they are.
        If Not IO.Directory.Exists(DIRETORIO_NFCE_BACKUP_RET_DEFAULT) Then
            IO.Directory.CreateDirectory(DIRETORIO_NFCE_BACKUP_RET_DEFAULT)
        End If

        m_comCLS = comCLS
        Dim sqlLocal As String = "SELECT ISNULL(ValidarNCM_NFCe, 0) AS ValidarNCM_NFCe, URL_Servico_FM_NFCe FROM NFe"
        ' Loads ValidarNCM_NFCe into Retorno1. ISNULL turns a null into 0, which reads as False,
        ' and the next line consumes it before any other query replaces it.
        m_comCLS.CampoOptional(Config.ConexaoDadosLocal, sqlLocal, False, False, "ValidarNCM_NFCe", "URL_Servico_FM_NFCe")
        ServiceItemNFe = New ItemNotaFiscalEletronicaNFCe(m_comCLS, Convert.ToBoolean(m_comCLS.Retorno1))

        'montar dictionary
        m_tributos = New Dictionary(Of String, TributacaoEnum)
        ' The default dictionary comparer makes these keys case-sensitive single letters. A
        ' Tributo value other than these five makes carregarProduto throw KeyNotFoundException.
        m_tributos.Add("N", TributacaoEnum.NaoTributado)
        m_tributos.Add("T", TributacaoEnum.Tributado)
        m_tributos.Add("F", TributacaoEnum.SubstituicaoTributaria)
        m_tributos.Add("I", TributacaoEnum.Isento)
        m_tributos.Add("S", TributacaoEnum.Servico)

        ' Touching FMCommunicator here builds and configures it at once, so the certificate and
        ' settings lookups happen at construction rather than at the first emission.
        Me.FMCommunicator.ConfigurarComunicaoFiscalManager()

    End Sub

#End Region

#Region "Públicos"

    ''' <summary>
    ''' Sends a cancellation event for one access key with its authorization protocol. It returns
    ''' the SEFAZ result, filling in a readable message when a failure came back without one.
    ''' </summary>
    Public Function CancelarNFCe(cancelamento As CancelamentoNFCe) As ResultadoEventoNFCe
        Dim dados As New EmissorEletronico.Common.Evento.CancelamentoDTO
        dados.CodigoIBGEUF = cancelamento.UFCodigoIBGE
        dados.CNPJ = limparCaracteresEspeciaisDocumento(cancelamento.CNPJ)
        dados.ChaveAcessoCancelamento = cancelamento.ChaveAcesso
        ' The event timestamp is the local clock at the moment of sending, not the note's emission
        ' date.
        dados.DataEmissao = DateTime.Now
        dados.TipoEvento = CODIGO_EVENTO_CANCELAMENTO

        dados.Detalhes = New EmissorEletronico.Common.Evento.DetalheEventoDTO()
        dados.Detalhes.Descricao = DESCRICAO_EVENTO_CANCELAMENTO
        dados.Detalhes.Protocolo = cancelamento.Protocolo
        dados.Detalhes.Justificativa = JUSTIFICATIVA_EVENTO_CANCELAMENTO

        Dim resultado As ResultadoEventoNFCe = Me.FMCommunicator.EnviarNota(dados)
        ' A duplicate-event reply is forced to success before the message lookup below, so it
        ' never receives an error text.
        If (resultado.DadosSefaz IsNot Nothing AndAlso resultado.DadosSefaz.CodigoRetornoSefaz = CODIGO_DUPLICIDADE_DE_EVENTO) Then
            resultado.DadosSefaz.Sucesso = True
        End If
        ' For a failure with no message, the return code is looked up in the local errosefaznfce
        ' table. When no row matches, for example code 123, the text becomes 'NFCe Rejeitada. Erro
        ' 123'.
        If Not resultado.DadosSefaz.Sucesso And String.IsNullOrWhiteSpace(resultado.DadosSefaz.MensagemErro) Then
            Dim sqlLocal As String = "SELECT * FROM errosefaznfce WHERE codigo = " & Numero.banco(resultado.DadosSefaz.CodigoRetornoSefaz, False)
            If (m_comCLS.CampoOptional(Config.ConexaoDadosLocal, sqlLocal, False, False, "Descricao")) Then
                resultado.DadosSefaz.MensagemErro = m_comCLS.Retorno1
            Else
                resultado.DadosSefaz.MensagemErro = String.Format("NFCe Rejeitada. Erro {0}", resultado.DadosSefaz.CodigoRetornoSefaz)
            End If
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Asks SEFAZ to void the numbers NumeroNotaInicial to NumeroNotaFinal of one series for the
    ''' current year. A missing failure message is then filled in the same way as in CancelarNFCe.
    ''' </summary>
    Public Function InutilizarNotasNFCe(inutilizacao As InutilizacaoNFCe) As ResultadoEventoNFCe
        Dim dados As New EmissorEletronico.Common.Evento.InutilizacaoDTO

        ' The two-digit year of the local clock is parsed as an integer, so a year ending in 07 is
        ' sent as 7.
        dados.Ano = CInt(DateTime.Now.ToString("yy"))
        dados.Serie = inutilizacao.Serie
        dados.CodigoIBGEUF = inutilizacao.UFCodigoIBGE
        dados.CNPJ = limparCaracteresEspeciaisDocumento(inutilizacao.CNPJ)
        dados.NumeroNotaInicial = inutilizacao.NumeroNotaInicial
        dados.NumeroNotaFinal = inutilizacao.NumeroNotaFinal
        dados.Justificativa = inutilizacao.Motivo

        ' This empty instance is replaced by the communicator's result on the next line.
        Dim resultado As New ResultadoEventoNFCe()
        resultado = Me.FMCommunicator.EnviarNota(dados)

        ' Same message lookup as in CancelarNFCe. Unlike cancellation, no return code is turned
        ' into success here.
        If Not resultado.DadosSefaz.Sucesso And String.IsNullOrWhiteSpace(resultado.DadosSefaz.MensagemErro) Then
            Dim sqlLocal As String = "SELECT * FROM errosefaznfce WHERE codigo = " & Numero.banco(resultado.DadosSefaz.CodigoRetornoSefaz, False)
            If (m_comCLS.CampoOptional(Config.ConexaoDadosLocal, sqlLocal, False, False, "Descricao")) Then
                resultado.DadosSefaz.MensagemErro = m_comCLS.Retorno1
            Else
                resultado.DadosSefaz.MensagemErro = String.Format("NFCe Rejeitada. Erro {0}", resultado.DadosSefaz.CodigoRetornoSefaz)
            End If
        End If

        Return resultado
    End Function

    ''' <summary>
    ''' Builds, validates, sends and records the note. A validation failure returns early, without
    ''' touching the database or the communicator.
    ''' </summary>
    Public Function EmitirNFCe(emissao As EmissaoNFCe, exibirBarraProgresso As Boolean) As ResultadoEmissaoNFCe

        Dim retorno As New ResultadoEmissaoNFCe

        'carrega a nota
        Dim nota As NotaFiscalConsumidorEletronicaDTO = carregarNota(emissao)
        ' Validation runs on the fully built note, after items, totals and payments exist, so its
        ' errors can refer to any of them.
        Dim resultadoValidacao As ValidacaoNFe = Validar(nota)

        If Not resultadoValidacao.Valido Then
            retorno = New ResultadoEmissaoNFCe
            retorno.DadosSefaz = New RetornoSefaz
            retorno.DadosSefaz.Sucesso = False
            ' Each validation error becomes a 'field - description' line, and the lines are joined
            ' with newlines into one message.
            retorno.DadosSefaz.MensagemErro = String.Join(vbNewLine, resultadoValidacao.Erros.Select(Function(err) String.Format("{0} - {1}", err.CampoDescricao, err.Descricao)).ToArray())

            Return retorno
        End If

        ' The note is marked unprocessed before sending. If EnviarNota throws, the removal below
        ' is skipped and the NFCeNaoProcessada row stays behind.
        GravarLogEmissao(nota)
        retorno = Me.FMCommunicator.EnviarNota(nota, exibirBarraProgresso)

        If retorno.DadosSefaz.Sucesso Then
            ' The stored number must be advanced before the next emission, because
            ' carregarDadosNota builds the next note from it plus one.
            IncrementarNumeroNFCeAtual()
            SalvarDados(nota, emissao.GuidNFCe, retorno.DadosSefaz.ProtocoloSefaz, emissao.GuidVendaGravar)
        ElseIf retorno.DadosSefaz.CodigoRetornoSefaz = CODIGO_DUPLICIDADE_SEFAZ Then
            IncrementarNumeroNFCeAtual()
        End If

        'remove o log de emissao, para possibilitar a reemissao de uma nota que nao foi autorizada
        'pela sefaz por Recusa ou Problema de Sistema
        RemoverLogEmissao(nota.ChaveNFe)

        ' Same message lookup as in CancelarNFCe, applied whether or not the number was advanced.
        If Not retorno.DadosSefaz.Sucesso And String.IsNullOrWhiteSpace(retorno.DadosSefaz.MensagemErro) Then
            Dim sqlLocal As String = "SELECT * FROM errosefaznfce WHERE codigo = " & Numero.banco(retorno.DadosSefaz.CodigoRetornoSefaz, False)
            If (m_comCLS.CampoOptional(Config.ConexaoDadosLocal, sqlLocal, False, False, "Descricao")) Then
                retorno.DadosSefaz.MensagemErro = m_comCLS.Retorno1
            Else
                retorno.DadosSefaz.MensagemErro = String.Format("NFCe Rejeitada. Erro {0}", retorno.DadosSefaz.CodigoRetornoSefaz)
            End If
        End If

        Return retorno
    End Function

#End Region

#Region "Privados"

#Region "Carregar Nota"

    ''' <summary>
    ''' The order of steps matters here. The extra items must be in the list, and the total
    ''' surcharge must be summed, before the spreading step and before totals are computed from the
    ''' items.
    ''' </summary>
    Private Function carregarNota(emissao As EmissaoNFCe) As NotaFiscalConsumidorEletronicaDTO
        Dim dadosNota As New NotaFiscalConsumidorEletronicaDTO
        dadosNota.DescontoNota = Convert.ToDecimal(emissao.DescontoSubtotal)
        dadosNota.DadosNotaFiscalEletronica = carregarDadosNota(emissao)
        dadosNota.Emitente = carregarEmitente()
        dadosNota.DestinatarioRemetente = carregarDestinatarioRemetente(emissao)
        dadosNota.Itens = carregarItens(emissao.Itens)
        'acrescentar como servico os acrescimos, caso a config de gravar servico como produto estiver habilitado,
        'os acrescimos tambem serao gravados como produto, caso contrario, sao lancados como acrescimo no total da nota
        If ClassesSelleRioNet.Configuracoes.Config.Config_Vendas_GravarServicoComoProduto = True Then
            adicionarServico(dadosNota.Itens, emissao.Servico)
        Else
            ' This plain assignment must stay before the += lines below. For example, service 10,
            ' Acrescimo 2 and a fractional surcharge of 0.50 give AcrescimoNota 12.50.
            dadosNota.AcrescimoNota = Convert.ToDecimal(emissao.Servico)
        End If
        ' Consumption is always added as an item with product code 999, whatever the service
        ' setting, and only when its value is above zero.
        adicionarServico(dadosNota.Itens, emissao.Consumacao)

        dadosNota.AcrescimoNota += Convert.ToDecimal(emissao.Acrescimo)
        ' Adds the fractional-price surcharge that the helper computes for this sale's GUID.
        dadosNota.AcrescimoNota += m_comCLS.GetAcrescimoFracionado(emissao.GuidVendaGravar)

        ' The delivery fee becomes one line of product code 997, and only when it is above zero.
        adicionarEntrega(dadosNota.Itens, emissao.TaxaEntrega)
        dadosNota.Transporte = carregarTransporte(emissao)
        dadosNota.InformacaoAdicional = carregarInformacoesAdicionais(emissao)

        ' Runs after every item and the whole surcharge exist. Moving it earlier would leave the
        ' added items or the later surcharges out of the spread.
        dadosNota = Me.RatearAcrescimoDesconto(dadosNota)

        ' Totals are taken from the items after spreading, so they include the spread values.
        dadosNota.Totais = ServiceItemNFe.CalcularTotais(dadosNota.Itens)
        dadosNota.Pagamentos = carregarPagamentos(emissao)

        Return dadosNota
    End Function

    ''' <summary>
    ''' Fills the header with a fixed sale nature, output type, normal emission and internal
    ''' operation. Series and number come from the local NFe table.
    ''' </summary>
    Private Function carregarDadosNota(emissao As EmissaoNFCe) As DadosNotaFiscalConsumidorEletronicaDTO
        Dim dadosNota As New DadosNotaFiscalConsumidorEletronicaDTO
        dadosNota.DataEmissao = DateTime.Now
        dadosNota.NaturezaOperacao = "VENDA"
        dadosNota.VersaoProduto = ClassesSelleRioNet.Configuracoes.Config.ConfigTextoVersao


        dadosNota.TipoDocumento = TipoDocumentoEnum.Saida
        dadosNota.TipoEmissao = TipoEmissaoNota.EmissaoNormal
        dadosNota.IdentificacaoLocalDestino = IdentificacaoLocalDestinoEnum.OperacaoInterna
        dadosNota.IndicadorOperacaoCosumidorFinal = IndicadorOperacaoCosumidorFinalEnum.Nao
        ' Home delivery switches the presence indicator, in line with the full recipient and the
        ' transport block that carregarDestinatarioRemetente and carregarTransporte build for
        ' delivery.
        dadosNota.IndicadorPresencial = IIf(emissao.EntregaADomicilio, IndicadorPresencialEnum.NFCeEmOperacaoComEntregaADomicilio, IndicadorPresencialEnum.OperacaoPresencial)

        Dim sqlSite As String, sqlLocal As String
        ' Store data comes from the main database unless the terminal is offline, in which case
        ' the local copy is used. carregarEmitente and ObterCertificadoLoja choose the database
        ' the same way.
        Dim bdSelecionado = Config.ConexaoDados
        If (m_comCLS.TerminalOffLine) Then
            bdSelecionado = Config.ConexaoDadosLocal
        End If
        sqlSite = "p_Obter_Loja_Por_ID " & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
        Dim dsSite As DataSet = m_comCLS.RetornaDataSet(bdSelecionado, sqlSite, False, False)

        sqlLocal = "SELECT NumeroSerie_NFCe, NumeroNotaAtual_NFCe FROM NFe "
        Dim dsLocal As DataSet = m_comCLS.RetornaDataSet(Config.ConexaoDadosLocal, sqlLocal, False, False)

        ' Series, number and regime are set only when the store row exists; otherwise they stay
        ' unset. Regime also stays unset when CRT is null.
        If dsSite IsNot Nothing AndAlso dsSite.Tables(0).Rows.Count > 0 Then
            'a loja esta cadastrada no configurador, entao pega o Regime a partir dela
            If Not IsDBNull(dsSite.Tables(0).Rows(0)("CRT")) Then dadosNota.Regime = DirectCast(dsSite.Tables(0).Rows(0)("CRT"), RegimeEnum)
            dadosNota.Serie = dsLocal.Tables(0).Rows(0)("NumeroSerie_NFCe").ToString
            ' The next number is the stored current number plus one; for example, a stored 41
            ' gives 42.
            dadosNota.NumeroNotaFiscalEletronica = Convert.ToInt32(dsLocal.Tables(0).Rows(0)("NumeroNotaAtual_NFCe")) + 1
        End If

        dadosNota.Finalidade = FinalidadeEnum.NFeNormal

        Return dadosNota
    End Function
    ''' <summary>
    ''' Returns Nothing when the store row is not found, and callers check for that. Each call
    ''' queries again, and it runs for each ISS item and for delivery transport.
    ''' </summary>
    Private Function carregarEmitente() As EmitenteDTO
        Dim dtoEmitente As EmitenteDTO = Nothing
        Dim bdSelecionado = Config.ConexaoDados
        If (m_comCLS.TerminalOffLine) Then
            bdSelecionado = Config.ConexaoDadosLocal
        End If
        Dim sql = "p_Obter_Loja_Por_ID " & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)
        Dim ds = m_comCLS.RetornaDataSet(bdSelecionado, sql, False, False)

        If (ds IsNot Nothing) AndAlso (ds.Tables(0).Rows.Count > 0) Then
            Dim dr As DataRow = ds.Tables(0).Rows(0)
            dtoEmitente = New EmitenteDTO()
            dtoEmitente.CNPJ = limparCaracteresEspeciaisDocumento(dr("CNPJ").ToString())
            ' Column names are the store procedure's own, accents and spaces included. A renamed
            ' column makes the DataRow indexer throw ArgumentException.
            dtoEmitente.RazaoSocial = dr("Razão Social").ToString()
            dtoEmitente.NomeFantasia = dr("Nome Loja").ToString()
            dtoEmitente.InscricaoEstadual = dr("Inscrição Estadual").ToString()
            dtoEmitente.InscricaoMunicipal = If(IsDBNull(dr("InscricaoMunicipal")), Nothing, dr("InscricaoMunicipal"))
            dtoEmitente.CNAE = If(IsDBNull(dr("CNAE")), Nothing, dr("CNAE"))
            dtoEmitente.Endereco = New EnderecoDTO()
            dtoEmitente.Endereco.Logradouro = dr("Endereço").ToString()
            dtoEmitente.Endereco.Bairro = dr("Bairro").ToString()
            ' The house number and the city IBGE code are parsed as nullable integers. The state
            ' IBGE code on the line after the state uses the non-nullable ToInt.
            dtoEmitente.Endereco.Numero = dr("Número").ToString.ToIntNullable()
            dtoEmitente.Endereco.Municipio = dr("Cidade").ToString()
            dtoEmitente.Endereco.Complemento = dr("Complemento").ToString()
            dtoEmitente.Endereco.UF = dr("Estado").ToString()
            dtoEmitente.Endereco.UFNumeroIBGE = dr("IBGE Estado").ToString.ToInt()
            dtoEmitente.Endereco.MunicipioNumeroIBGE = dr("IBGE Cidade").ToString.ToIntNullable
            dtoEmitente.Endereco.DDD = dr("DDD").ToString()
            dtoEmitente.Endereco.Telefone = dr("Telefone").ToString()
            dtoEmitente.Endereco.CEP = dr("CEP").ToString()
        End If

        Return dtoEmitente
    End Function
    ''' <summary>
    ''' Delivery always yields a full recipient with an address. Otherwise a recipient is created
    ''' only when a CPF/CNPJ or a name was given, and Nothing leaves the buyer unidentified.
    ''' </summary>
    Private Function carregarDestinatarioRemetente(emissao As EmissaoNFCe) As BaseDestinatarioRemetenteDTO
        Dim dtoDestRem As BaseDestinatarioRemetenteDTO = Nothing

        If emissao.EntregaADomicilio Then
            Dim destinatarioRemetenteCompleto As New DestinatarioRemetenteCompletoDTO

            destinatarioRemetenteCompleto.IndicadorInscricaoEstadualDestinatario = INDICADOR_IE_DESTINATARIO
            destinatarioRemetenteCompleto.CpfCnpj = limparCaracteresEspeciaisDocumento(emissao.CpfCnpjDestinatario)
            destinatarioRemetenteCompleto.RazaoSocial = emissao.NomeDestinatario
            ' The address is read from the client table by client and store code, and is Nothing
            ' when no client row matches.
            destinatarioRemetenteCompleto.Endereco = carregarEnderecoCliente(emissao.CodigoCliente, emissao.CodigoLojaCliente)

            dtoDestRem = destinatarioRemetenteCompleto
        Else
            If Not String.IsNullOrWhiteSpace(emissao.CpfCnpjDestinatario) Or Not String.IsNullOrWhiteSpace(emissao.NomeDestinatario) Then
                dtoDestRem = New DestinatarioRemetenteDTO
                'CUpons com CNPJ, segundo a RFB, podem ser identificados como consumidor final (9)
                dtoDestRem.IndicadorInscricaoEstadualDestinatario = INDICADOR_IE_DESTINATARIO
                dtoDestRem.CpfCnpj = limparCaracteresEspeciaisDocumento(emissao.CpfCnpjDestinatario)
                dtoDestRem.RazaoSocial = emissao.NomeDestinatario
            End If
            'A TAG de identificacao do destinatario nao estava obrigatoria ateh a NT 2013.005-v1.50
        End If

        Return dtoDestRem
    End Function
    ''' <summary>
    ''' For delivery, the store itself is the carrier: freight is charged to the issuer and the
    ''' store's address is reused. Without delivery there is no freight.
    ''' </summary>
    Private Function carregarTransporte(emissao As EmissaoNFCe) As TransporteDTO
        Dim transporte As New TransporteDTO
        If emissao.EntregaADomicilio Then
            transporte.ModalidadeFrete = ModalidadeFreteEnum.PorContaDoEmitente
            ' Reloads the issuer from the database. If the store row is missing, the carrier block
            ' is left out.
            Dim emitente As EmitenteDTO = carregarEmitente()
            If (emitente IsNot Nothing) Then
                transporte.Transportador = New TransportadorDTO
                transporte.Transportador.CpfCnpj = emitente.CNPJ
                transporte.Transportador.RazaoSocial = emitente.RazaoSocial
                transporte.Transportador.InscricaoEstadual = emitente.InscricaoEstadual
                transporte.Transportador.Endereco = emitente.Endereco
            End If
        Else
            transporte.ModalidadeFrete = ModalidadeFreteEnum.SemFrete
        End If

        Return transporte
    End Function
    ''' <summary>
    ''' Builds the complementary text and, when there is change, a 'Troco' extra field.
    ''' </summary>
    Private Function carregarInformacoesAdicionais(emissao As EmissaoNFCe) As InformacaoAdicionalDTO
        Dim informacoes As New InformacaoAdicionalDTO()

        informacoes.InformacoesComplementares = FomartarMensagemInformacaoAdicional(emissao.InformacaoAdicional)

        ' Either difference above zero triggers the field. For example, 2,50 and 1,00 give troco
        ' 3,50, written as '3.50'.
        If (Convert.ToDecimal(emissao.Diferenca) > 0 Or Convert.ToDecimal(emissao.DiferencaDinheiro) > 0) Then

            Dim troco As Decimal = 0
            troco = Convert.ToDecimal(emissao.Diferenca)
            troco += Convert.ToDecimal(emissao.DiferencaDinheiro)

            informacoes.CamposExtras = New List(Of InformacaoAdicionalCampoExtraDTO)

            Dim trocoDTO As New InformacaoAdicionalCampoExtraDTO
            trocoDTO.Campo = "Troco"
            ' ToString uses the current culture, so a comma decimal separator is swapped for a
            ' dot.
            trocoDTO.Texto = Replace(troco.ToString(), ",", ".")
            informacoes.CamposExtras.Add(trocoDTO)
        End If

        Return informacoes
    End Function
    Private Function carregarTextoOlhoNoImposto()

        Dim texto As String = ""

    End Function
    ''' <summary>
    ''' Adds one payment for each non-empty positive amount, plus one for each card entry. The order
    ''' in which payments are added matters only for ties in the change adjustment at the end.
    ''' </summary>
    Private Function carregarPagamentos(emissao As EmissaoNFCe) As List(Of FormaPagamentoDTO)
        Dim pagamentos As New List(Of FormaPagamentoDTO)


        Dim dto As FormaPagamentoDTO
        'dinheiro
        If (Not String.IsNullOrWhiteSpace(emissao.ValorDinheiro) AndAlso Convert.ToDecimal(emissao.ValorDinheiro) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.Dinheiro
            dto.Valor = Convert.ToDecimal(emissao.ValorDinheiro)

            pagamentos.Add(dto)
        End If

        'cheques
        If (Not String.IsNullOrWhiteSpace(emissao.ValorCheque) AndAlso Convert.ToDecimal(emissao.ValorCheque) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.Cheque
            dto.Valor = Convert.ToDecimal(emissao.ValorCheque)

            pagamentos.Add(dto)
        End If

        If emissao.ValorCartoes IsNot Nothing AndAlso emissao.ValorCartoes.Count > 0 Then
            'cartoes - joga od credito pra cartao de credito
            For Each cartao In emissao.ValorCartoes

                ' Card entries named DINHEIRO or CHEQUE (trimmed, any case) are booked as cash or
                ' check instead of as a card.
                If IsNumeric(cartao.CartaoValor) AndAlso cartao.CartaoValor > 0 Then
                    dto = New FormaPagamentoDTO
                    If cartao.CartaoNome.trim.ToUpper = "DINHEIRO" Then
                        dto.Tipo = TipoFormaPagamentoEnum.Dinheiro
                    ElseIf cartao.CartaoNome.trim.ToUpper = "CHEQUE" Then
                        dto.Tipo = TipoFormaPagamentoEnum.Cheque
                    Else
                        ' And binds tighter than OrElse. With Credito empty, the card name must
                        ' contain CREDITO after upper-casing. With Credito set, it must equal
                        ' CRÉDITO in upper case or contain CREDITO in its original case. For
                        ' example, 'Crédito' counts as credit and 'Débito' as debit.
                        If cartao.Credito Is Nothing And cartao.cartaonome.ToString.ToUpper.Contains("CREDITO") OrElse cartao.Credito IsNot Nothing AndAlso (cartao.Credito.ToUpper = "CRÉDITO" Or cartao.Credito.ToString.Contains("CREDITO")) Then
                            dto.Tipo = TipoFormaPagamentoEnum.CartaoDeCredito
                        Else
                            'joga crédito para cartão de crédito, e demais para cartão de débito
                            dto.Tipo = TipoFormaPagamentoEnum.CartaoDeDebito
                        End If
                    End If
                    dto.Valor = Convert.ToDecimal(cartao.CartaoValor)

                    pagamentos.Add(dto)
                End If
            Next
        End If

        'ticket
        If (Not String.IsNullOrWhiteSpace(emissao.ValorTicket) AndAlso Convert.ToDecimal(emissao.ValorTicket) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.Ticket
            dto.Valor = Convert.ToDecimal(emissao.ValorTicket)

            pagamentos.Add(dto)
        End If

        If (Not String.IsNullOrWhiteSpace(emissao.ValorContraVale) AndAlso Convert.ToDecimal(emissao.ValorContraVale) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.ContraVale
            dto.Valor = Convert.ToDecimal(emissao.ValorContraVale)

            pagamentos.Add(dto)
        End If

        'assinada
        If (Not String.IsNullOrWhiteSpace(emissao.ValorAssinada) AndAlso Convert.ToDecimal(emissao.ValorAssinada) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.Assinada
            dto.Valor = Convert.ToDecimal(emissao.ValorAssinada)

            pagamentos.Add(dto)
        End If

        'cortesia
        If (Not String.IsNullOrWhiteSpace(emissao.ValorCortesia) AndAlso Convert.ToDecimal(emissao.ValorCortesia) > 0) Then
            dto = New FormaPagamentoDTO
            dto.Tipo = TipoFormaPagamentoEnum.Cortesia
            dto.Valor = Convert.ToDecimal(emissao.ValorCortesia)

            pagamentos.Add(dto)
        End If


        'lojistas ignoram sobra de troco, tem que futurar no primeiro forma de pagamento
        Dim valorTrocoDevidoSobra As Decimal
        valorTrocoDevidoSobra = Convert.ToDecimal(emissao.Diferenca)

        ' A Decimal Nothing is 0, so this runs for any non-zero difference. The largest payment,
        ' not the first one added, absorbs it: cash 50, card 30 and a difference of 5 leave cash
        ' at 45. On ties, the payment added earliest wins.
        If Not valorTrocoDevidoSobra = Nothing Then
            Dim primeiroValor As FormaPagamentoDTO
            primeiroValor = pagamentos.OrderByDescending(Function(a) a.Valor).FirstOrDefault()

            If primeiroValor IsNot Nothing Then
                primeiroValor.Valor -= valorTrocoDevidoSobra
            End If
        End If

        Return pagamentos
    End Function

    ''' <summary>
    ''' Adds one item per row of the first table, and a Nothing DataSet gives an empty list. The
    ''' rows must carry every column that carregarItem and carregarProduto read.
    ''' </summary>
    Private Function carregarItens(itens As DataSet) As List(Of EmissorEletronico.Common.ItemNotaFiscalEletronicaDTO)
        Dim listaCarregada As New List(Of ItemNotaFiscalEletronicaDTO)

        If Not itens Is Nothing Then
            For Each item As DataRow In itens.Tables(0).Rows
                listaCarregada.Add(carregarItem(item))
            Next
        End If

        Return listaCarregada
    End Function

    ''' <summary>
    ''' Adds the amount as one line of stock product 999 and returns the same list it was given.
    ''' </summary>
    Private Function adicionarServico(itens As List(Of ItemNotaFiscalEletronicaDTO), valor As String) As List(Of ItemNotaFiscalEletronicaDTO)
        Dim listaCarregada As List(Of ItemNotaFiscalEletronicaDTO) = adicionarItemAcrescimo(itens, "999", valor)
        Return listaCarregada
    End Function

    Private Function adicionarEntrega(itens As List(Of ItemNotaFiscalEletronicaDTO), valor As String) As List(Of ItemNotaFiscalEletronicaDTO)
        Dim listaCarregada As List(Of ItemNotaFiscalEletronicaDTO) = adicionarItemAcrescimo(itens, "997", valor)
        Return listaCarregada
    End Function

    ''' <summary>
    ''' Appends one line of the given stock product, with quantity equal to the amount divided by
    ''' the sale price, so price times quantity equals the amount. For example, 15 at price 5 gives
    ''' quantity 3. Nothing is added for zero or negative amounts, or when the store has no such
    ''' product.
    ''' </summary>
    Private Function adicionarItemAcrescimo(itens As List(Of ItemNotaFiscalEletronicaDTO), codigoProduto As String, valor As String) As List(Of ItemNotaFiscalEletronicaDTO)
        If Convert.ToDecimal(valor) > 0 Then
            Dim sqlSite As String = ""
            ' Columns are aliased to the names carregarItem and carregarProduto read from sale
            ' rows, so the same loaders handle both.
            sqlSite = " SELECT [Código Produto]"
            sqlSite &= "    ,[Nome Produto]"
            sqlSite &= "    ,[COD_NCM]"
            sqlSite &= "    ,[Unidade]"
            sqlSite &= "    ,[Preço Venda] [Preço]"
            sqlSite &= "    ,[Preço Venda] [Preço Original]"
            sqlSite &= "    ,[CFOP_Venda] [CFOP]"
            sqlSite &= "    ,[CSOSN]"
            sqlSite &= "    ,[CST_CSOSN_Venda] [CST]"
            sqlSite &= "    ,[PER_REDUCAO_BC_ICMS]"
            sqlSite &= "    ,[tributo]"
            sqlSite &= "    ,[imposto]"
            sqlSite &= "    ,0 [descontoSocioTorcedor]"
            sqlSite &= "    ," & Numero.banco(valor, False) & " / [Preço Venda] AS Quantidade"
            ' Each transparency tax is the amount times rate / 100, rounded to 2 places, and 0
            ' when no rate matches. For example, amount 15 and rate 13.45 give 2.02. A CST origin
            ' digit of 0, 3, 4 or 5 uses the national federal rate; any other digit uses the
            ' imported rate.
            sqlSite &= "    ,ISNULL(ROUND(((" & Numero.banco(valor, False) & " / [Preço Venda]) * [Preço Venda]) * ("
            sqlSite &= "	            CASE "
            sqlSite &= "		            WHEN SUBSTRING(ISNULL(CONVERT(VARCHAR, [CST]), '0'), 1, 1) NOT IN ("
            sqlSite &= "                         '0'"
            sqlSite &= "				            ,'3'"
            sqlSite &= "				            ,'4'"
            sqlSite &= "				            ,'5'"
            sqlSite &= "				            )"
            sqlSite &= "			            THEN oi.[ImportadosFederal]"
            sqlSite &= "		            ELSE oi.[NacionalFederal]"
            sqlSite &= "		            END / 100"
            sqlSite &= "	            ), 2), 0) AS ValorTributosFederais"
            sqlSite &= "    ,ISNULL(ROUND(((" & Numero.banco(valor, False) & " / [Preço Venda]) * [Preço Venda]) * (Estadual / 100), 2), 0) AS ValorTributosEstaduais"
            sqlSite &= "    ,ISNULL(ROUND(((" & Numero.banco(valor, False) & " / [Preço Venda]) * [Preço Venda]) * (Municipal / 100), 2), 0) AS ValorTributosMunicipais"
            sqlSite &= "    ,TIPO_ITEM"
            sqlSite &= "    ,CodServicoAbrasf"
            sqlSite &= "    ,IndicadorExigibilidadeISS"
            sqlSite &= "    ,IndicadorIncentivoFiscal"
            sqlSite &= "    ,0 [valorDesconto]"
            sqlSite &= "        FROM estoque"
            ' Rates come from OlhoNoImpostoNova, joined by NCM with EX = 0. A missing NCM is
            ' compared as 0.
            sqlSite &= " LEFT JOIN [OlhoNoImpostoNova] oi ON ISNULL([COD_NCM], 0) = Oi.CODIGO"
            sqlSite &= "    AND oi.[EX] = 0"
            sqlSite &= " WHERE [Código Produto] = " & Numero.banco(codigoProduto, False) & " "
            sqlSite &= "    AND Loja = " & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)

            ' Runs on Config.ConexaoDados, and only the first matching row is used.
            Dim dsEstoque As DataSet = m_comCLS.RetornaDataSet(Config.ConexaoDados, sqlSite, False, False)
            If dsEstoque.Tables(0).Rows.Count > 0 Then
                itens.Add(carregarItem(dsEstoque.Tables(0).Rows(0)))
            End If
        End If

        Return itens
    End Function


    ''' <summary>
    ''' Builds one item: product, quantity, discounts and transparency taxes, then the total, then
    ''' the ICMS or ISS group that depends on that total.
    ''' </summary>
    Private Function carregarItem(drItem As DataRow) As ItemNotaFiscalEletronicaDTO
        Dim item As New ItemNotaFiscalEletronicaDTO()

        item.Produto = carregarProduto(drItem)
        item.Quantidade = Convert.ToDecimal(drItem("Quantidade"))
        ' The discount adds the row's own discounts. When the original price is above the charged
        ' price, it also adds the difference times the quantity: original 10, price 8 and quantity
        ' 3 add 6. The product's unit price is the original price, so the markdown is carried as
        ' discount.
        item.Desconto = Convert.ToDecimal(drItem("descontoSocioTorcedor")) + Convert.ToDecimal(drItem("valorDesconto"))
        If Convert.ToDecimal(drItem("Preço Original")) > Convert.ToDecimal(drItem("Preço")) Then
            item.Desconto += (Convert.ToDecimal(drItem("Preço Original")) - Convert.ToDecimal(drItem("Preço"))) * item.Quantidade
        End If
        item.Produto.ValorTributosFederais = Convert.ToDecimal(drItem("ValorTributosFederais"))
        item.Produto.ValorTributosEstaduais = Convert.ToDecimal(drItem("ValorTributosEstaduais"))
        item.Produto.ValorTributosMunicipais = Convert.ToDecimal(drItem("ValorTributosMunicipais"))


        ' The item total must exist before the tax groups are built, because each group uses it as
        ' its base.
        item = ServiceItemNFe.CalcularValorTotalItem(item)
        item.Produto.ValorTotalOlhoNoImposto = item.TotalTributos
        ' Tributo S takes the ISS group. Otherwise the CSOSN flag picks Simples Nacional when True
        ' and the normal regime when False, and a null flag leaves the item without an ICMS group.
        If drItem("tributo").ToString().ToUpper() = "S" Then
            item.ISSQN = carregarISS(drItem, item.ValorTotal)
        ElseIf Not drItem("CSOSN") Is DBNull.Value Then
            If Convert.ToBoolean(drItem("CSOSN")) Then
                item.ICMS = carregarICMSSimplesNacional(drItem, item.ValorTotal)
            Else
                item.ICMS = carregarICMSRegimeNormal(drItem, item.ValorTotal)
            End If
        End If

        Return item
    End Function

    Private Function carregarProduto(drItem As DataRow) As EmissorEletronico.Common.ProdutoDTO
        Dim produto As New EmissorEletronico.Common.ProdutoDTO()

        ' The code is left-padded to three digits, so '7' becomes '007'.
        produto.Codigo = drItem("Código Produto").ToString().PadLeft(3, "0"c)
        produto.Descricao = drItem("Nome Produto").ToString()
        produto.NCM = drItem("COD_NCM").ToString()
        produto.Unidade = drItem("Unidade").ToString()
        produto.PrecoUnitario = Convert.ToDecimal(drItem("Preço Original"))
        produto.TipoItem = drItem("TIPO_ITEM").ToString()
        ' A blank Tributo leaves the product's Tributo unset. Any other value must be one of the
        ' five keys, or this throws.
        If Not String.IsNullOrWhiteSpace(drItem("Tributo").ToString()) Then
            produto.Tributo = m_tributos(drItem("Tributo").ToString())
        End If
        produto.Imposto = Convert.ToDecimal(drItem("Imposto"))

        produto.CFOP = New CfopDTO()
        produto.CFOP.Codigo = drItem("CFOP").ToString()

        Return produto
    End Function

    ''' <summary>
    ''' Returns Nothing when the CST column is empty or its code is not in the CST table, and the
    ''' item then has no ICMS group.
    ''' </summary>
    Private Function carregarICMSRegimeNormal(drItem As DataRow, valorTotalItem As Decimal) As ICMSRegimeNormalDTO
        Dim icmsRegimeNormal As ICMSRegimeNormalDTO = Nothing
        If drItem("CST") IsNot DBNull.Value AndAlso Not String.IsNullOrWhiteSpace(drItem("CST").ToString()) Then
            icmsRegimeNormal = New ICMSRegimeNormalDTO()
            icmsRegimeNormal.CST = CSTs.FirstOrDefault(Function(a) a.Codigo = drItem("CST").ToString())
            If icmsRegimeNormal.CST Is Nothing Then
                Return Nothing
            End If

            icmsRegimeNormal.Aliquota = drItem("imposto").ToString().ToDecimalNullableIfZero()

            ' And/AndAlso bind before OrElse: Sempre always sets base and reduction, and
            ' ComAliquotaPreenchida only does so when the rate is above zero. The calculation
            ' calls below run either way.
            If icmsRegimeNormal.CST.CalculoAutomatico = CalculoAutomaticoEnum.Sempre OrElse
                icmsRegimeNormal.CST.CalculoAutomatico = CalculoAutomaticoEnum.ComAliquotaPreenchida AndAlso
                icmsRegimeNormal.Aliquota > 0 Then
                icmsRegimeNormal.ReducaoBaseCalculo = drItem("PER_REDUCAO_BC_ICMS").ToString().ToDecimalNullable()
                icmsRegimeNormal.BaseCalculo = valorTotalItem
            End If

            icmsRegimeNormal = ServiceItemNFe.CalcularBaseCalculoFinalItem(icmsRegimeNormal)
            icmsRegimeNormal = ServiceItemNFe.CalcularValorTotalICMSItem(icmsRegimeNormal)
        End If

        Return icmsRegimeNormal
    End Function

    ''' <summary>
    ''' Exigibility is set only when present. Incentive is 1 when the flag parses as True and 0 for
    ''' null or False. The municipality comes from the issuer's address, and the base is the item
    ''' total.
    ''' </summary>
    Private Function carregarISS(drItem As DataRow, valorTotalItem As Decimal) As ISSQNDTO
        Dim iss As New ISSQNDTO
        If Not drItem("IndicadorExigibilidadeISS") Is DBNull.Value Then
            iss.IndicadorDaExigibilidadeDoISS = Convert.ToInt32(drItem("IndicadorExigibilidadeISS").ToString())
        End If
        iss.IndicadorIncentivoFiscal = If(drItem("IndicadorIncentivoFiscal") Is DBNull.Value OrElse Not Convert.ToBoolean(drItem("IndicadorIncentivoFiscal").ToString()), 0, 1)
        iss.CodigoServicoABRASF = drItem("CodServicoAbrasf").ToString()
        Dim emitente As EmitenteDTO = carregarEmitente()
        If (emitente IsNot Nothing AndAlso emitente.Endereco IsNot Nothing) Then
            iss.MunicipioNumeroIBGE = emitente.Endereco.MunicipioNumeroIBGE
        End If
        iss.Aliquota = drItem("imposto").ToString.ToDecimalNullableIfZero
        iss.BaseCalculo = valorTotalItem
        iss = ServiceItemNFe.CalcularValorTotalISSItem(iss)
        Return iss
    End Function

    ''' <summary>
    ''' Unlike the normal regime, an empty CST returns an empty group instead of Nothing, while an
    ''' unknown code still returns Nothing. The CST column carries the CSOSN code here.
    ''' </summary>
    Private Function carregarICMSSimplesNacional(drItem As DataRow, valorTotalItem As Decimal) As ICMSSimplesNacionalDTO
        Dim icmsSimplesNacional As New ICMSSimplesNacionalDTO
        If drItem("CST") IsNot DBNull.Value AndAlso Not String.IsNullOrWhiteSpace(drItem("CST").ToString()) Then
            icmsSimplesNacional = New ICMSSimplesNacionalDTO()
            icmsSimplesNacional.CSOSN = CSOSNs.FirstOrDefault(Function(a) a.Codigo = drItem("CST").ToString())
            If icmsSimplesNacional.CSOSN Is Nothing Then
                Return Nothing
            End If

            'o dto telsarex eh utilizado nas duas nfe modelo 55 e modelo nfce, entao bate nas validacoes desses field que tinha no sistema
            If icmsSimplesNacional.CSOSN.HabilitaDadosICMS Then
                icmsSimplesNacional.ReducaoBaseCalculo = drItem("PER_REDUCAO_BC_ICMS").ToString().ToDecimalNullableIfZero()
                ' Only Tributo T gets a rate, and the base is set only when that rate is above
                ' zero. Other letters reach the calculation calls with no rate or base.
                If drItem("tributo").ToString().ToUpper() = "T" Then
                    'T = Tributavel
                    icmsSimplesNacional.AliquotaICMS = drItem("imposto").ToString().ToDecimalNullable()
                    If icmsSimplesNacional.AliquotaICMS > 0 Then
                        icmsSimplesNacional.BaseCalculo = valorTotalItem
                    End If
                End If
                icmsSimplesNacional = ServiceItemNFe.CalcularBaseCalculoFinalItem(icmsSimplesNacional)
                icmsSimplesNacional = ServiceItemNFe.CalcularValorTotalICMSItem(icmsSimplesNacional)

            End If

            ' Mandatory rate and credit fields that are still empty are sent as 0 rather than left
            ' out.
            If (icmsSimplesNacional.CSOSN.ObrigatoriedadeAliquotaCredito = ImposicaoEnum.Obrigatorio And icmsSimplesNacional.Aliquota Is Nothing) Then
                icmsSimplesNacional.Aliquota = 0D
            End If
            If (icmsSimplesNacional.CSOSN.ObrigatoriedadeCreditoICMS = ImposicaoEnum.Obrigatorio And icmsSimplesNacional.Credito Is Nothing) Then
                icmsSimplesNacional.Credito = 0D
            End If
        End If

        Return icmsSimplesNacional
    End Function

    ''' <summary>
    ''' CampoOptional leaves the twelve listed fields in Retorno1 to Retorno12 in the order listed,
    ''' so the assignments must keep that order. Returns Nothing when the client is not found.
    ''' </summary>
    Private Function carregarEnderecoCliente(codigoCliente As Integer, codigoLoja As Integer) As EnderecoDTO
        Dim endereco As EnderecoDTO = Nothing

        ' The municipality IBGE code prefers the IBGE table matched by city name and falls back to
        ' the client's own column.
        Dim sql As String = " SELECT c.[Endereço], c.[Numero], c.[Complemento], c.[Bairro], c.[Cidade], isnull(mun.[Codigo IBGE],c.[IBGE Municipio]) IBGE_Municipio, c.[Estado], uf.[Codigo IBGE] IBGE_Estado, c.[CEP], c.[DDD], c.[Telefone], c.[e-mail] " & _
                            " FROM clientes c " & _
                            " LEFT JOIN [IBGE UF] uf ON uf.[Sigla UF] = c.[estado] " & _
                            " LEFT JOIN [IBGE Municipio] mun ON mun.[Municipio] = c.[Cidade] " & _
                            " WHERE [Código Cliente] = " & Numero.banco(codigoCliente, False) & " AND Loja = " & Numero.banco(codigoLoja, False)
        If m_comCLS.CampoOptional(ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, sql, False, False, "Endereço", "Numero", "Complemento", "Bairro", "Cidade", "IBGE_Municipio", "Estado", "IBGE_Estado", "CEP", "DDD", "Telefone", "e-mail") Then
            endereco = New EnderecoDTO()
            endereco.Logradouro = m_comCLS.Retorno1
            endereco.Numero = m_comCLS.Retorno2
            endereco.Complemento = m_comCLS.Retorno3
            endereco.Bairro = m_comCLS.Retorno4
            endereco.Municipio = m_comCLS.Retorno5
            endereco.MunicipioNumeroIBGE = m_comCLS.Retorno6
            endereco.UF = m_comCLS.Retorno7
            endereco.UFNumeroIBGE = m_comCLS.Retorno8
            endereco.CEP = m_comCLS.Retorno9
            endereco.DDD = m_comCLS.Retorno10
            endereco.Telefone = m_comCLS.Retorno11
            endereco.EMail = m_comCLS.Retorno12
        End If

        Return endereco
    End Function

#End Region

    ''' <summary>
    ''' Removes the &lt;e&gt; and &lt;n&gt; markers and en dashes, joins lines with spaces, then
    ''' applies GetStringNoAccents. For example, 'a&lt;e&gt;b&lt;/e&gt;' becomes 'ab'. Null or blank
    ''' input is returned unchanged.
    ''' </summary>
    Private Function FomartarMensagemInformacaoAdicional(mensagem As String) As String
        If Not String.IsNullOrWhiteSpace(mensagem) Then
            mensagem = Replace(mensagem, "<e>", String.Empty)
            mensagem = Replace(mensagem, "</e>", String.Empty)

            mensagem = Replace(mensagem, "<n>", String.Empty)
            mensagem = Replace(mensagem, "</n>", String.Empty)

            mensagem = Replace(mensagem, "–", String.Empty)

            mensagem = Replace(mensagem, vbNewLine, " ")
            mensagem = mensagem.GetStringNoAccents()

            Return mensagem
        Else
            Return mensagem
        End If
    End Function
    ''' <summary>
    ''' Removes dots, slashes and hyphens, so '12.345/6-7' becomes '1234567'. Other characters, such
    ''' as spaces, are kept, and null or blank input is returned as is.
    ''' </summary>
    Private Function limparCaracteresEspeciaisDocumento(valor As String) As String
        If Not String.IsNullOrWhiteSpace(valor) Then
            valor = Replace(Replace(Replace(valor, ".", String.Empty), "/", String.Empty), "-", String.Empty)
        End If

        Return valor
    End Function

    ''' <summary>
    ''' Loads the sale CSTs from a local procedure, one DTO per row.
    ''' </summary>
    Private Function ObterCSTs() As List(Of CstDTO)
        Dim csts As New List(Of CstDTO)
        Dim sql As String = "P_OBTER_CST_VENDA"
        Dim ds As DataSet = m_comCLS.RetornaDataSet(Config.ConexaoDadosLocal, sql, False, False)

        Dim dr As DataRow
        Dim dto As CstDTO
        For Each dr In ds.Tables(0).Rows
            dto = New CstDTO()
            dto.Codigo = dr("Codigo").ToString()
            dto.Origem = dr("Origem").ToString()
            dto.DigitoCST = dr("DigitoCST").ToString()
            dto.Grupo = dr("Grupo").ToString()
            ' DirectCast needs each enum column to arrive boxed as the enum's underlying type; any
            ' other numeric type throws InvalidCastException.
            dto.CalculoAutomatico = DirectCast(dr("CalculoAutomatico"), CalculoAutomaticoEnum)
            dto.ObrigatoriedadeBaseCalculo = DirectCast(dr("ObrigatoriedadeBaseCalculo"), ImposicaoEnum)
            dto.ObrigatoriedadeReducaoBaseCalculo = DirectCast(dr("ObrigatoriedadeReducaoBaseCalculo"), ImposicaoEnum)
            dto.ObrigatoriedadeAliquota = DirectCast(dr("ObrigatoriedadeAliquota"), ImposicaoEnum)
            dto.OrdemTagXML = DirectCast(dr("OrdemTagXML"), OrdemTagXMLEnum)
            dto.ComporBaseCalculoNota = Convert.ToBoolean(dr("ComporBaseCalculoNota"))

            csts.Add(dto)
        Next

        Return csts
    End Function

    ''' <summary>
    ''' Loads the Simples Nacional codes the same way ObterCSTs loads CSTs, with the same cast rule
    ''' for its enum columns.
    ''' </summary>
    Private Function ObterCSOSN() As List(Of CsosnDTO)
        Dim csosns As New List(Of CsosnDTO)
        Dim sql As String = "P_OBTER_CSOSN_VENDA"
        Dim ds As DataSet = m_comCLS.RetornaDataSet(Config.ConexaoDadosLocal, sql, False, False)

        Dim dr As DataRow
        Dim dto As CsosnDTO
        For Each dr In ds.Tables(0).Rows
            dto = New CsosnDTO()
            dto.Codigo = dr("Codigo").ToString()
            dto.Grupo = dr("Grupo").ToString()
            dto.HabilitaDadosICMS = Convert.ToBoolean(dr("HabilitaDadosICMS"))
            dto.ObrigatoriedadeAliquotaCredito = DirectCast(dr("ObrigatoriedadeAliquotaCredito"), ImposicaoEnum)
            dto.ObrigatoriedadeCreditoICMS = DirectCast(dr("ObrigatoriedadeCreditoICMS"), ImposicaoEnum)
            dto.PadraoAliquotaCreditoLoja = Convert.ToBoolean(dr("PadraoAliquotaCreditoLoja"))

            csosns.Add(dto)
        Next

        Return csosns
    End Function

    ''' <summary>
    ''' Advances the stored current number through a local procedure. carregarDadosNota reads that
    ''' value plus one, so the note after each advance gets the next number.
    ''' </summary>
    Private Sub IncrementarNumeroNFCeAtual()
        'incrementar um no numero da nfce que deve ser emitida
        Dim sql As String = "P_Atualizar_Num_NFCe_Atual "
        BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sql, Config.TemWEB, True, False)
    End Sub

    ''' <summary>
    ''' Reads the environment, signing and sync flags into Retorno1 to Retorno3. A true
    ''' Homologacao_NFCe selects homologation; anything else selects production.
    ''' </summary>
    Private Sub ConfigurarCommunicator(communicator As FiscalManagerCommunicator)
        Dim sqlLocal As String = "SELECT Homologacao_NFCe, AssinarXML_NFCe, ProcessamentoSincrono_NFCe, URL_Servico_FM_NFCe FROM NFe"
        m_comCLS.ProcuraCampoBD5("Homologacao_NFCe", "AssinarXML_NFCe", "ProcessamentoSincrono_NFCe", "URL_Servico_FM_NFCe", "", Config.ConexaoDadosLocal, sqlLocal, False)

        communicator.Ambiente = IIf(Convert.ToBoolean(m_comCLS.Retorno1), AmbienteEnum.Homologacao, AmbienteEnum.Producao)
        communicator.AssinarXML = Convert.ToBoolean(m_comCLS.Retorno2)
        communicator.ProcessamentoSincrono = Convert.ToBoolean(m_comCLS.Retorno3)
    End Sub

    ''' <summary>
    ''' Reads the certificate name from the same main-or-offline database that carregarEmitente
    ''' uses. It is called once, when the communicator is created.
    ''' </summary>
    Private Function ObterCertificadoLoja() As String
        Dim bdSelecionado = Config.ConexaoDados
        If (m_comCLS.TerminalOffLine) Then
            bdSelecionado = Config.ConexaoDadosLocal
        End If
        Dim sql = "p_Obter_Loja_Por_ID " & Numero.banco(ClasseFuncoesGerais.ConfigLoja, False)

        m_comCLS.ProcuraCampoBD1("NomeCertificado", bdSelecionado, sql, False, True)
        Return m_comCLS.Retorno1
    End Function

#End Region

    Private Function calcularAcrescimoPrecoFracionado(itens As DataSet) As Decimal
        Dim retorno As Decimal = Nothing
        If Not itens Is Nothing Then
            For Each item As DataRow In itens.Tables(0).Rows
                If item.Table.Columns.Contains("ID_FRACAO") AndAlso Not IsDBNull(item("ID_FRACAO")) AndAlso CInt(item("ID_FRACAO")) > 0 Then
                    If Convert.ToDecimal(item("Preço Original")) < Convert.ToDecimal(item("Preço")) Then
                        retorno += (Convert.ToDecimal(item("Preço")) * Convert.ToDecimal(item("Quantidade"))) - (Convert.ToDecimal(item("Preço Original")) * Convert.ToDecimal(item("Quantidade"))).TruncateDigits(2)
                    End If
                End If
            Next
        End If

        'se for acrescimo deve arredondar a parte decimal para cima. Ex: 35,612 = 35,62 / 35,609 = 35,61
        Return retorno.RoundUp(2)
    End Function

    ''' <summary>
    ''' Records series, number and access key in NFCeNaoProcessada before sending. Nothing is
    ''' written when the note or its header is missing.
    ''' </summary>
    Private Sub GravarLogEmissao(nota As NotaFiscalConsumidorEletronicaDTO)
        If nota Is Nothing OrElse nota.DadosNotaFiscalEletronica Is Nothing Then Exit Sub

        Dim sqlLocal As String = "NFCeNaoProcessada_Insert " & Texto.banco(nota.DadosNotaFiscalEletronica.Serie, 0, False) & "," & Numero.banco(nota.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica, False) & "," & Texto.banco(nota.ChaveNFe, 0, False)
        BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sqlLocal, Config.TemWEB, True, False)
    End Sub

    ''' <summary>
    ''' Deletes the pending row by access key. EmitirNFCe calls it after every send that returns,
    ''' whether authorized or not.
    ''' </summary>
    Private Sub RemoverLogEmissao(chaveAcesso As String)
        Dim sqlLocal As String = "DELETE FROM NFCeNaoProcessada WHERE ChaveAcesso = " & Texto.banco(chaveAcesso, 0, False)
        BancoDados.Util.DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, sqlLocal, Config.TemWEB, True, False)
    End Sub

    ''' <summary>
    ''' Records the authorized NFC-e as the other fiscal documents are recorded: a log row per
    ''' item, then the document row with its payments, access key, protocol and the sale's GUID.
    ''' </summary>
    Private Sub SalvarDados(nota As NotaFiscalConsumidorEletronicaDTO, guidNFCe As String, protocolo As String, guidVendaGravar As String)
        Dim dados = nota.DadosNotaFiscalEletronica
        Dim numero As String = dados.NumeroNotaFiscalEletronica.ToString
        ' Falls back to the current time when the note has no emission date.
        Dim dataEmissao As Date = If(dados.DataEmissao, Now)

        For i As Integer = 0 To nota.Itens.Count - 1
            Dim item As ItemNotaFiscalEletronicaDTO = nota.Itens(i)
            Dim produto As ProdutoDTO = item.Produto
            ' Reverse lookup of the tax letter: the first key whose value equals the product's
            ' Tributo. When nothing matches, the default pair gives a Nothing key.
            Dim tributo As String = m_tributos.FirstOrDefault(Function(t) t.Value.Equals(produto.Tributo)).Key
            ' The item sequence is one-based, and the logged discount and surcharge include the
            ' spread values.
            m_comCLS.GravaLogItemECF(Config.ConexaoDadosLocal, False, dados.Serie, 0, numero, numero, i + 1, produto.Codigo,
                                     produto.Descricao, item.Quantidade, produto.Unidade, produto.PrecoUnitario,
                                     item.Desconto + item.DescontoRateio, item.Acrescimo + item.AcrescimoRateio, item.ValorTotal, "", tributo,
                                     "N", 0, 0, 0, 3, 2, Now, dataEmissao, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, False, False, False,
                                     If(produto.CFOP Is Nothing, "", produto.CFOP.Codigo), produto.CstCsosn, False,
                                     produto.PisCST, UCase(produto.PISTipoCalculo.ToString), "", produto.PISAliquota, produto.TipoItem,
                                     produto.CofinsCST, UCase(produto.CofinsTipoCalculo.ToString), "", produto.CofinsAliquota, produto.PercentReducaoBCICMS.ToString,
                                     "", produto.CSOSN, 0, 0, 0, "", "", guidNFCe, guidVendaGravar)
        Next

        Dim destinatario As BaseDestinatarioRemetenteDTO = nota.DestinatarioRemetente
        ' Sums the payments of one type and returns the result as text; a type with no payments
        ' gives '0'.
        Dim pago = Function(tipo As TipoFormaPagamentoEnum) nota.Pagamentos.Where(Function(p) p.Tipo = tipo).Sum(Function(p) p.Valor).ToString
        ' Credit and debit are merged into a single card total, so credit 30 and debit 20 are
        ' logged as 50.
        m_comCLS.logECF(Config.ConexaoDadosLocal, False, dados.Serie, numero, numero, dataEmissao, nota.Totais.SubTotalNota,
                        nota.Totais.Desconto, "V", nota.Totais.Acrescimo, "V", nota.Totais.TotalNota, "N", 0, "",
                        If(destinatario Is Nothing, "", destinatario.RazaoSocial), If(destinatario Is Nothing, "", destinatario.CpfCnpj), False,
                        Now, Config.CaixaNumero, ClasseFuncoesGerais.ConfigLoja, 0, 0, 0, 0, "", False, False,
                        pago(TipoFormaPagamentoEnum.Dinheiro), pago(TipoFormaPagamentoEnum.Cheque),
                        CDec(pago(TipoFormaPagamentoEnum.CartaoDeCredito)) + CDec(pago(TipoFormaPagamentoEnum.CartaoDeDebito)),
                        pago(TipoFormaPagamentoEnum.Ticket), pago(TipoFormaPagamentoEnum.ContraVale), pago(TipoFormaPagamentoEnum.Assinada),
                        pago(TipoFormaPagamentoEnum.Cortesia), False, False, True, False, "", "", nota.ChaveNFe, "", "", Config.CupomPgto, "", "",
                        "", "", 0, "", guidNFCe, 0, guidVendaGravar, True, protocolo, nota.Status)
    End Sub

End Class
End Namespace
