' Shared state and helpers for the program, kept in one module so every form reads the same
' values. When the module is first touched, its fields initialise in declaration order: helper
' class instances first, then values read from the INI file through UsarCLS, then connection
' strings built by concatenating those values. Later fields depend on earlier ones, so moving a
' declaration above the one it reads gives a null reference or an empty value during type
' initialisation. The module also declares native entry points for windowing, timing, INI access
' and two serial display DLLs, plus fixed-size arrays for payment, print and account data.
' GetString wraps the INI read API.
Imports DevExpress.XtraEditors
Imports TalraRel.ClassesMisterChefNet.ClassesInternet
Imports System.Net

Partial Module FuncoesDados

  ''' <summary>
  ''' Service proxy and helper instance are created as soon as the module initialises, not on first
  ''' use, so a failing constructor here surfaces as a type initialisation error on the first access
  ''' to any member of this module.
  ''' </summary>
  Dim UsarWEB As New TalraRel.ServicoSiteTELSAREX.Service1
  Dim UsarNET As New ClassesMisterChefNet.ClassesInternet
  Dim ped As Boolean = True
  Dim tentativaAbertura As Integer = 0

  Public VersaoAtualizacao As String
  Public TemUpdate As Boolean = False
  Public ecf_TerminouChecagem As Boolean
  Dim PlanoContas1Vinculado As Boolean
  Dim PlanoContas2Vinculado As Boolean
  ''' <summary>
  ''' Blocks the calling thread for the given milliseconds; called on the UI thread it freezes the
  ''' window for that long.
  ''' </summary>
  Public Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)
  Public Declare Function GetSystemMetrics Lib "User32.dll" (ByVal nIndex As Integer) As Integer
  Declare Function SwitchToThisWindow Lib "user32" (ByVal hWnd As Long, ByVal chState As Long) As Long

  'Funcoes Torre
  Public Declare Sub Open_Torre Lib "Torre.dll" (ByVal COM_Inicio As Byte, ByVal COM_Fim As Byte, ByRef COM_Torre As Byte)
  Public Declare Sub Close_Torre Lib "Torre.dll" ()
  Public Declare Sub Limpa_Torre Lib "Torre.dll" ()
  Public Declare Sub CursorOff_Torre Lib "Torre.dll" ()
  Public Declare Sub EnviaStr_Torre Lib "Torre.dll" (ByVal Texto As String)

  'Funcoes de Comunicação BematechDLL
  Public Declare Function Bematech_CD_AbrePortaSerial Lib "BemaCD32.dll" (ByVal Porta As String) As Integer
  Public Declare Function Bematech_CD_FechaPortaSerial Lib "BemaCD32.dll" () As Integer
  Public Declare Function Bematech_CD_LimpaDisplay Lib "BemaCD32.dll" () As Integer
  Public Declare Function Bematech_CD_EnviaTexto Lib "BemaCD32.dll" (ByVal Texto As String, ByVal Linha As Integer, ByVal Coluna As Integer) As Integer
  Public Declare Function Bematech_CD_ApagaCursor Lib "BemaCD32.dll" () As Integer

  ''' <summary>
  ''' The A aliases in these declarations make string arguments marshal as ANSI text; GetWindowText
  ''' writes into the string passed in, so the caller must pre-size it to cch characters.
  ''' </summary>
  Public Declare Function InternetDial Lib "wininet.dll" Alias "InternetDialA" (ByVal hwndParent As Integer, ByVal lpszConnectoid As String, ByVal dwFlags As Integer, ByRef lpdwConnection As Integer, ByVal dwReserved As Integer) As Integer
  Public Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
  Public Declare Function ShowWindow Lib "user32" (ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
  Private Declare Function SetForegroundWindow Lib "user32" (ByVal hwnd As Integer) As Integer
  Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Short) As Integer
  Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
  Public Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Integer) As Integer
  Public Declare Function GetActiveWindow Lib "user32" () As Integer
  Public Declare Function SetFocus Lib "user32" (ByVal hwnd As Integer) As Integer
  Public Declare Function SetActiveWindow Lib "user32" (ByVal hwnd As Integer) As Integer
  ''' <summary>
  ''' Blocks keyboard and mouse input for the whole session while True; a matching call with False
  ''' is needed to give input back.
  ''' </summary>
  Public Declare Function BlockInput Lib "user32.dll" (ByVal Blk As Boolean) As Boolean
  Public UsarTELSAREX As New TalraRel.WebReferenceTELSAREX.consultasmaster
  ''' <summary>
  ''' Declared before ArmazenaLogECF and the connection fields because their initialisers call
  ''' methods on this instance; it must stay above every field that uses it.
  ''' </summary>
  Public UsarCLS As New ClassesMisterChefNet.ClasseFuncoesGerais

  ''' <summary>
  ''' CType from String to Boolean accepts "True", "False" or a number, so "0" gives False and "1"
  ''' gives True; any other text in the INI key throws during module initialisation.
  ''' </summary>
  Public ArmazenaLogECF As Boolean = CType(UsarCLS.LeDadoArquivoIni("ECF", "Log", "0", UsarCLS.arqConfig), Boolean)
  Public TelaChecouECF As Boolean = False


  Public UsarTEF As New ClassesMisterChefNet.ClasseTEF

  'Select Do SQL
  Public ql As String = vbNewLine
  Public NSU As String

  Public ImprimirTEF As Boolean

  'variaves crediciais ADM (e outros)
  Public ADMDigitais As Boolean
  Public Nome_Arquivo_Digitais As String

  Public FRM_Compras As New FRM_Entrada_Compras
  Public FRM_pBar As New FRM_Barra_Proporcao

  ''' <summary>
  ''' Declared without As, so both fields are Object holding boxed Integer values 2 and 10.
  ''' </summary>
  Public PercentualMulta = 2
  Public PercentualMora = 10

  'Grava o botao selecionado no sistema
  Public nFuncaoSelecionada As String
  Dim webreq As System.Net.HttpWebRequest
  Dim webresp As System.Net.HttpWebResponse

  'Identifica pela Digital
  Public IdentificaPelaDigital As Long

  'CPF/CNPJ
  Public NomeClienteECF, TelefoneClienteECF, CidadeClienteECF, EstadoClienteECF, EnderecoClienteECF, CEPClienteECF, _
  CPFClienteECF, InscricaoClienteECF, BairroClienteECF As String, ClientePadraoECF As Boolean, EscolheuTipoCPF, _
  DDDClienteECF, NumeroClienteECF, ComplementoClienteECF, IBGECidadeClienteECF, IGBEestadoClienteECF As String

  'Mapa de Mesas
  Public ArmazenaEnderecoMapa As String

  'Compostos
  Public CompostoProdutoLOAD As String

  'Total Calculadora
  Public TotalCalculadora As String

  'Mesa Label
  Public ArmazenaTextoMesa As String

  Public CarregouTelas As Boolean = False

  ''' <summary>
  ''' Untyped, so these hold Object references and any form or value can be assigned to them.
  ''' </summary>
  Public Formulario_Vendas_Cartao
  Public Formulario_Vendas_Calcao
  Public Formulario_Vendas_Entrega
  Public Formulario_Vendas_Touch


  Public VazioTxt As String = ""
  Public Nullo As String = ""

  Public UltimoPlano1 As String = ""
  Public LimpaPlano2 As Boolean = True

  Public Contador_Testes As Double
  Public Tempo_Teste As Date
  Public Contador_Restauracao As Double
  Public Em_Teste As Boolean
  Public Lancar_Produtos As Boolean

  Public AbriuExe As Boolean

  Public dsMultiploPgto As DataSet

    Public Index_Grade As Integer

    Private FuncaoCodigo As String
    Private FuncaoProduto As String
    Private FuncaoQuantidade As String
    Private FuncaoPreco As String
    Private FuncaoDataHora As String
    Private FuncaoFuncionario As String
    Private FuncaoPromoto As String
    Private FuncaoObservacao As String
    Private FuncaoImgIndex As Integer
    Private FuncaoBtTouch As String
    Private FuncaoFracao As Boolean
    Private FuncaoUnidade As String
    'Impressora Cation
    Public ImpressoraEscolhida As String

    'Cotação de produtos
    Public ResponsavelCotacao As String
    Public DataCotacao As String
    Public CotacaoEncerrada As Boolean
    Public InventarioSelecionado As String
    Public DataInventarioSelecionado As String
    Public PeriodicidadeInventarioSelecionado As String
    Public ArmazenaCodigoCardapio As String
    Public ArmazenaProdutoCardapio As String

    Public Figura As Bitmap
    Public TituloRelatorio As String
    Public LojaTexto As String = ""

    Public arzDataUmRelatorio As String
    Public arzDataDoisRelatorio As String
    'Publicações
    Public EmailAssunto As String
    Public EmailAnexo As String
    Public EmailTexto As String
    Public EmailNomeCompleto As Boolean

    Public arzNumeroInteiroTransfere As String
    Public AlterouCalendario As Boolean

    Public ECF_OK As Boolean
    Public UsarECF As New TorneVan.ClassesFiscais

    Public ComSEG As New ClassesMisterChefNet.ClasseSegurancaInterna

    Public CaixaAbriuOk As Boolean

    Public ModuloClienteCodigo As String
    Public ModuloClienteLoja As String

    Public ArmazenaQuantidadeLocal As String

    'Cancelamento Cupom ECF
    Public Cancela_Cupom_COO As String
    Public Cancela_Cupom_ADM As String
    Public Cancela_Cupom_Valor As String
    Public Cancela_Cupom_Data As String
    Public Cancela_Cupom_Hora As String
    Public Cancela_Cupom_NSU As String

    'Conciliação
    Public ConcilicaoDtCaixa As String
    Public ConcilicaoFechamento As String
    Public ConcilicaoCaixa As String
    Public ConcilicaoLoja As String

    'Funcoes PeriodoInicio
    Public FuncaoPeriodoInicio As String
    Public FuncaoPeriodoFinall As String

    'Numero Terminal
    Public GUIDTerminal As String

    'Formulário em memória
    Public FRM_Vendas_Balcao_Memoria As New FRM_Vendas_Balcao
    Public FRM_Vendas_Cartao_Memoria As New FRM_Vendas_Cartao_Consumo
    Public FRM_Vendas_Entregas_Memoria As New FRM_Vendas_Entrega

    Public FRM_Cadastro_Portaria As New FRM_Cadastro_Portaria
    Public FRM_Procura_Cartao As New FRM_Procura_Cartoes_Portaria

    Public FRM_CPF_CNPJ As New FRM_Cadastro_Cliente_ECFNFD
    Public FRM_CPF_CNPJ_Touch As New FRM_Escolhe_CPF_CNPJ_Touch
    Dim FRM_Query As New Frm_Teclado_Querty_Touch
    Dim FRM_Teclado As New FRM_Teclado_Input_Padrao


    Public retornoSeguranca As String
    Public CNPJCPF As String

    Public ConfigUsarTouch As Boolean = True

    Public ValorDigitadoTouch As String


    Public ConfigSerie As String
    Public ConfigComputador As String

    Public ConfigMensagemPromocional As String = "MISTER CHEF.NET O MELHOR SISTEMA DO MERCADO !!"

    Public Porta_Impressora As String
    Public Impressora_Remota As String
    Public Tipo_Fiscal As String

    Public Pula_Linha As String = vbNewLine
    Public Formula_Selecao As String
    Public Relatorio_Selecao As String

    Public MENSAGEM_ERRO As String

    Public Chave_DataGrid As String
    Public Numero_Linhas As String

    '------------------------------------------------------------------------------------
    'CONEXAO MATRIZ
    '------------------------------------------------------------------------------------
    Public Servidor As String = UsarCLS.LeDadoArquivoIni("Rede", "Servidor", UsarCLS.ConsultaNomePC().Trim, UsarCLS.arqConfig)
    Public BancoDados As String = UsarCLS.LeDadoArquivoIni("Rede", "Banco", "MISTERCHEFNET", UsarCLS.arqConfig)
    Public Usuario As String = UsarCLS.LeDadoArquivoIni("Rede", "Usuario", "sa", UsarCLS.arqConfig)
    Public Senha As String = UsarCLS.LeDadoArquivoIni("Rede", "Senha", "SENHA_BANCO", UsarCLS.arqConfig)

    Public ConexaoFuncoesDados As String = UsarCLS.ConexaoDados

    ''' <summary>
    ''' Built from UsarCLS properties, not from the Rede Local values read further down. Pooling =
    ''' false makes every Open create a new physical connection and every Close drop it.
    ''' </summary>
    Public ConexaoSemTimeOutLocal As String = "data source=" & UsarCLS.ServidorDadosLocal & ";DataBase=" & UsarCLS.BancoDadosLocal & ";UID=" & UsarCLS.UsuarioDadosLocal & "; pwd=" & UsarCLS.SenhaDadosLocal & ";" & _
      "Pooling = false;"

    ''' <summary>
    ''' Same server and credentials as the previous string but with a fixed database name.
    ''' </summary>
    Public ConexaoSemTimeOutLocalFOTOS As String = "data source=" & UsarCLS.ServidorDadosLocal & ";DataBase=MISTERCHEFNETFOTOS;UID=" & UsarCLS.UsuarioDadosLocal & "; pwd=" & UsarCLS.SenhaDadosLocal & ";" & _
    "Pooling = false;"


    ''' <summary>
    ''' Concatenates Servidor, BancoDados, Usuario and Senha, which must already be initialised
    ''' above it; with the defaults the result is data source=&lt;ConsultaNomePC
    ''' result&gt;;DataBase=MISTERCHEFNET;UID=sa; pwd=... plus the pooling setting.
    ''' </summary>
    Public ConexaoSemTimeOut As String = "data source=" & Servidor & ";DataBase=" & BancoDados & ";UID=" & Usuario & "; pwd=" & Senha & ";" & _
     "Pooling = false;"

    '------------------------------------------------------------------------------------
    'CONEXAO LOCAL
    '------------------------------------------------------------------------------------
    Public ServidorLocal As String = UsarCLS.LeDadoArquivoIni("Rede Local", "Servidor", UsarCLS.ConsultaNomePC().Trim, UsarCLS.arqConfig)
    Public BancoDadosLocal As String = UsarCLS.LeDadoArquivoIni("Rede Local", "Banco", "MISTERCHEFNET", UsarCLS.arqConfig)
    Public UsuarioLocal As String = UsarCLS.LeDadoArquivoIni("Rede Local", "Usuario", "sa", UsarCLS.arqConfig)
    Public SenhaLocal As String = UsarCLS.LeDadoArquivoIni("Rede Local", "Senha", "SENHA_BANCO", UsarCLS.arqConfig)
    Public ConexaoFuncoesDadosLocal As String = UsarCLS.ConexaoDadosLocal


    'Mapa de Mesas Detalhado
    Public OcultarDetalhesMapaMesa As Boolean = False


    Public ArmazenaSubtotalFuncao As String
    Public ArmazenaServicoFuncao As String
    Public ArmazenaDescontoFuncao As String
    Public ArmazenaTotalFuncao As String

    Public ValorDiferencaConsumacao As String
    Public ValorComplementoConsumo As Double
    Public NumeroContadorGlobal As String
    Public ArmazenaFuncaoLimite As String
    Public ArmazenaFuncaoPrePago As Boolean
    Public ArzFuncaoMenorIdade As Boolean

    Public RetornoMesaMapa As String
    Public PedidoRecebidoOk As Boolean
    Public FechouCaixaSucesso As Boolean

    Public TrocouConsumacao As Boolean


    Public LicencaDataRenovacao As String

    Public Licenca_Trava As Boolean

    Public Licenca_Office As Boolean
    Public Licenca_Office_QTDE As String

    Public Licenca_Terminal_Lancamento As Boolean
    Public Licenca_Terminal_Lancamento_QTDE As String

    Public Licenca_BalcaoBNF As Boolean
    Public Licenca_MesaBNF As Boolean
    Public Licenca_CartaoBNF As Boolean
    Public Licenca_EntregaBNF As Boolean
    Public Licenca_TouchBNF As Boolean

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

    Public Licenca_TEF As Boolean

  Public Licenca_MT As Integer
  Public Licenca_RF As Integer
  Public Licenca_Pocket As Integer

    Public Licenca_Multilojas As Boolean
    Public Licenca_Multilojas_QTDE As Integer

    Public Licenca_NFe As Boolean
    Public Licenca_Quantidade_NFe As String
    Public Licenca_Emitir_NFe As Boolean

    Public Licenca_Monitoramento As Boolean
    Public Licenca_Monitoramento_QTDE As String

    Public Licenca_DiretorioSite As String

    Public Licenca_FTP As String
    Public Licenca_Usuario_FTP As String
    Public Licenca_Senha_FTP As String

    Public Licenca_Atualizar As Boolean
    Public Licenca_Data_Atualizacao As String
    Public Licenca_Link_Atualizacao As String

    Public Licenca_Loja As String
    Public Licenca_VersaoLiberada As String

    Public Licenca_Portaria As Boolean
    Public Licenca_Portaria_Quantidade As String


    Public Licenca_Webservice As String

  Public Licenca_TerminalServer As String

    Public Licenca_Vendas As String
    Public Licenca_Revenda As Boolean


    Public Licenca_Fidelidade As Boolean
    Public Licenca_Fidelidade_QTDE As String
    Public Licenca_Endereco_FDLE As String
    Public Licenca_Banco_FDLE As String
    Public Licenca_Usuario_FDLE As String
    Public Licenca_Senha_FDLE As String
    Public Licenca_Franquia As Boolean
    Public Licenca_Grupo_Multiloja As String

    Public Licenca_GECF As Boolean

    Public Licenca_Promo As Boolean
    Public Licenca_Live As Boolean

    Public Config_User_Live As String
    Public Config_Pass_Live As String
    Public Config_Tempo_Live As String

    Public NumeroPcExp As String
    Public ConfigPcExpGUID As String

  ''' <summary>
  ''' Read from the FTP section of the same configuration file, with defaults used when a key is
  ''' absent.
  ''' </summary>
  Public Config_Site As String = UsarCLS.LeDadoArquivoIni("FTP", "Site", "www.fornecedor.example", UsarCLS.arqConfig)
  Public Config_Site_Usuario As String = UsarCLS.LeDadoArquivoIni("FTP", "Usuario", "usuario_ftp", UsarCLS.arqConfig)
  Public Config_Site_Senha As String = UsarCLS.LeDadoArquivoIni("FTP", "Senha", "SENHA_FTP", UsarCLS.arqConfig)

    'Configuração de Senha Zip, para Limpeza de Arquivos de Backups
    Public ConfigSenhaZip = "SENHA_ZIP"

    Public ParcelasPreenchidas As Boolean

    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds six elements, 0 through 5; the same rule
    ''' gives every array below one more slot than its number.
    ''' </summary>
    Public ProdutoFracionado(5) As Fracoes

    Public VariavelInputPadrao As String

    ''' <summary>
    ''' 201 slots, indexes 0 to 200.
    ''' </summary>
    Public Produtos_Impressao(200) As Produto_Impr
    Public Total_Produtos_Impressao As Long

    Dim strFilename As String

    Public ChequeArray(13) As ChequePre

    ''' <summary>
    ''' Three elements, indexes 0 to 2.
    ''' </summary>
    Public InfosCortesia(2) As Cortesia

    Public ArrayFiado(13) As Fiado

    Public CartaoArray(100) As CartaoCredito

    Public InfosTicket(100) As Ticket

    'MultLojas
    Public TextoSelecaoLojas As String
    ''' <summary>
    ''' 1001 slots, enough for indexes 0 to 1000.
    ''' </summary>
    Public LojasEscolhidas(1000) As Lojas

    Public EntregaPagamento(100) As Entrega

    Public CartaoDelivery(100) As CartaoCreditoDelivery

    'Funcoes para Manipular Arquivos INI (GRAVAR E LER)
    'Funcoes INI
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileInt Lib "kernel32.dll" Alias "GetPrivateProfileIntA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal nDefault As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Aliased to the write API with Integer parameters so zero can be passed for section, key and
    ''' value; the Win32 API treats that all-null call as a request to flush its cached copy of the
    ''' named file.
    ''' </summary>
    Private Declare Function FlushPrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As Integer, ByVal lpKeyName As Integer, ByVal lpString As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns the value of Key in Section of the INI file, or Default when the key is absent. The
    ''' strFilename parameter shadows the module field of the same name, so the field is neither
    ''' read nor changed here. When the API returns zero characters, the function is never assigned
    ''' and returns Nothing; VB's = operator treats Nothing and "" as equal, but calling methods on
    ''' the result throws.
    ''' </summary>
    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String, ByVal strFilename As String) As String
        Dim intRet As Integer
        ' The buffer's capacity of 256 is passed as nSize, so a longer value is cut off and the
        ' API returns 255, the size minus the terminating null.
        Dim strRetVal As System.Text.StringBuilder = New System.Text.StringBuilder(256)

        intRet = GetPrivateProfileString(Section, Key, [Default], strRetVal, strRetVal.Capacity, strFilename)
        If intRet > 0 Then
            ' intRet is the count of characters copied, excluding the null, so Left$ keeps exactly
            ' the value: for a line Servidor=PC01, intRet is 4 and the result is PC01.
            GetString = Microsoft.VisualBasic.Left$(strRetVal.ToString, intRet)
        End If
    End Function

    ''' <summary>
    ''' 1001 elements each, indexes 0 to 1000.
    ''' </summary>
    Public ContaPagar(1000) As ArrayContaPagar

    Public ContasReceber(1000) As ArrayContasReceber

End Module
