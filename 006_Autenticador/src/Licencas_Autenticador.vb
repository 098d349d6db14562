' Holds the application's global state as public module fields and has no methods of its own:
' version numbers, configuration and company details, one field per license option, and shared
' helper and web service objects. Other code fills and reads these fields directly, so each value
' depends on what ran before. The encryption key Chave is used by the security file form, and the
' logger in ComCLS by the startup error handler.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Sistema



Module Licencas_Autenticador

    '*************************************************************************
    '*************************NÚMEROS DE VERSÕES******************************
    '*************************************************************************
    '->ESTES NÚMEROS NÃO DEVEM SER ALTERADOS, APENAS NO SOLICITA.EXE
    '*************************************************************************
    '*************************************************************************
    Public VersaoMC As String
    Public ReleaseMC As String
    Public BuildMC As String
    Public BetaMC As String

    '*************************************************************************
    '**********************ARQUIVOS DE CONFIGURAÇÃO***************************
    '*************************************************************************
    Public ConfigLicenca As String
    ''' <summary>
    ''' ConfigLicenca, ConfigCaixa and ConfigTerminal are plain strings with no initializer, so they
    ''' stay Nothing until other code assigns them.
    ''' </summary>
    Public ConfigCaixa As String
    Public ConfigTerminal As String

    Public ConfigProprietarioLicenca As String
    '*************************************************************************
    Public ConfigNomeFantasia As String
    Public ConfigEndereco As String
    Public ConfigCidade As String
    Public ConfigEstado As String
    Public ConfigCEP As String
    Public ConfigTelefone As String
    Public ConfigFax As String
    Public ConfigCGC As String
    Public ConfigIE As String
    '*************************************************************************
    '*************************************************************************
    '*************************************************************************
    Public Licenca_Terminal_Lancamento As Boolean
    ''' <summary>
    ''' Several options come as a Boolean switch paired with a quantity held as String, like this
    ''' one; a reader needing a number must convert it and handle Nothing or non-numeric text.
    ''' </summary>
    Public Licenca_Terminal_Lancamento_Quantidade As String
    '*************************************************************************
    Public Licenca_Office As Boolean
    Public Licenca_Office_Quantidade As String
    Public Licenca_Vendas As String
    Public Licenca_BalcaoNFD As Boolean
    Public Licenca_MesaNFD As Boolean
    Public Licenca_CartaoNFD As Boolean
    Public Licenca_EntregaNFD As Boolean
    Public Licenca_TouchNFD As Boolean
    Public Licenca_BalcaoECF As Boolean
    Public Licenca_MesaECF As Boolean
    Public Licenca_CartaoECF As Boolean
    Public Licenca_EntregaECF As Boolean
    Public Licenca_TouchECF As Boolean
    Public Licenca_PedidoOrcamento As Boolean
    Public Licenca_SocioTorcedor As Boolean
    Public Licenca_TEF As Boolean
    ''' <summary>
    ''' Licenca_MT, Licenca_RF and Licenca_Pocket are Integers with no separate switch, so they
    ''' start at 0 until assigned.
    ''' </summary>
    Public Licenca_MT As Integer
    Public Licenca_RF As Integer
    Public Licenca_Pocket As Integer
    Public Licenca_Multilojas As Boolean
    ''' <summary>
    ''' Store count for the multi-store switch above; it is an Integer while most other quantities
    ''' here are strings, and it starts at 0.
    ''' </summary>
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_PedidoOnline As Boolean
    Public Licenca_iRestaurante As Boolean
    Public Licenca_Loja As String
    Public Licenca_FTP As String
    Public Licenca_UsuarioFTP As String
    Public Licenca_SenhaFTP As String
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    ''' <summary>
    ''' Licenca_Trava here and Trava_Ativado further down are two separate Boolean fields; both
    ''' start False.
    ''' </summary>
    Public Licenca_Trava As Boolean
    ''' <summary>
    ''' Expiry, like the other dates in this module, is held as String, so its format is whatever
    ''' the assigning code writes.
    ''' </summary>
    Public Licenca_Vencimento As String
    Public Licenca_Portaria As String
    Public Licenca_WebService As String
    Public Licenca_TerminalServer As String
    Public Licenca_Licenca As String
    Public Licenca_Hardlock As String
    Public Licenca_Versao_Inicial As String
    Public Licenca_Release_Inicial As String
    Public Licenca_Data_Inicial As String
    Public Licenca_Versao As String
    Public Licenca_Release As String
    Public Licenca_Data_Atual As String
    Public Licenca_Full As String
    Public Licenca_Light As String
    Public Licenca_Fiscal As String
    Public Licenca_Manutencao As String
    Public Licenca_TEF_Discado As String
    Public Licenca_Diretorio_Site As String
    Public Trava_Ativado As Boolean
    Public Licenca_Modelo_ECF As String
    Public Licenca_Serie_ECF As String
    Public Licenca_BalcaoBNF As Boolean
    Public Licenca_MesaBNF As Boolean
    Public Licenca_CartaoBNF As Boolean
    Public Licenca_EntregaBNF As Boolean
    Public Licenca_TouchBNF As Boolean
    '**************************************************************************
    Public Licenca_DataAutenticacao As String
    '*************************************************************************
    '*************************************************************************
    '*************************************************************************
    Public Licenca_Atualizar As Boolean
    Public Licenca_DataAtualizacao As String
    Public Licenca_LinkAtualizacao As String
    '*************************************************************************
    Public Licenca_Fidelidade As Boolean
    Public Licenca_Fidelidade_QTDE As String
    Public Licenca_PAF As Boolean
    Public Licenca_IMP As Boolean
    Public Licenca_NFe As String
    Public Licenca_NFCe As String
    Public Licenca_SAT As String
    '*****************************************************************************
    Public Licenca_GECF As Boolean
    '*****************************************************************************
    Public Licenca_Promo As Boolean

    '*****************************************************************************
    Public Licenca_Live As Boolean
    Public Licenca_Gerador_Relatorio As Boolean
    Public Licenca_Entrega_Programada As Boolean
    Public Licenca_Debito_Automatico As Boolean


    '*****************************************************************************
    Public Mensagem As String
    ''' <summary>
    ''' In one Dim line ending with As String, all three names are declared as String.
    ''' </summary>
    Public Servidor, Usuario_Servidor, Senha_Servidor As String


    '*****************************************************************************
    Public Licenca_Controle_De_Saida As Boolean
    Public Licenca_Controle_De_Saida_Quantidade As String


    '*****************************************************************************
    Public Licenca_FidelidadeWeb As Boolean
    '*****************************************************************************
    Public ExibirMsgIncentivoFiscal As Boolean
    '*****************************************************************************
    Public Nullo As String = ""
    ''' <summary>
    ''' Shared helper instance; the startup error handler writes its log through ComCLS.cErro, so
    ''' this object must be constructible when the module is first touched.
    ''' </summary>
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public UsarNET As New ClassesInternet
    ''' <summary>
    ''' UsarSite, UsarSite_Alternativo and UsarSiteNovo are three separate instances of the same web
    ''' service proxy class, each created when the module's fields are initialized, before any of
    ''' them is used.
    ''' </summary>
    Public UsarSite As New Autenticador.ServicoSiteTELSAREX_Alternativo.Service1
    Public UsarSite_Alternativo As New Autenticador.ServicoSiteTELSAREX_Alternativo.Service1
    Public UsarSiteNovo As New Autenticador.ServicoSiteTELSAREX_Alternativo.Service1

    ''' <summary>
    ''' Key passed to Criptografa when generating security files; changing it changes the content of
    ''' every file generated afterwards.
    ''' </summary>
    Public Chave As String = "CHAVE_CRIPTOGRAFIA_AQUI"


    Private Symbols(32) As String
End Module
