' Declares the data types for card-payment (TEF) transactions and a module that chooses, builds
' and caches the communicator used to reach the external payment manager. GetInstance reads the
' "Aplicativo" key of section "TEF Padrao" in the INI file and matches it against known manager
' names. It then builds a communicator whose ConfiguracaoTEF comes from one of three builders that
' read the same keys with different defaults. Communicators derive from TEFCommunicatorBase, which
' keeps the shared helper and configuration and offers an amount check. The cached instance lives
' in module state, so every caller shares it.
Imports Util.Conversoes

Namespace ClassesMisterChefNet

''' <summary>
''' Operation codes kept as String constants in a class rather than an Enum, so a value can be used
''' directly wherever a String is expected.
''' </summary>
Public Class TEFDiscadoTipoOperacaoEnum

    Public Const ATV As String = "ATV"
    Public Const ADM As String = "ADM"
    Public Const CRT As String = "CRT"
    Public Const CHQ As String = "CHQ"
    Public Const CNC As String = "CNC"
    Public Const CNF As String = "CNF"
    Public Const NCN As String = "NCN"
    Public Const PRE As String = "PRE"
    Public Const PGV As String = "PGV"
    Public Const PGB As String = "PGB"
    Public Const PCB As String = "PCB"
    Public Const EPH As String = "EPH"
    Public Const INF As String = "INF"
    Public Const VIL As String = "VIL"
    Public Const EMS As String = "EMS"
    Public Const PPB As String = "PPB"
    Public Const CEL As String = "CEL"
    Public Const SHL As String = "SHL"
    Public Const TCN As String = "TCN"
    Public Const PVS As String = "PVS"
    Public Const ACSP As String = "ACSP"
    Public Const CSR10 As String = "CSR10"
    Public Const TRCP As String = "TRCP"
    Public Const JGV As String = "JGV"

End Class

''' <summary>
''' Carries a success flag and the name and text of a file returned by the payment manager.
''' </summary>
Public Class RetornoGerenciadorPadraoTEF

#Region "Propriedades"

    Property Sucesso As Boolean
    Property NomeArquivo As String
    Property ConteudoArquivo As String

#End Region

End Class

''' <summary>
''' One code/content pair, kept as strings.
''' </summary>
Public Class RegistroRetornoGP

#Region "Propriedades"

    Property Codigo As String
    Property Conteudo As String

#End Region

End Class

''' <summary>
''' Base for the concrete communicators, holding the helper and configuration handed over by
''' TEFFactory.
''' </summary>
Public MustInherit Class TEFCommunicatorBase

#Region "Atributos"

    Protected ComCLS As ClasseFuncoesGerais

    Protected Configuracao As ConfiguracaoTEF

#End Region

#Region "Construtor"

    Public Sub New(ByVal ComCLS As ClasseFuncoesGerais, ByVal configuracao As ConfiguracaoTEF)
        Me.ComCLS = ComCLS
        Me.Configuracao = configuracao
    End Sub

#End Region

#Region "Métodos"

    ''' <summary>
    ''' Never returns False: it either throws or returns True. It throws only when the state setting
    ''' is "SC" or "BA" and the amount exceeds the bill. For example, 120 against 100 throws in "SC"
    ''' but returns True in any other state.
    ''' </summary>
    Protected Function ValidarTransacao(transacao As TransacaoTEF) As Boolean
        If transacao.ValorOperacao > transacao.ValorConta AndAlso (Configuracoes.Config.ConfigEstado = "SC" Or Configuracoes.Config.ConfigEstado = "BA") Then

            Throw New Exception("Valor do TEF não pode ser maior que o valor da conta !")

        End If

        Return True
    End Function

#End Region

End Class

''' <summary>
''' Lets callers catch payment-module failures apart from other exceptions.
''' </summary>
Public Class TEFException
    Inherits Exception

#Region "Construtor"

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

#End Region

End Class

Public Module TEFFactory

#Region "Atributos"

    ''' <summary>
    ''' Public module state shared by GetInstance and the three configuration builders.
    ''' </summary>
    Public ComCLS As New ClasseFuncoesGerais
    ''' <summary>
    ''' Cached communicator that later GetInstance calls reuse.
    ''' </summary>
    Private _communicator As ITEFCommunicator = Nothing

#End Region

#Region "Métodos"

    ''' <summary>
    ''' The key is read with an empty default, so a missing key falls through to PayGo. Matching is
    ''' case-insensitive and substring-based. "C:\Client\ClientSitef.exe" becomes
    ''' "C:\CLIENT\CLIENTSITEF.EXE", which contains "SITEF" and picks SiTef. A name containing both
    ''' markers takes the first branch.
    ''' </summary>
    Public Function GetInstance() As ITEFCommunicator

        Dim gerenciadorPadrao As String = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "", "C:\ms\misterchefnet\misterchefnet.ini")

        ' This check runs before any communicator is chosen, so with the dedicated-TEF setting on,
        ' every call throws, even when a communicator is already cached.
        If Configuracoes.Config.Config_Perifericos_TEF_Dedicado Then
            Throw New TEFException("Erro ao carregar o gerenciador padrão ! Verifique se o TEF está iniciado e configurado !")
        End If

        If gerenciadorPadrao.ToUpper.Contains("INTEGRADORTEF-IP.EXE") Then

            ' The cache is replaced only when the wanted type changes. While the type stays the
            ' same, the configuration built at first creation is reused, and later edits to paths
            ' or terminal in the INI are not read again.
            If _communicator Is Nothing OrElse _communicator.GetType IsNot GetType(AuttarCommunicator) Then
                _communicator = New AuttarCommunicator(ComCLS, ConfiguracaoAuttar)
            End If

        ElseIf gerenciadorPadrao.ToUpper.Contains("SITEF") Then

            If _communicator Is Nothing OrElse _communicator.GetType IsNot GetType(SiTefCommunicator) Then
                _communicator = New SiTefCommunicator(ComCLS, ConfiguracaoSitef)
            End If

        Else

            If _communicator Is Nothing OrElse _communicator.GetType IsNot GetType(PayGoCommunicator) Then
                _communicator = New PayGoCommunicator(ComCLS, ConfiguracaoPayGo)
            End If

        End If

        Return _communicator

    End Function

    ''' <summary>
    ''' Reads the same keys as the other two builders with Auttar-specific defaults. Sub-directory
    ''' names are appended to the root with plain concatenation, so the root must end in a
    ''' backslash. The default "C:\AUTTAR_TEFIP\" plus "req" gives "C:\AUTTAR_TEFIP\req".
    ''' </summary>
    Private Function ConfiguracaoAuttar() As ConfiguracaoTEF
        Dim configuracao As New ConfiguracaoTEF

        configuracao.QuantidadeVias = ComCLS.CampoRetornoINI("TEF Padrao", "Vias", "2", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRaizComunicaoTEF = ComCLS.CampoRetornoINI("TEF Padrao", "Caminho", "C:\AUTTAR_TEFIP\", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRequisicao = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "REQ", "req", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRetorno = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "RESP", "resp", "C:\ms\misterchefnet\misterchefnet.ini")

        configuracao.Terminal = Converters.Formata_Numero_Fixo(ComCLS.CampoRetornoINI("TEF Padrao", "Terminal", "001", "C:\ms\misterchefnet\misterchefnet.ini"), 3, 0)

        configuracao.NomeAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "IntegradorTEF-IP.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        Dim diretorio_aplicativo_gerenciador_padrao As String

        ' Builds the default for "CaminhoAplicativo". It tries Program Files first, then Program
        ' Files (x86), and falls back to the communication root. An explicit INI value still
        ' overrides all three.
        If System.IO.Directory.Exists(String.Format("{0}\Auttar\IntegradorTEF-IP\", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles))) Then

            diretorio_aplicativo_gerenciador_padrao = String.Format("{0}\Auttar\IntegradorTEF-IP\", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles))

        ElseIf System.IO.Directory.Exists(String.Format("{0}\Auttar\IntegradorTEF-IP\", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86))) Then

            diretorio_aplicativo_gerenciador_padrao = String.Format("{0}\Auttar\IntegradorTEF-IP\", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86))

        Else

            diretorio_aplicativo_gerenciador_padrao = configuracao.DiretorioRaizComunicaoTEF

        End If

        configuracao.DiretorioAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "CaminhoAplicativo", diretorio_aplicativo_gerenciador_padrao, "C:\ms\misterchefnet\misterchefnet.ini")
        ' Any value other than exactly "0" turns the flag on, including "1", "S" or blank.
        configuracao.PermiteCreditoParcelado = ComCLS.CampoRetornoINI("TEF Padrao", "Permite Credito Parcelado", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        ' This plain join needs the directory to end in a backslash. With the Program Files
        ' default it yields "...\Auttar\IntegradorTEF-IP\IntegradorTEF-IP.exe".
        configuracao.NomeCompletoAplicativoGerenciador = configuracao.DiretorioAplicativoGerenciador + configuracao.NomeAplicativoGerenciador
        ' Read through ReadConfig rather than CampoRetornoINI. Any value other than "0" counts as
        ' on.
        configuracao.Homologacao = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        ' The exchange file is named "intpos." followed by the terminal. With the defaults this
        ' gives "C:\AUTTAR_TEFIP\req\intpos.001", and the reply is expected under resp with the
        ' same name.
        configuracao.NomeCompletoArquivoPadraoSolicitacao = String.Format("{0}\intpos.{1}", configuracao.DiretorioRequisicao, configuracao.Terminal)
        configuracao.NomeCompletoArquivoPadraoRetorno = String.Format("{0}\intpos.{1}", configuracao.DiretorioRetorno, configuracao.Terminal)

        Return configuracao

    End Function

    ''' <summary>
    ''' Same keys as the Auttar builder, with SiTef defaults. "CaminhoAplicativo" falls back
    ''' directly to the communication root, so the default full path is "C:\Client\ClientSitef.exe".
    ''' </summary>
    Private Function ConfiguracaoSitef() As ConfiguracaoTEF
        Dim configuracao As New ConfiguracaoTEF

        configuracao.QuantidadeVias = ComCLS.CampoRetornoINI("TEF Padrao", "Vias", "2", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRaizComunicaoTEF = ComCLS.CampoRetornoINI("TEF Padrao", "Caminho", "C:\Client\", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRequisicao = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "REQ", "req", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRetorno = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "RESP", "resp", "C:\ms\misterchefnet\misterchefnet.ini")

        configuracao.Terminal = Converters.Formata_Numero_Fixo(ComCLS.CampoRetornoINI("TEF Padrao", "Terminal", "001", "C:\ms\misterchefnet\misterchefnet.ini"), 3, 0)

        configuracao.NomeAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "ClientSitef.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "CaminhoAplicativo", configuracao.DiretorioRaizComunicaoTEF, "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.PermiteCreditoParcelado = ComCLS.CampoRetornoINI("TEF Padrao", "Permite Credito Parcelado", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        configuracao.NomeCompletoAplicativoGerenciador = configuracao.DiretorioAplicativoGerenciador + configuracao.NomeAplicativoGerenciador

        configuracao.Homologacao = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        configuracao.NomeCompletoArquivoPadraoSolicitacao = String.Format("{0}\intpos.{1}", configuracao.DiretorioRequisicao, configuracao.Terminal)
        configuracao.NomeCompletoArquivoPadraoRetorno = String.Format("{0}\intpos.{1}", configuracao.DiretorioRetorno, configuracao.Terminal)

        Return configuracao

    End Function

    ''' <summary>
    ''' Also used whenever the manager name matches neither other branch. With the defaults, the
    ''' manager is "C:\TEF_DIAL\tef_dial.exe" and the request file is "C:\TEF_DIAL\req\intpos.001".
    ''' </summary>
    Private Function ConfiguracaoPayGo() As ConfiguracaoTEF
        Dim configuracao As New ConfiguracaoTEF

        configuracao.QuantidadeVias = ComCLS.CampoRetornoINI("TEF Padrao", "Vias", "2", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRaizComunicaoTEF = ComCLS.CampoRetornoINI("TEF Padrao", "Caminho", "C:\TEF_DIAL\", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRequisicao = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "REQ", "req", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioRetorno = configuracao.DiretorioRaizComunicaoTEF + ComCLS.CampoRetornoINI("TEF Padrao", "RESP", "resp", "C:\ms\misterchefnet\misterchefnet.ini")

        configuracao.Terminal = Converters.Formata_Numero_Fixo(ComCLS.CampoRetornoINI("TEF Padrao", "Terminal", "001", "C:\ms\misterchefnet\misterchefnet.ini"), 3, 0)

        configuracao.NomeAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "Aplicativo", "tef_dial.exe", "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.DiretorioAplicativoGerenciador = ComCLS.CampoRetornoINI("TEF Padrao", "CaminhoAplicativo", configuracao.DiretorioRaizComunicaoTEF, "C:\ms\misterchefnet\misterchefnet.ini")
        configuracao.PermiteCreditoParcelado = ComCLS.CampoRetornoINI("TEF Padrao", "Permite Credito Parcelado", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        configuracao.NomeCompletoAplicativoGerenciador = configuracao.DiretorioAplicativoGerenciador + configuracao.NomeAplicativoGerenciador
        configuracao.Homologacao = ComCLS.ReadConfig("TEF Padrao", "Homologando", "0", "C:\ms\misterchefnet\misterchefnet.ini") <> "0"

        configuracao.NomeCompletoArquivoPadraoSolicitacao = String.Format("{0}\intpos.{1}", configuracao.DiretorioRequisicao, configuracao.Terminal)
        configuracao.NomeCompletoArquivoPadraoRetorno = String.Format("{0}\intpos.{1}", configuracao.DiretorioRetorno, configuracao.Terminal)

        Return configuracao

    End Function

#End Region

End Module

''' <summary>
''' Input to a communicator. ValidarTransacao compares ValorOperacao against ValorConta.
''' </summary>
Public Class TransacaoTEF

#Region "Propriedades"

    Property NumeroCupom As String
    Property Operacao As String
    Property ValorOperacao As Decimal
    Property ValorConta As Decimal


#End Region

End Class

''' <summary>
''' Outcome of a transaction, with receipts, discount and change, plus the transaction it answers.
''' </summary>
Public Class ResultadoTransacaoTEF

#Region "Propriedades"

    Property Sucesso As Boolean
    Property RequererConfirmacao As Boolean

    Property MensagemOperador As String
    Property Comprovantes As List(Of ComprovanteTEF)

    Property Desconto As Decimal
    Property Troco As Decimal

    Property Transacao As TransacaoTEF

#End Region

End Class

''' <summary>
''' One receipt copy, held both as separate lines in Mensagem and as a single formatted string.
''' </summary>
Public Class ComprovanteTEF

#Region "Propriedades"

    Property TipoVia As TipoViaComprovanteTEF
    Property LinhaCorte As Integer
    Property Mensagem As String()

    Property MensagemFormatada As String

#End Region

End Class

End Namespace
