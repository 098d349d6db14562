' Holds the application's shared state: public fields that the screens read and set, fixed-size
' arrays of structures, library and form instances, connection strings built from Config, and
' settings read from an ini file. GetString reads one ini value through the Windows profile API.
' Because this is a Module, every field initializer runs once, in textual order, the first time
' any member is touched, and Sub New runs after them. That order matters: UsarCLS and
' UsarECF.ComCLS both rely on ComCLS already existing, so all three names share one library
' object.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System
Imports System.Text
Imports System.IO.Ports


Partial Public Module FuncoesDados

#Region "Barra Progresso"

    ''' <summary>
    ''' Declared through the ANSI entry point, so the key, section and file name are passed as ANSI
    ''' strings and the value comes back as ANSI text in the StringBuilder.
    ''' </summary>
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of Key in Section, or Default when the key or file is missing; it returns
    ''' Nothing, not an empty string, when the API reports zero characters.
    ''' </summary>
    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String, ByVal strFilename As String) As String

        ' Gives the Nothing result for the L = 0 case, since the If below only assigns on a
        ' positive length.
        GetString = Nothing
        Dim SBuffer As System.Text.StringBuilder
        Dim L As Integer
        ' The API copies at most Capacity - 1 characters plus a terminator, so a value longer than
        ' 255 characters comes back cut to its first 255.
        SBuffer = New System.Text.StringBuilder(256)
        ' L is the count of characters copied, without the terminator; for example, "COM1" gives
        ' 4, and a missing key with Default "X" gives 1.
        L = GetPrivateProfileString(Section, Key, [Default], SBuffer, SBuffer.Capacity, strFilename)
        If L > 0 Then
            ' Left(…, L) keeps only the characters the API reported.
            GetString = Microsoft.VisualBasic.Left(SBuffer.ToString, L)
        End If
    End Function

#End Region

    Public processandoCancalemto As Boolean = False
    Public totalServicoSemConsumacao As Decimal = 0
    Public totalServicoComConsumacao As Decimal = 0
    Public ped As Boolean = False
    Private tentativaAbertura As Integer = 0
    Public TemUpdate As Boolean = False
    Public modoEmergencial As Boolean = False

    ''' <summary>
    ''' The New initializer means the property starts with an instance rather than Nothing.
    ''' </summary>
    Public Property ClienteEcfNfe As New ClienteEcf()

    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais

    ' Module fields the screens read and set
    Declare Function SwitchToThisWindow Lib "user32" (ByVal hWnd As Integer, ByVal chState As Integer) As Integer
    Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Private Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public ArmazenaEnderecoMapa As String
    Public ArmazenaProdutoCardapio As String
    Public ArmazenaTextoMesa As String
    Public CNPJCPF As String
    Public Cancela_Cupom_ADM As String
    Public Cancela_Cupom_COO As String
    Public Cancela_Cupom_Data As String
    Public Cancela_Cupom_Hora As String
    Public Cancela_Cupom_NSU As String
    Public Cancela_Cupom_Valor As String
    Public ConcilicaoCaixa As String
    Public ConcilicaoDtCaixa As String
    Public ConcilicaoFechamento As String
    Public ConcilicaoLoja As String
    Public Config_Pass_Live As String
    Public Config_Tempo_Live As String
    Public Config_User_Live As String
    Public Contador_Restauracao As Double
    Public Contador_Testes As Double
    Public CotacaoEncerrada As Boolean
    Public DataCotacao As String
    Public DataInventarioSelecionado As String
    Public Em_Teste As Boolean
    Public EmailAnexo As String
    Public EmailAssunto As String
    Public EmailNomeCompleto As Boolean
    Public EmailTexto As String
    Public IdentificaPelaDigital As Long
    Public ImpressoraEscolhida As String
    Public Lancar_Produtos As Boolean
    Public TeclaPress_Vendas As Keys
    Public LicencaDataRenovacao As String
    Public Licenca_Atualizar As Boolean
    Public Licenca_Banco_FDLE As String
    Public Licenca_DiretorioSite As String
    Public Licenca_Endereco_FDLE As String
    Public Licenca_FTP As String
    Public Licenca_Franquia As Boolean
    Public Licenca_GECF As Boolean
    Public Licenca_Gerador_Relatorio As Boolean
    Public Licenca_Grupo_Multiloja As String
    Public Licenca_Link_Atualizacao As String
    Public Licenca_Live As Boolean
    Public Licenca_Loja As String
    Public Licenca_MT As Integer
    Public Licenca_PED As Boolean
    Public Licenca_Pocket As Integer
    Public Licenca_RF As Integer
    Public Licenca_Revenda As Boolean
    Public Licenca_Senha_FDLE As String
    Public Licenca_Senha_FTP As String
    Public Licenca_Trava As Boolean
    Public Licenca_Usuario_FDLE As String
    Public Licenca_Usuario_FTP As String
    Public Licenca_VersaoLiberada As String
    Public Licenca_Webservice As String
    Public ParcelasPreenchidas As Boolean
    Public ResponsavelCotacao As String
    Public Tempo_Teste As Date
    Public TotalCalculadora As String
    ' a second name for the module's library object (ComCLS): one object, so what a
    ' screen sets under one name (FrmVenda, the sale screen's mode) the other reads
    Public UsarCLS As ClassesMisterChefNet.ClasseFuncoesGerais = ComCLS
    Public ecf_TerminouChecagem As Boolean

    Public ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna

    ''' <summary>
    ''' Runs after every field initializer, so UsarECF has already been created here and receives
    ''' the same ComCLS instance the module uses.
    ''' </summary>
    Sub New()
        UsarECF.ComCLS = ComCLS
    End Sub


    Public objEP As New ClsEntregaProgramada

    ''' <summary>
    ''' Read once at module initialization; CBool turns "0" into False and "1" into True, while text
    ''' it cannot convert throws during initialization and leaves the module unusable.
    ''' </summary>
    Public ArmazenaLogECF As Boolean = CBool(Config.LeDadoArquivoIni("ECF", "Log", "0", "C:\ms\misterchefnet\misterchefnet.ini"))

#Region "Cheque Pre Datado"

    ''' <summary>
    ''' VB bounds are upper indexes, so this holds 14 elements (0 to 13); the arrays below follow
    ''' the same rule, e.g. InfosCortesia(2) has 3 and ContaPagar(1000) has 1001.
    ''' </summary>
    Public ChequeArray(13) As ChequePre

#End Region


    Public InfosCortesia(2) As Cortesia


    Public ArrayFiado(13) As Fiado

    Public InfosTicket(100) As Ticket

    Dim strFilename As String

    Public Produtos_Impressao(200) As Produto_Impr

    ''' <summary>
    ''' CR followed by LF, the same text as Pula_Linha.
    ''' </summary>
    Public ql As String = Chr(13) + Chr(10)
    ''' <summary>
    ''' These forms are created during module initialization, so one instance of each is shared by
    ''' every caller for the life of the process.
    ''' </summary>
    Public FRM_pBar As New FRM_Barra_Proporcao
    Public FRM_Compras As New FRM_Entrada_Compras
    Public FRM_Procura_Cartao As New FRM_Procura_Cartoes_Portaria
    Public FRM_CPF_CNPJ As New FRM_Cadastro_Cliente_ECFNFD

    ''' <summary>
    ''' Declared without a type, so both fields are Object holding an Integer.
    ''' </summary>
    Public PercentualMulta = 2
    Public PercentualMora = 10

    Public TelaChecouECF As Boolean = False

    Public CarregouTelas As Boolean = False

#Region "SetString/GetString"


#End Region

    Public VazioTxt As String = ""
    Public Nullo As String = ""

#Region "Contas Pagar"
    Public UltimoPlano1 As String = ""
    Public ContaPagar(1000) As ArrayContaPagar


#End Region

#Region "Contas Receber"
    Public ContasReceber(1000) As ArrayContasReceber

#End Region

    Public LimpaPlano2 As Boolean = True

    Public EncerraTelaVendas As Boolean = False


#Region "EXIBE_CLIPP"

    Dim FRM_Touch As New Frm_Teclado_Touch
    Private _frmPgto As New FRM_Pagamento
    Dim totalTefDll As Decimal = 0
#End Region
    Public LojaTexto As String = ""
#Region "Structure Loja"
    Public LojasEscolhidas(1000) As Lojas
#End Region
    ''' <summary>
    ''' Created as a field initializer, before the Sub New body assigns its ComCLS.
    ''' </summary>
    Public UsarECF As New TorneVan.ClassesFiscais
    Public UsarTEF As New ClassesMisterChefNet.ClasseTEF
    Dim UsarNET As New ClassesMisterChefNet.ClassesInternet
    Dim UsarWEB As New TalraRel.ServicoSiteTELSAREX.Service1
    Public UsarTELSAREX As New WebReferenceTELSAREX.consultasmaster

    Public ConfigUsarTouch As Boolean = True
    Public ConfigMensagemPromocional As String = "PRIRIRO MISTERCHEF O MELHOR SISTEMA DO MERCADO !!"
    Public Pula_Linha As String = vbCrLf

#Region "Entrega/Pagamento"
    Public EntregaPagamento(100) As Entrega
    Public CartaoDelivery(100) As CartaoCreditoDelivery
#End Region

#Region "SINGLE TECLADO"


#End Region

    'DEFINIÇÃO DO PARAMETRO DE CONFIGURAÇÃO PARA O CONTROLE DAS UNIDADES
#Region "Conexão Banco de Dados"
    ''' <summary>
    ''' All connection strings here are built once at initialization, so later changes to Config
    ''' values are not picked up; the two that follow set Pooling = false, which makes each open
    ''' create a new physical connection.
    ''' </summary>
    Public ConexaoFuncoesDados As String = Config.ConexaoDados

    '(1) LOCAL   
    Public ConexaoSemTimeOutLocalFOTOS As String = "data source=" & Config.ServidorDadosLocal & ";DataBase=MISTERCHEFNETFOTOS" & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
    '(2) SERVIDOR 
    Public ConexaoSemTimeOut As String = "data source=" & Config.ServidorDados & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;"

#End Region

    Public OcultarDetalhesMapaMesa As Boolean = False

#Region "FTP de Dados"
    ' Variável Global
    Public Config_Site As String = Config.LeDadoArquivoIni("FTP", "Site", "ftp.example", "C:\ms\misterchefnet\misterchefnet.ini")
    ''' <summary>
    ''' Each FTP setting is read once from the ini file, with the given default used when the key is
    ''' absent.
    ''' </summary>
    Public Config_Site_Usuario As String = Config.LeDadoArquivoIni("FTP", "Usuario", "ftpuser", "C:\ms\misterchefnet\misterchefnet.ini")
    Public Config_Site_Senha As String = Config.LeDadoArquivoIni("FTP", "Senha", "<FTP_PASSWORD>", "C:\ms\misterchefnet\misterchefnet.ini")
    Public ConfigSenhaZip = "<ZIP_PASSWORD>"


#End Region


#Region "DESCONTO TOUCH"

#Region "Desconto Automatico"

    Public Touch_Controle_Desconto_Automatico As Boolean = False
    Public Touch_Codigo_Gerador_Desconto_Auto As String = ""
    ''' <summary>
    ''' Int16, so counting past 32767 overflows.
    ''' </summary>
    Public Touch_Contador_Desconto_Auto As Int16 = 0
    Public Touch_Valor_Desconto_Auto As Single = 0
    Public Touch_Pode_Cancelar_Desconto As Boolean = False

#End Region

#End Region

#Region "Produtos Divisíveis"
    ''' <summary>
    ''' One list shared by all screens; it starts empty and is never replaced here.
    ''' </summary>
    Public ProdutosFracionados As New List(Of ProdutoFracionado)
#End Region

End Module
