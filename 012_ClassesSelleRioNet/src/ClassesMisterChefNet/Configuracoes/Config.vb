' Config is a process-wide settings holder built entirely from shared members: fixed file paths,
' values read from INI files, feature flags, licence switches and the database connection strings.
' When the type first initialises, its field initializers run in declaration order, and then the
' Shared Sub New body restores the INI backup, builds the master, remote, local, MDB and GECF
' connection strings and copies several of them into Util.Banco. DefineModoSistema then fixes the
' running mode from a command-line argument, and MODO_SISTEMA and arqEnvioCaixaMdb read that mode.
' The helper functions cover INI reading, SQL instance naming, machine identity through WMI and a
' fiscal printer version check that caches its last result.
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.BancoDados.Util
Imports IntegracaoSocioTorcedor
Imports System.IO
Imports System.Windows.Forms

Namespace ClassesMisterChefNet.Configuracoes
    Partial Public Class Config
        Inherits BancoDados.Util.DBUtil

        Public Shared Property NomeMaquinaToPay As String
        ''' <summary>
        ''' Set in the shared constructor from the ToPay/UsarIntegracao INI key: only the integer 1
        ''' gives True.
        ''' </summary>
        Public Shared Property UsarIntegracaoToPay As Boolean
        Public Shared Property DtBandeirasCartao As DataTable

        Public Shared Property ConfiguracoesSat As ElroTor.ConfiguracaoSat

        Public Shared Property ConfiguracaoTefDll As ConfiguracoesTefDll

        ''' <summary>
        ''' Filled in the shared constructor from
        ''' ClasseFuncoesGerais.UsarCPTO.VerificaSegurancaPafRequisitos. Its first table's first
        ''' row, when present, supplies PafPerfilRequisito.
        ''' </summary>
        Public Shared dsPafRequisitos As DataSet
        ''' <summary>
        ''' This default is kept unless the shared constructor finds a row in dsPafRequisitos, in
        ''' which case the row's Perfil column replaces it.
        ''' </summary>
        Public Shared Property PafPerfilRequisito As String = "Y"
        Public Shared Property PafRequisito As String = "XLIX"
        ''' <summary>
        ''' Environment.CurrentDirectory is captured once, when the type initialises. Later changes
        ''' to the working directory are not reflected here unless the property is assigned again.
        ''' </summary>
        Public Shared Property CaminhoDownloadAplicativo As String = System.Environment.CurrentDirectory
        Public Shared Property SenhaIntegracaoTopay As String = "SENHA_INTEGRACAO_TOPAY"

        ''' <summary>
        ''' PAF identification fields. Those without an initializer start as Nothing until some code
        ''' assigns them; the others are fixed literals compiled into the type.
        ''' </summary>
        Public Shared paf_nome As String
        Public Shared paf_aplicativo As String = "MisterChefNet.exe"
        Public Shared paf_versao As String
        Public Shared paf_contato As String = "Joana Exemplo Pereira"
        Public Shared paf_telefone As String = "(11) 5555-0100"
        Public Shared paf_CNPJ As String
        Public Shared paf_IM As String
        Public Shared paf_IE As String = "123456789012"
        Public Shared paf_empresa As String
        Public Shared paf_endereco As String = "Rua Exemplo, 100 - 1º andar"

        ''' <summary>
        ''' Reads the text file as soon as Config initialises, before Shared Sub New runs. Trim
        ''' removes only outer spaces. Null, CR and LF characters are then removed everywhere in the
        ''' text, so a multi-line file collapses into one line. Example: " AB" &amp; vbCrLf &amp;
        ''' "CD " is trimmed to "AB" &amp; vbCrLf &amp; "CD" and then becomes "ABCD".
        ''' </summary>
        Public Shared paf_laudo As String = Replace(
            Replace(
            Replace(Trim(Util.FileIO.ReaderFileIO("c:\ms\misterchefnet\pdv\PAF-ECF.txt", False)), vbNullChar, ""), vbCr, ""), vbLf, "")

        Public Shared paf_md5 As String
        ''' <summary>
        ''' Also read during field initialisation. It takes the line that LeLinhaArquivoTxt returns
        ''' for index 1 of the backup file's text. paf_md5ArqTexto, by contrast, recomputes its
        ''' value on every read.
        ''' </summary>
        Public Shared paf_md5ArqTextoBkp As String = Util.FileIO.LeLinhaArquivoTxt(Util.FileIO.LeArquivoTexto("c:\ms\misterchefnet\pdv\MD5.bkp", False), 1)

        Public Const pathMisterchefNFe = "c:\ms\misterchefnet\PDV\"

        Public Shared telefoneContato As String = "0800 000 0000"
        Public Const PathMisterChef = "C:\ms\misterchefnet\"
        Public Const PathMisterChefDadosOriginal = "C:\Ms\Misterchefnet\Dados\Original\"
        Public Shared TelefoneMisterchefDivulgacao As String = "0800 000 0000"
        Public Const PathMisterChefPDV = "c:\ms\misterchefnet\PDV\"
        Public Const PathMisterChefRetaguarda = "c:\ms\misterchefnet\Retaguarda\"
        ''' <summary>
        ''' Built from the machine name at type initialisation, so it always points at a share on
        ''' this computer. Example: machine PC01 gives "\\PC01\Cadastros\".
        ''' </summary>
        Public Shared PathMisterChefCadastrosCompartilhados As String = "\\" & ConsultaNomePC() & "\Cadastros\"
        Public Shared PathMisterChefCadastrosCompartilhadosMs As String = "\\" & ConsultaNomePC() & "\CadastrosMs\"
        ' the same shared folders under the program's other brand name
        Public Shared PathSelleRioCadastrosCompartilhados As String = PathMisterChefCadastrosCompartilhados
        ''' <summary>
        ''' These copies depend on declaration order: field initializers run top to bottom, so the
        ''' source fields above must stay declared before them. Otherwise these copies would receive
        ''' Nothing.
        ''' </summary>
        Public Shared PathSelleRioCadastrosCompartilhadosMs As String = PathMisterChefCadastrosCompartilhadosMs
        Public Const PathMisterChefUteis = "c:\ms\misterchefnet\Uteis\"
        Public Const PathMisterChefTerminais = "c:\ms\misterchefnet\Uteis\Terminais\"
        ''' <summary>
        ''' This is an instance member, not Shared, so it can only be read through a Config
        ''' instance. It holds Environment.SystemDirectory as it was when that instance was created.
        ''' </summary>
        Public ReadOnly PathWinSys As String = Environment.SystemDirectory
        Public Const arqConfig = "C:\ms\misterchefnet\misterchefnet.ini"
        Public Const arqConfigBak = "C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak"
        Public Const arqLicenca = "C:\ms\misterchefnet\Licenca.seg"
        Public Const arqPafPerfRequisitos = "C:\ms\misterchefnet\PafPefReq.seg"

        Public Const arqEnvioClientesMdb = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioClientes.mdb"
        Public Const arqEnvioFuncionariosMdb = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioFuncionarios.mdb"
        Public Const arqEnvioProdutosMdb = "c:\ms\misterchefnet\Retaguarda\Dados\Cadastros\EnvioProdutos.mdb"
        ''' <summary>
        ''' Picks the closing-export database path from the current MODO_SISTEMA. It is evaluated on
        ''' every read, so it follows whatever DefineModoSistema last stored.
        ''' </summary>
        Public Shared ReadOnly Property arqEnvioCaixaMdb As String
            Get
                ' The four front-of-house modes share the PDV folder. Or is used rather than
                ' OrElse, so every comparison is evaluated, but the comparisons have no side
                ' effects.
                If MODO_SISTEMA = ModoSistema.Pdv _
                Or MODO_SISTEMA = ModoSistema.PED _
                Or MODO_SISTEMA = ModoSistema.NFCe _
                Or MODO_SISTEMA = ModoSistema.SAT Then

                    Return "c:\ms\misterchefnet\PDV\Dados\Fechamentos\EnvioCaixa.mdb"
                ElseIf MODO_SISTEMA = ModoSistema.Retaguarda Then
                    Return "c:\ms\misterchefnet\Retaguarda\Dados\Fechamentos\EnvioCaixa.mdb"
                Else
                    ' Every other mode falls back to the PDV path. This covers NFe, Comanda and
                    ' RecebimentoTefComanda, and also the enum default held before
                    ' DefineModoSistema has run.
                    Return "c:\ms\misterchefnet\PDV\Dados\Fechamentos\EnvioCaixa.mdb"
                End If
            End Get
        End Property

        Public Const arqContratoComodato = "c:\ms\misterchefnet\Retaguarda\Arquivos\contrato_comodato.txt"
        Public Const arqAvisoDebitoTaxaFranquia = "c:\ms\misterchefnet\Retaguarda\Arquivos\aviso_debito_taxa_franquia.txt"
        Public Const arqAvisoDebitoTaxaPropaganda = "c:\ms\misterchefnet\Retaguarda\Arquivos\aviso_debito_taxa_propaganda.txt"
        Public Const arqAvisoCancelamentoDebitoTaxaFranquia = "c:\ms\misterchefnet\Retaguarda\Arquivos\aviso_cancelamento_debito_taxa_franquia.txt"
        Public Const arqAvisoCancelamentoDebitoTaxaPropaganda = "c:\ms\misterchefnet\Retaguarda\Arquivos\aviso_cancelamento_debito_taxa_propaganda.txt"
        Public Const arqECFINI = "c:\ms\misterchefnet\PDV\ECF.ini"
        ''' <summary>
        ''' Unlike the constants around it, this is a writable shared field, so callers may point it
        ''' at another file at run time.
        ''' </summary>
        Public Shared arqECFseg As String = "c:\ms\misterchefnet\PDV\ECF.seg"
        ''' <summary>
        ''' Both names are declared as String by the single As clause. Each starts as Nothing.
        ''' </summary>
        Public Shared ECF_Ultima_Reducao_Z, ECF_Ultimo_ENI As String
        Public Shared Property TempoEsperaThreadGerarPaf As Integer = 0

        Public Const arqECFINIBKP = "c:\ms\misterchefnet\PDV\ECF.~ni"

        Public Const caminhoArquivosFechamento = "C:\Ms\MisterChefNet\Dados\Fechamentos\"

        ''' <summary>
        ''' The INI stores the wait in seconds; multiplying by 1000 gives milliseconds, so
        ''' TempoEspera=5 yields 5000. A missing key reads as "0", giving 0. A non-integer value
        ''' makes Convert.ToInt32 throw during type initialisation, which surfaces as a
        ''' TypeInitializationException on the first use of Config.
        ''' </summary>
        Public Shared Property TempoEsperaExcluirArquivoRetorno As Integer = Convert.ToInt32(LeDadoArquivoIni("NFCe", "TempoEspera", "0", arqConfig)) * 1000

        Public Const arqAUT = "c:\ms\misterchefnet\Uteis\Autenticador.exe"
        Public Const arqAplicativoImportacao = "c:\ms\misterchefnet\Uteis\Importacao.exe"
        Public Const arqImportacaoIni = "c:\ms\misterchefnet\Uteis\Importacao.ini"

        Public Shared NomeApp As String

        Public Shared NumOutrosRecebimentos As String

        'Variavel que pega o numero da loja atual no ini para sistema de credito do parceiro
        Public Shared NumeroLojaIni As String = LeDadoArquivoIni("Dados do Cliente", "Loja", "1", "C:\Ms\MisterChefNet\misterchefnet.ini")

        '-------------------------------------------------------------------
        'Tela de Configuração -> Seção de Geral -> Nome da aba de configuração
        Public Shared Config_Geral_CIB As Boolean
        ''' <summary>
        ''' The flags in these configuration-screen groups have no initializer, so each Boolean
        ''' starts False and each String starts Nothing until some code assigns it. Only the fields
        ''' with an explicit "= True" or "= False" differ.
        ''' </summary>
        Public Shared Config_Geral_Sodexho As Boolean
        Public Shared Config_Geral_Galetos As Boolean
        Public Shared Config_Geral_NFD_Avulsa As Boolean
        Public Shared Config_Geral_Numero_Inicio_BNF As String
        Public Shared Config_Geral_Numero_Fim_BNF As String
        Public Shared Config_Geral_Serie_BNF As String
        Public Shared Config_Geral_Subserie_BNF As String
        Public Shared Config_Geral_VersaoSistema As String
        ''' <summary>
        ''' Read from a different INI file than arqConfig. The section name here is "Dados Cliente",
        ''' which is not the same as "Dados do Cliente" used for NumeroLojaIni. An absent key yields
        ''' an empty string.
        ''' </summary>
        Public Shared Config_Geral_Logo_Caminho As String = LeDadoArquivoIni("Dados Cliente", "Logotipo", "", "C:\Ms\Misterchefnet\Corporation.ini")

        'Tela de Configuração -> Seção de Balcao
        Public Shared Config_Balcao_Imprimir_Bar As Boolean
        Public Shared Config_Balcao_Imprimir_Copa As Boolean
        Public Shared Config_Balcao_Imprimir_Copa2 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa3 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa4 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa5 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa6 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa7 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa8 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa9 As Boolean
        Public Shared Config_Balcao_Imprimir_Copa10 As Boolean
        Public Shared Config_Balcao_Imprimir_Cozinha As Boolean
        Public Shared Config_MotivoCancelamentoTouchScreen As Boolean
        Public Shared Config_Balcao_PedirAtendenteAgente As Boolean
        Public Shared Config_Balcao_Gravar_Historico_F9 As Boolean
        Public Shared Config_Balcao_Pedir_Senha_Cancelamento_F8 As Boolean
        Public Shared Config_Balcao_Pedir_Senha_Cancelamento_F9 As Boolean
        Public Shared Config_Balcao_Perguntar_Nomes_Recebimento As Boolean
        Public Shared Config_Balcao_Imprimir_Tickets_1_a_1 As Boolean
        Public Shared Config_Balcao_Nao_Usar_Observacao_Touch As Boolean
        Public Shared Config_Balcao_Imprimir_Todos_Produtos_Relancamento As Boolean
        Public Shared Config_Balcao_Imprimir_Conferencia_ao_Fazer_Pedido_Pendente As Boolean
        ''' <summary>
        ''' Kept as free text. It is a plain String field, so any comparison with it happens
        ''' wherever the value is used.
        ''' </summary>
        Public Shared Config_Balcao_Palavra_Chave_Ticket_1_a_1 As String
        Public Shared Config_Balcao_Bloquear_Pedido_Pendente As Boolean
        Public Shared Config_Balcao_Digitacao_Codigo_Touch As Boolean
        Public Shared Config_Balcao_Solicitar_CPF_No_Recebimento_Touch As Boolean

        'Tela de Configuração -> Seção de TEF
        Public Shared TemWEB As Boolean
        Public Shared TemOriginalWEB As Boolean
        Public Shared ConfigUserWEB As String
        Public Shared ConfigSenhaWEB As String
        Public Shared Config_Rede_Usar_Web_Service As Boolean

        'Tela de Configuração -> Seção de Boqueta
        Public Shared Config_Boqueta_Imprimir_Mesa As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Bar As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa2 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa3 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Cozinha As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Nenhum As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa4 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa5 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa6 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa7 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa8 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa9 As Boolean
        Public Shared Config_Boqueta_Imprimir_Mesa_Copa10 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Bar As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa2 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa3 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Cozinha As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Nenhum As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa4 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa5 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa6 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa7 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa8 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa9 As Boolean
        Public Shared Config_Boqueta_Imprimir_Cartao_Copa10 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Bar As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa2 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa3 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Cozinha As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Nenhum As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa4 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa5 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa6 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa7 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa8 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa9 As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa10 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Bar As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa2 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa3 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Cozinha As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Nenhum As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa4 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa5 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa6 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa7 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa8 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa9 As Boolean
        Public Shared Config_Boqueta_Imprimir_Entrega_Copa10 As Boolean

        ''' <summary>
        ''' A parallel set of Balcao flags with the _Fiscal suffix. Like the other Boqueta groups,
        ''' they cover Bar, Cozinha, Nenhum and Copa through Copa10.
        ''' </summary>
        Public Shared Config_Boqueta_Imprimir_Balcao_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Bar_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa2_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa3_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Cozinha_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Nenhum_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa4_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa5_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa6_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa7_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa8_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa9_Fiscal As Boolean
        Public Shared Config_Boqueta_Imprimir_Balcao_Copa10_Fiscal As Boolean

        'Tela de Configuração -> Seção de Monitor
        Public Shared Config_Monitor_Imprimir_Mesa As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Bar As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa2 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa3 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Cozinha As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Nenhum As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa4 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa5 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa6 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa7 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa8 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa9 As Boolean
        Public Shared Config_Monitor_Imprimir_Mesa_Copa10 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Bar As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa2 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa3 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Cozinha As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Nenhum As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa4 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa5 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa6 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa7 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa8 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa9 As Boolean
        Public Shared Config_Monitor_Imprimir_Cartao_Copa10 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Bar As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa2 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa3 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Cozinha As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Nenhum As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa4 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa5 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa6 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa7 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa8 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa9 As Boolean
        Public Shared Config_Monitor_Imprimir_Balcao_Copa10 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Bar As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa2 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa3 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Cozinha As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Nenhum As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa4 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa5 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa6 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa7 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa8 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa9 As Boolean
        Public Shared Config_Monitor_Imprimir_Entrega_Copa10 As Boolean

        'Tela de Configuração -> Seção de Caixa
        Public Shared Config_Caixa_Imprimir_Reduzido As Boolean
        Public Shared Config_Caixa_Imprimir_Conciliacao As Boolean
        Public Shared Config_Caixa_Imprimir_Zera_Caixa As Boolean
        Public Shared Config_Caixa_Fechamento_Arquivo As Boolean
        Public Shared Config_Caixa_Copia_Local As Boolean
        Public Shared Config_Caixa_Baixar_Estoque_Local As Boolean
        Public Shared Config_Caixa_Fechamento_Gerar_Arquivo_MDB As Boolean
        Public Shared Config_Caixa_Fechamento_Arquivo_FTP As Boolean
        Public Shared Config_Caixa_Fechamento_Arquivo_Arquivo As Boolean
        Public Shared Config_Caixa_Nao_Visualiza_Fechamento As Boolean
        Public Shared Config_Caixa_Atualizar_Preco_Compra As Boolean
        Public Shared Config_Caixa_Controle_Envio_Fechamento_Central As Boolean
        ''' <summary>
        ''' The count is held as a String, like several numeric settings here, so callers must
        ''' convert it before doing arithmetic.
        ''' </summary>
        Public Shared Config_Caixa_N_Fechamentos_Pendentes_Permitidos As String
        Public Shared Config_Caixa_Imprimir_Detalhes_Sangria As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Assinada As Boolean
        ''' <summary>
        ''' One of the few detail-report flags that defaults to True; the other Imprimir_Detalhes
        ''' flags start False.
        ''' </summary>
        Public Shared Config_Caixa_Imprimir_Detalhes_Creditos As Boolean = True
        Public Shared Config_Caixa_Imprimir_Detalhes_Cortesia As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Contas_Canceladas As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Produtos_Cancelados As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Cupons_Recebidos As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Total_Vendas_Por_Setor As Boolean
        Public Shared Config_Caixa_Permitir_Preenchimento_Bordero_Automatico As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Codigo As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Produtos_Vendidos_Fornecedores As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Contas_Reimpressas As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Ticket_Medio As Boolean
        Public Shared Config_Caixa_Imprimir_Detalhes_Venda_Hora As Boolean

        Public Shared Config_Caixa_Copia_2_FTP As Boolean
        Public Shared Config_Caixa_Copia_3_FTP As Boolean
        Public Shared Config_Caixa_Subdiretorio_FTP As String
        Public Shared Config_Caixa_Copia_Subdiretorio_2_FTP As Boolean
        Public Shared Config_Caixa_Copia_Subdiretorio_3_FTP As Boolean

        Public Shared Config_Caixa_Imprimir_Detalhes_Comissao As Boolean
        Public Shared Config_Caixa_Zerar_Numero_Cupom As Boolean
        Public Shared Config_Caixa_Gera_NFe_Reclassificacao_Prod As Boolean

        'Tela de Configuração -> Seção de Cartão
        Public Shared Config_Cartao_Cobrar_Consumacao As Boolean
        ''' <summary>
        ''' Cover charge and limit amounts are stored as text per gender. No parsing happens at this
        ''' point.
        ''' </summary>
        Public Shared Config_ConsumacaoHomem As String
        Public Shared Config_ConsumacaoMulher As String
        Public Shared Config_Cartao_Limite As Boolean
        Public Shared Config_Limite_Homem As String
        Public Shared Config_Limite_Mulher As String
        Public Shared Config_Cartao_Cadastro_Portaria As Boolean
        Public Shared Config_Cartao_Necessario_Gerar_Cartoes As Boolean
        Public Shared Config_Cartao_Ingresso_Obrigatorio_Portaria As Boolean
        Public Shared Config_Cartao_Gerar_Cartoes_Automatico As Boolean
        Public Shared Config_Cartao_Validar_Cartao_Micro_Terminal As Boolean
        Public Shared Config_Cartao_Nomes_Recebimento As Boolean
        Public Shared Config_Cartao_Bloquear_Apos_Venda As Boolean
        Public Shared Config_Cartao_Cadastrar_Clientes_Mala_Direta As Boolean
        Public Shared Config_Cartao_Nao_Cobrar_Servico_Abaixo_Da_Consumacao As Boolean
        Public Shared Config_Cartao_NaoExibir_Total As Boolean
        Public Shared Config_Cartao_Entrar_NoMapa_Sem_Perguntar As Boolean
        Public Shared Config_Cartao_Entregar_NaMesa As Boolean

        ''' <summary>
        ''' Happy hour start and end are kept as strings. Their format is whatever the code that
        ''' assigns them writes.
        ''' </summary>
        Public Shared Config_Happy_Hour_Hora_Inicio As String
        Public Shared Config_Happy_Hour_Hora_Fim As String
        Public Shared Config_Cartao_Numeracao_Inicial As String
        Public Shared Config_Cartao_Numeracao_Final As String
        Public Shared Config_Cartao_Consumacao_Individual_Por_Cartao As Boolean
        Public Shared Config_Cartao_Foto_Portaria As Boolean
        Public Shared Config_Cartao_Enter_Para_Agrupamento As Boolean
        Public Shared Config_Cartao_Imprimi_Free_Pass As Boolean
        Public Shared Config_Cartao_Palavra_Chave_Free_Pass As String
        Public Shared Config_Cartao_RG_Obrigatorio_Portaria As Boolean
        Public Shared Config_Cartao_Cobrar_Servico_Sobre_Consumacao_Minima As Boolean
        Public Shared Config_Cartao_Imprimir_Nome_Cliente_Ponto_Produca As Boolean
        Public Shared Config_Cartao_Pre_Pago As Boolean
        Public Shared Config_Cartao_Limpa_Cadastro_Abatimento_Pre_Pago As Boolean
        Public Shared Config_Cartao_Imprimir_Conferencia_Recebimento_Pre_Pago As Boolean
        Public Shared Config_Cartao_Busca_Telefone_Portaria As Boolean
        Public Shared Config_Cartao_Imprimir_Tickets_1_a_1 As Boolean
        Public Shared Config_Cartao_Happy_Hour As Boolean
        Public Shared Config_Cartao_Controle_Menor_Idade As Boolean

        'Tela de Configuração -> Seção de Compras
        Public Shared Config_Compras_Servidor_SMTP As String
        Public Shared Config_Compras_Usuario_SMTP As String
        Public Shared Config_Compras_Senha_SMTP As String
        Public Shared Config_Compras_Email As String
        Public Shared Config_Compras_Nome_Email As String
        Public Shared Config_Compras_Enviar_Email_Fornecedor As String
        Public Shared Config_Compras_Atualizar_Custo_Produtos_Compostos As Boolean

        'Tela de Configuração -> Seção de Conta
        Public Shared Config_Conta_Imprimir_Recibo_Pagamento As Boolean
        Public Shared Config_Conta_Receber_Sem_Imprimir_Produtos As Boolean
        Public Shared Config_Conta_Deseja_Imprimir_Produtos_Ponto_Produção As Boolean
        Public Shared Config_Conta_Receber_Sem_Impressao_DeConferencia As Boolean
        Public Shared Config_Conta_Frase_Servico_NaoObrigatoria As Boolean
        Public Shared Config_Conta_Imprimir_Produtos_Preco_Zero As Boolean
        Public Shared Config_Conta_NaoPermitir_Fechamento_F4 As Boolean
        Public Shared Config_Conta_NaoPermitir_Fechamento_F5 As Boolean
        Public Shared Config_Conta_Fechar_Para_Operador As Boolean
        Public Shared Config_Conta_Senha_Para_Fechar_F6 As Boolean
        Public Shared Config_Conta_Exibir_Msg_Troco As Boolean
        Public Shared Config_Conta_Imprimir_Via_Cliente_Pendura As Boolean
        Public Shared Config_Conta_Pedir_Dados_Cheque As Boolean
        Public Shared Config_Conta_Divisao As Boolean
        ''' <summary>
        ''' Default head count for splitting a bill, stored as a String.
        ''' </summary>
        Public Shared Config_Conta_Numero_Pessoas_Padrao As String
        Public Shared Config_Conta_Contra_Vale_Obrigatorio As Boolean
        Public Shared Config_Conta_Valor_Minimo_Contra_Vale As String
        Public Shared Config_Conta_Maximo_Repique As String
        Public Shared Config_Conta_Msg_Promocional1 As String
        Public Shared Config_Conta_Msg_Promocional2 As String
        Public Shared Config_Conta_Msg_Promocional3 As String
        Public Shared Config_Cartao_Exibir_Fracoes_Conta As Boolean
        Public Shared Config_Conta_Exibir_Todos_Atendentes_NaConta As Boolean
        Public Shared Config_Conta_Senha_Para_Reabertura As Boolean
        Public Shared Config_Conta_Exibir_Primeiro_Pedido As Boolean
        Public Shared Config_Conta_Exibir_Tempo_Permanencia As Boolean
        Public Shared Config_Conta_Senha_Para_Receber_Sem_Servico As Boolean
        Public Shared Config_Conta_Asterisco_Recebe As Boolean
        Public Shared Config_Conta_Imprime_Servico_Destacado As Boolean
        Public Shared Config_Conta_Imprime_Produto_2_Linha As Boolean
        Public Shared Config_Conta_Imprime_Cupom_Senha_Expandido As Boolean
        Public Shared Config_Conta_Imprime_Observacao_Produto As Boolean
        Public Shared Config_Conta_Identifica_Consumidor As Boolean
        Public Shared Config_Conta_Texto_Identifica_Consumidor As String
        Public Shared Config_Conta_Nao_Agrupar_Cancelados As Boolean
        Public Shared Config_Conta_Alerta_Repique_Dinheiro As Boolean
        Public Shared Config_Conta_Imprimir_Valores_Na_Conferencia_De_Conta As Boolean
        Public Shared Config_Conta_ImprimirSomenteNomeESaldoParaRecebimentoAssinada As Boolean
        Public Shared Config_EnderecoProcon As String
        Public Shared Config_EnderecoAlerj As String
        Public Shared Config_TelefoneProcon As String
        Public Shared Config_TelefoneAlerj As String

        'Tela de Configuração -> Seção de Controle

        Public Shared Config_Controle_Nao_Usar_Mesas As Boolean
        Public Shared Config_Controle_Nao_Usar_Cartao As Boolean
        Public Shared Config_Controle_Nao_Usar_Balcao As Boolean
        Public Shared Config_Controle_Nao_Usar_Delivery As Boolean
        Public Shared Config_Controle_Nao_Usar_Tela_Orcamento As Boolean
        Public Shared Config_Controle_Nao_Usar_Tela_PedidoVenda As Boolean
        Public Shared Config_Bloqueia_Pedido_Vendas As Boolean
        Public Shared Config_Controle_Fidelidade As Boolean
        Public Shared Config_Controle_Exibir_Mensagem_Pendura_Bloqueada As Boolean
        Public Shared Config_Controle_Usar_Busca_Cliente_Loja As Boolean
        Public Shared Config_Controle_Usar_Copa_4 As Boolean
        Public Shared Config_Controle_Usar_Copa_5 As Boolean
        Public Shared Config_Controle_Usar_Copa_6 As Boolean
        Public Shared Config_Controle_Usar_Copa_7 As Boolean
        Public Shared Config_Controle_Usar_Copa_8 As Boolean
        Public Shared Config_Controle_Usar_Copa_9 As Boolean
        Public Shared Config_Controle_Usar_Copa_10 As Boolean
        ''' <summary>
        ''' Defaults to True; most Controle flags start False.
        ''' </summary>
        Public Shared Config_Controle_Copia_Dados_Local As Boolean = True
        Public Shared Config_Controle_Fornecedor_Obrigatorio_Cadastro_Produtos As Boolean
        Public Shared Config_Controle_Bloquear_Cadastro_Produto As Boolean
        Public Shared Config_Controle_Bloquear_Cadastro_Composicao As Boolean
        Public Shared Config_Controle_Bloquear_Cadastro_Especial As Boolean
        Public Shared Config_Controle_Permitir_Alterar_Preco_Compra_Produto_Composto As Boolean
        Public Shared Config_Controle_Senha_Teclado_Virtual As Boolean

        Public Shared Config_Controle_Contabilizar_Ticket_Medio_Produto As Boolean
        Public Shared Config_Controle_Ticket_Medio_Na_Tela As Boolean
        Public Shared Config_Controle_Impressao_DAV_ECF As Boolean
        ''' <summary>
        ''' Explicitly False, which is the same value an uninitialised Boolean would have.
        ''' </summary>
        Public Shared Config_Controle_Solicitar_Sangria As Boolean = False
        ''' <summary>
        ''' Sangria threshold kept as a String alongside the Solicitar_Sangria switch above.
        ''' </summary>
        Public Shared Config_Controle_Valor_Sangria As String
        Public Shared Config_Controle_Teclado_Virtual_Para_Buscar_Cliente_Assinada As Boolean

        Public Shared Config_Controle_Adicionar_Cliente_Assinada_com_Tecla_Enter As Boolean
        Public Shared Config_Controle_Receber_Com_Enter_telas_Touch As Boolean
        Public Shared Config_ImprimirBandeiraCartaoNoPagamentoDoCupomFiscal As Boolean

        'Tela de Configuração -> Seção de Financeiro
        Public Shared Config_Financeiro_Usar_Controle_Financeiro As Boolean

        'Tela de Configuração -> Seção de MultiLojas   
        Public Shared Config_MultiLojas_Gerar_Contas_Pagar_Transferencia_Estoque As Boolean
        Public Shared Config_MultiLojas_Nao_Importar_Preco_Venda As Boolean
        Public Shared Config_MultiLojas_Nao_Importar_Tributos As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Caixa As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Comissao As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Desconto As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Produto As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Contra_Vale_Emitido As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Conciliacao_Caixa As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Cartao_Ocorrencia As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Cartao_Pago As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Conta_Cancelada As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Pedido_Cancelado As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Conta_Corrente_Assinada As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Livro_Fiscal As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Conta_Reimpressa As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Giro_Mesa As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Transferencia_Mesa As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Inventario As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Sangrias As Boolean
        Public Shared Config_MultiLojas_Importar_Tabela_Mapa_Resumo As Boolean
        Public Shared Config_MultiLojas_Nao_Importar_Local_Impressao As Boolean
        Public Shared Config_MultiLojas_Envia_Caixa_XML As Boolean
        Public Shared Config_MultiLojas_Grupo_Franquia As String
        Public Shared Config_MultiLojas_Importar_Tabela_Fidelidade As Boolean
        Public Shared Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP As Boolean
        Public Shared Config_MultiLojas_Importar_Ponto_Cliente As Boolean
        Public Shared Config_MultiLojas_Atualizar_Preco_Compra_Transferencia As Boolean
        Public Shared Config_MultiLojas_Notificao_Email_Destinatario As String
        Public Shared Config_MultiLojas_Notificao_Email_Remetente As String
        Public Shared Config_MultiLojas_Notificao_Senha As String
        Public Shared Config_MultiLojas_Notificao_Servidor_SMTP As String
        Public Shared Config_MultiLojas_Notificao_Porta As String
        Public Shared Config_MultiLojas_Notificao_SSL As Boolean
        ''' <summary>
        ''' This run of MultiLojas import exclusions defaults to True, so those items are skipped
        ''' until a setting turns them off. Replicacao_Por_Mix is the single False default in the
        ''' run.
        ''' </summary>
        Public Shared Config_MultiLojas_Nao_Importar_Adicionais As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Promocoes As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Ordenacao_touch As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Mais_Vendidos As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Fornecedor As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Nao_Exibir_Cardapio As Boolean = True
        Public Shared Config_MultiLojas_Nao_Importar_Codigo_Referencia As Boolean = True
        Public Shared Config_MultiLojas_Replicacao_Por_Loja As Boolean = True
        Public Shared Config_MultiLojas_Replicacao_Por_Mix As Boolean = False
        Public Shared Config_MultiLojas_ReplicarCadastro As Boolean = True

        'Tela de Configuração -> Seção de Perifericos
        Public Shared Config_Perifericos_Imprimir_Conferencia_Produtos As Boolean
        Public Shared Config_Perifericos_Imprimir_Relatorios_Impressora_Caixa As Boolean
        Public Shared Config_Perifericos_NaoImprimir_Codigo_Interno_NoCupom As Boolean
        ''' <summary>
        ''' These ECF strings start as the empty string rather than Nothing, so they can be
        ''' concatenated or compared without a null check before they are loaded.
        ''' </summary>
        Public Shared Config_Perifericos_PortaECF As String = ""
        Public Shared Config_Perifericos_Modelo_ECF As String = ""
        Public Shared Config_Perifericos_Serie_ECF As String = ""
        Public Shared Config_Perifericos_Numero_Serie_NFCe As String = ""
        Public Shared Config_Perifericos_Modelo_Gaveta As String = ""
        Public Shared Config_Perifericos_Nao_Aceitar_Preco_Zero As Boolean
        Public Shared Config_Perifericos_EmitirZ_Fechamento_Caixa As Boolean
        Public Shared Config_Perifericos_Controle_Abertura_Gaveta As Boolean
        Public Shared Config_Perifericos_Senha_Abertura_Gaveta As Boolean
        Public Shared Config_Perifericos_Numero_ECF As String = ""
        Public Shared Config_Perifericos_GECF_Remoto As Boolean = False
        ''' <summary>
        ''' Read from arqConfig's IMPRESSORA CAIXA section during field initialisation, with LPT1 as
        ''' the fallback. The drawer port therefore follows the cash printer's Porta entry.
        ''' </summary>
        Public Shared Config_Perifericos_Porta_Gaveta As String = LeDadoArquivoIni("IMPRESSORA CAIXA", "Porta", "LPT1", "C:\Ms\Misterchefnet\Misterchefnet.ini")
        Public Shared Config_Perifericos_Display_Torre As String
        Public Shared Config_Perifericos_Display_Torre_Serial As String
        Public Shared Config_Perifericos_PinPad_Pendura As String
        Public Shared Config_Perifericos_Etiqueta_Balanca As String
        Public Shared Config_Perifericos_IP_Servidor_TEF As String
        Public Shared Config_Perifericos_RecebimentoComanda As Boolean
        Public Shared Config_Perifericos_Codigo_Empresa_TEF As String
        Public Shared Config_Perifericos_CaminhoArquivoIntegracaoCatraca As String
        Public Shared Config_Perifericos_MascaraIntegracaoCatraca As String
        Public Shared Config_Perifericos_UsandoIntegracaoCatraca As Boolean
        ''' <summary>
        ''' The serial parameters for the scale are all held as text, including baud, parity, data
        ''' bits and stop bits.
        ''' </summary>
        Public Shared Config_Balanca_Porta As String
        Public Shared Config_Balanca_Bits_Segundos As String
        Public Shared Config_Balanca_Paridade As String
        Public Shared Config_Balanca_Bits_Dados As String
        Public Shared Config_Balanca_Bits_Parada As String
        Public Shared Config_Balanca_Protocolo As String
        Public Shared Config_Perifericos_TEF_Dedicado As Boolean
        Public Shared Config_Perifericos_Checar_Venda_Bruta As Boolean
        Public Shared Config_Perifericos_Dividir_Varios_Cupons_Cartao_Credito As Boolean
        Public Shared Config_Perifericos_PinPad_Pendura_Serial As String
        Public Shared Config_Perifericos_ECF_Restaurante As Boolean

        'Tela de Configuração -> Seção de Rede   
        Public Shared Config_Rede_Nome_Servidor As String
        Public Shared Config_Rede_Nome_Servidor_Auxiliar As String

        'Tela de Configuração -> Seção de Vendas
        Public Shared Config_Vendas_Cobrar_Servico As Boolean
        Public Shared Config_Vendas_Valor_Servico As String
        Public Shared Config_Vendas_Pedir_Atendente As Boolean
        ''' <summary>
        ''' Same Boolean declaration as its neighbours; the doubled space before As has no effect.
        ''' </summary>
        Public Shared Config_Vendas_Codigo_Barras  As Boolean
        Public Shared Config_Vendas_Cobrar_Fracoes_Pelo_Preco_Maior As Boolean
        Public Shared Config_Vendas_Pedir_Senha_Cancelamento As Boolean
        Public Shared Config_Vendas_Enter_Para_Cardapio As Boolean
        Public Shared Config_Vendas_Nao_Imprimir_ProdutosF3 As Boolean

        Public Shared Config_Vendas_ImpressaoPendente As Boolean
        Public Shared Config_Vendas_Cabecalho_Pedido As Boolean
        Public Shared Config_Vendas_Ocultar_Detalhes_Mapa As Boolean

        Public Shared Config_Vendas_Bloquear_Enter_Mapa As Boolean
        Public Shared Config_Vendas_Habilitar_Controle_Tablita As Boolean
        Public Shared Config_Vendas_Nao_Arrendondar_UmTerco_Relatorios As Boolean
        Public Shared Config_Vendas_NDiasPendura As String
        Public Shared Config_Vendas_Senha_Para_Pendura As Boolean
        Public Shared Config_Vendas_Busca_Padrao_Pedura As String
        Public Shared Config_Vendas_Numeracao_Inicial_Mesa As String
        Public Shared Config_Vendas_Numeracao_Final_Mesa As String
        Public Shared Config_Vendas_Baixar_Estoque_OnLine As Boolean
        Public Shared Config_Vendas_Regime_Especial As Boolean
        Public Shared Config_Vendas_Senha_Para_Cortesia As Boolean
        Public Shared Config_Vendas_Texto_Servico As String
        Public Shared Config_Vendas_Checar_Importacao_Tabela_Precos As Boolean
        Public Shared Config_Vendas_Checar_Importacao_Clientes As Boolean
        Public Shared Config_Vendas_Usar_Observacoes_Por_Subgrupo As Boolean
        Public Shared Config_Vendas_Cortesia_Exclusiva As Boolean
        Public Shared Config_Vendas_Imprimir_Transferencia_Numero As Boolean
        Public Shared Config_Vendas_Imprimir_Transferencia_Item As Boolean
        Public Shared Config_Vendas_Pedir_Senha_Transferencia_Item As Boolean
        Public Shared Config_Vendas_Procura_Observacao_Codigo As Boolean
        Public Shared Config_Vendas_Checar_Importacao_Funcionario As Boolean
        Public Shared Config_Vendas_Atalho_Sem_Quantidade As Boolean
        Public Shared Config_Vendas_Nao_Carrega_Ultimo_Atendente As Boolean
        Public Shared Config_Vendas_Pede_Senha_Atendente As Boolean
        Public Shared Config_Vendas_PedirSomenteCPF As Boolean
        ''' <summary>
        ''' This flag and Imprimir_Comprovante_Cancelamento_F9 below default to True; the
        ''' surrounding Vendas flags default to False.
        ''' </summary>
        Public Shared Config_Vendas_GravarServicoComoProduto As Boolean = True
        Public Shared Config_Trazer_Itens_Como_Transferidos As Boolean
        Public Shared Config_Vendas_Imprimir_Comprovante_Cancelamento_F9 As Boolean = True
        Public Shared Config_Aplicar_Desconto_Padrao_Somente_Subtotal As Boolean = False
        Public Shared Config_Optar_Por_Repique As Boolean = False
        Public Shared Config_Vendas_RS_Obriga_ID_Consumidor As Boolean = False

        'Tela de Configuração -> Seção de Entrega
        Public Shared Config_Entrega_Taxa As String
        Public Shared Config_Entrega_Taxa_Porcentagem As Boolean
        Public Shared Config_Entrega_Habilitar_Entrega_Programada As Boolean
        Public Shared Config_Entrega_Imprimir_Dados_Cliente_Pedido As Boolean
        Public Shared Config_Entrega_Imprimir_Cupom_Expedicao As Boolean
        Public Shared Config_Entrega_Tempo_Limite_Padrao As String
        Public Shared Config_Entrega_Muda_Cor_Faltando_Quanto_Para_Padrao As String
        Public Shared Config_Entrega_Muda_Cor_Faltando_Quanto_Hora_Combinada As String
        Public Shared Config_Entrega_Identificador_Chamadas As String
        Public Shared Config_Entrega_Identificador_Serial As String
        Public Shared Config_Entrega_Imprimir_Troco_Caixa As Boolean
        Public Shared Config_Entrega_Usar_Cadastro_Rua_CEP As Boolean
        Public Shared Config_Entrega_Imprimir_Todos_Produtos_Relancamento As Boolean
        Public Shared Config_Entrega_Usar_Controle_Tempo_Pedido As Boolean
        Public Shared Config_Entrega_Tempo_Entrega_Padrao As String
        Public Shared Config_Entrega_Numero_Pedidos_Entregues_Tempo_Padrao As String
        Public Shared Config_Entrega_Tempo_Adicional_Pedidos As String
        Public Shared Config_Entrega_Avisar_Pontos_Cliente As Boolean
        Public Shared Config_Entrega_Avisar_Aniversariante_Mes As Boolean
        Public Shared Config_Entrega_Avisar_Cliente_Inativo As Boolean
        Public Shared Config_Entrega_Numero_Dias_Cliente_Inativo As String
        Public Shared Config_Entrega_Tempo_Retorno_Entregador As String
        Public Shared Config_Entrega_Usar_Cadastro_Bairros As Boolean
        Public Shared Config_Entrega_Imprimir_Produtos_Desagrupados As Boolean
        Public Shared Config_Entrega_Pedir_Cartao_Credito_Cliente As Boolean
        Public Shared Config_Entrega_Pedir_Operador As Boolean
        Public Shared Config_Entrega_Nao_Imprimir_Cupom_Entregador As Boolean
        Public Shared Config_Entrega_Habilitar_Pedido_Espera As Boolean
        Public Shared Config_Entrega_Quantidade_Taxa_Padrao As String
        Public Shared Config_Entrega_Taxa_Quantidade As Boolean
        Public Shared Config_Entrega_Central_de_Entrega_Habilitado As Boolean
        Public Shared Config_Entrega_Central_de_Entrega_Central As Boolean
        Public Shared Config_Entrega_Loja_Central As String
        Public Shared Config_Entrega_Alerta_Historico_Cliente As Boolean
        Public Shared Config_Entrega_Imprimir_Conferencia_Finalizacao As Boolean
        Public Shared Config_Entrega_Imprimir_Conferencia_ExpedicaoPedido As Boolean

        ''' <summary>
        ''' Licence text and owner fields. They start as Nothing until assigned.
        ''' </summary>
        Public Shared ConfigLicenca As String
        Public Shared ConfigProprietarioLicenca As String
        '@@Minhas Alterações inicio
        Public Shared ConfigNomeFantasia As String
        Public Shared ConfigEndereco As String
        Public Shared ConfigBairro As String
        Public Shared ConfigCidade As String
        Public Shared ConfigEstado As String
        Public Shared ConfigCEP As String
        Public Shared ConfigDDD As String
        Public Shared ConfigTelefone As String
        Public Shared ConfigFraseRevenda As String
        Public Shared ConfigFax As String
        Public Shared ConfigCNPJ As String
        Public Shared ConfigIE As String
        Public Shared ConfigPais As String
        Public Shared ConfigCFOP_Tributado As String
        Public Shared ConfigCFOP_Substituicao As String
        Public Shared ConfigCFOP_Servico As String
        Public Shared ConfigNatureza_Operacao As String
        Public Shared ConfigSimples_Estadual As Boolean
        Public Shared ConfigSimples_Mensagem_ICMS As String
        Public Shared ConfigSimples_Mensagem_ICMS_2 As String
        Public Shared ConfigNumero As String
        Public Shared ConfigComplemento As String
        Public Shared Config_CFOP_Devolucao As String
        Public Shared Config_Pedir_Dados_Consumidor_NFD As Boolean
        Public Shared Config_Pedir_Dados_Consumidor_ECF As Boolean
        Public Shared ConfigCFOP_Cortesia As String
        Public Shared ConfigEmail As String
        Public Shared ConcessaoDF As Boolean
        Public Shared ConfigEnderecoCliFinalNaNfeRetornoConsignacao As Boolean
        Public Shared ConfigEnderecoCliFinalNaNfeRetornoComodato As Boolean

        'Tela de Configuração -> Seção de Fidelidade

        Public Shared Config_Fidelidade_FidelidadeWeb As Boolean
        Public Shared Config_Fidelidade_SaldoPontoRecebimento As Boolean
        Public Shared Config_Fidelidade_ImprimirSaldo As Boolean
        Public Shared Config_Fidelidade_AbrirTeladeFidelidadeWebAutomaticamente As Boolean
        Public Shared Config_Fidelidade_EnderecoServico As String
        Public Shared Config_Fidelidade_TokenServico As String
        Public Shared Config_Fidelidade_RedeNome As String
        ''' <summary>
        ''' The fidelity identifiers and day counts are typed Integer, and the conversion factor is
        ''' Decimal, unlike the many String-typed settings elsewhere. They start at 0.
        ''' </summary>
        Public Shared Config_Fidelidade_DominioId As Integer
        Public Shared Config_Fidelidade_LojaId As Integer
        Public Shared Config_Fidelidade_ExpiracaoPonto As Integer
        Public Shared Config_Fidelidade_DiasParaConsultarPontos As Integer
        Public Shared Config_Fidelidade_PontoDobroSemanaAniversario As Boolean
        Public Shared Config_Fidelidade_FatorConversaoPontoCompra As Decimal

        'Tela de Configuração - Seção de Email

        Public Shared Config_Email_SmtpServer As String
        Public Shared Config_Email_SmtpRemetente As String
        Public Shared Config_Email_SmtpUser As String
        Public Shared Config_Email_SmtpPassword As String
        ''' <summary>
        ''' The SMTP port is an Integer starting at 0.
        ''' </summary>
        Public Shared Config_Email_SmtpPorta As Integer
        Public Shared Config_Email_SmtpSSL As Boolean
        Public Shared Config_Email_Enviar_Copia_Para_Central As Boolean


        'Tela de Configuração -> Seção de Fiscal
        Public Shared Config_Fiscal_Permitir_Multiplos_Pis_Cofins_Por_Produto As Boolean

        '@@Minhas alterações fim
        Public Shared ServidorMasterTable As String
        Public Shared InstanciaMasterTable As String
        Public Shared BancoMasterTable As String
        Public Shared UsuarioMasterTable As String
        Public Shared SenhaMasterTable As String
        Public Shared ConexaoMasterTable As String

        ''' <summary>
        ''' Connection settings for the main remote database. They are built from the INI's Rede
        ''' section.
        ''' </summary>
        Public Shared ServidorDados As String
        Public Shared InstanciaDados As String
        Public Shared BancoDados As String
        Public Shared UsuarioDados As String
        Public Shared SenhaDados As String
        Public Shared ConexaoDados As String
        Public Shared ConexaoDadosFotos As String

        ''' <summary>
        ''' Connection settings for the local database, from the Rede Local section. The MDB
        ''' defaults in the shared constructor chain off these values.
        ''' </summary>
        Public Shared ServidorDadosLocal As String
        Public Shared InstanciaDadosLocal As String
        Public Shared BancoDadosLocal As String
        Public Shared UsuarioDadosLocal As String
        Public Shared SenhaDadosLocal As String
        Public Shared ConexaoDadosLocal As String


        ''' <summary>
        ''' Connection settings for the MDB connection, from the Rede MDB section. Missing keys fall
        ''' back to the local values, and the GECF settings in turn fall back to these.
        ''' </summary>
        Public Shared dtSourceMDB As String
        Public Shared dtInstanciaMDB As String
        Public Shared dtBaseMDB As String
        Public Shared userIdMDB As String
        Public Shared pwdIdMDB As String
        ' The table in the MDB base that keeps the management-report options (ClassesMDB).
        Public Const fldMDBConfigRelGeren = "ConfigRelGeren"
        ''' <summary>
        ''' Built in the shared constructor in the same SQL connection-string form as the others,
        ''' despite the MDB name. ProviderMDB is held separately.
        ''' </summary>
        Public Shared ConexaoMDB As String
        Public Shared ProviderMDB As String
        Public Shared ProviderLSMDB As String

        ''' <summary>
        ''' GECF connection settings, from the Rede GECF section, with MDB values as fallbacks.
        ''' </summary>
        Public Shared ServidorDadosGECF As String
        Public Shared InstanciaDadosGECF As String
        Public Shared BancoDadosGECF As String
        Public Shared UsuarioDadosGECF As String
        Public Shared SenhaDadosGECF As String
        Public Shared ConexaoDadosGECF As String


        ''' <summary>
        ''' Created during field initialisation. It must stay declared above the version fields that
        ''' read from it, because initializers run in textual order.
        ''' </summary>
        Private Shared cVersao As claVersao = New claVersao()
        Public Shared ConfigVersao As String = cVersao.Versao
        Public Shared ConfigRelease As String = cVersao.Release
        Public Shared ConfigBeta As String = cVersao.Beta
        Public Shared ConfigBuild As String = cVersao.Build
        ''' <summary>
        ''' Captured once at type initialisation, like the four version parts above it.
        ''' </summary>
        Public Shared TextoVersao As String = cVersao.TextoVersao()

        ''' <summary>
        ''' Built on every read from the shared version fields, so changes to them show up here.
        ''' Beta is not included. Example: version 3, release 2, build 105 gives "3.2.105".
        ''' </summary>
        Public Shared ReadOnly Property ConfigTextoVersao As String
            Get
                Return String.Format("{0}.{1}.{2}", ConfigVersao, ConfigRelease, ConfigBuild)
            End Get
        End Property

        Public Shared ConfigUsuarioCodigo As String
        Public Shared ConfigAgenteCodigo As String
        Public Shared ConfigAgenteNome As String
        Public Shared ConfigUsuarioNome As String

        Public Shared ConfigSerieECF As String
        Public Shared ConfigGrandeECF As String
        ''' <summary>
        ''' getMD5EcfSeg returns this field after calling CapturaSerieECF. Its value is therefore
        ''' whatever that field holds once the capture returns.
        ''' </summary>
        Public Shared ConfigMD5ECF As String
        Public Shared ConfigServicoECF As Boolean
        Public Shared ConfigNumeroECF As String
        Public Shared EscSenha As Boolean
        Public Shared ConfigGuidUsuario As String

        Public Shared ClienteNumeroCFG As String
        Public Shared ClienteLojaCFG As String
        Public Shared CartaoNumeroCFG As String
        Public Shared ConfigPeriodo As String
        Public Shared ConfigDataCaixa As String
        Public Shared ConfigCxUnificado As String

        Public Shared CupomPgto As String
        Public Shared CupomPeople As String
        Public Shared NumeroConta_COO As String
        Public Shared NumeroConta_CER As String
        Public Shared NumeroConta_ECF As String
        Public Shared UmaVezCaixa As Boolean

        Public Shared Licenca_TerminalServer As String
        Public Shared TerminalNumero As String
        Public Shared CaixaNumero As String

        Public Shared ConfigLojaWEB As String

        ''' <summary>
        ''' DefineModoSistema reads Licenca_NFCe and Licenca_SAT to resolve the PDV argument, so
        ''' both must hold their final values before it is called. Licenca_SAT defaults to True.
        ''' </summary>
        Public Shared Licenca_NFCe As Boolean
        Public Shared Licenca_SAT As Boolean = True
        Public Shared Licenca_FidelidadeWeb As Boolean = False
        Public Shared Licenca_iRestaurante As Boolean = False
        Public Shared Licenca_PedidoOnline As Boolean = False
        Public Shared Licenca_Mastersaf As Boolean
        ''' <summary>
        ''' Typed by the IntegracaoSocioTorcedor import. It starts as Nothing.
        ''' </summary>
        Public Shared Config_SocioTorcedor As ConfigSocioTorcedor
        Public Shared EmiteZFechamento As Boolean = False
        Public Shared Config_Z_EmComando As Boolean = False
        Public Shared Licenca_Debito_Automatico As Boolean = False
        Public Shared Licenca_Promo As Boolean = False
        Public Shared ExibirMsgIncentivoFiscal As Boolean = False
        Public Shared Licenca_PedidoOrcamento As Boolean = False

        'Licença que trava o número de saídas do primeiro módulo
        Public Shared Property LicencaControleDeSaidaQuantidade As Integer = 0

        Public Shared ConfigUsuarioMelneLix As String
        Public Shared ConfigSenhaMelneLix As String
        Public Shared ConfigUsuarioMelneLixProxy As String
        Public Shared ConfigSenhaMelneLixProxy As String
        Public Shared ConfigDominioMelneLixProxy As String

        Public Shared ConfigNumeroCasasQuantidadeDaruma As Integer

        Public Shared ConfigVersaoEmissorNFe As String
        ''' <summary>
        ''' A separate field from msMODO_SISTEMA. Nothing in this class copies one into the other.
        ''' </summary>
        Public Shared ConfigModoSistema As ModoSistema

        ''' <summary>
        ''' The writable backing store for MODO_SISTEMA. DefineModoSistema assigns it, and it is
        ''' Public, so other code can overwrite it directly.
        ''' </summary>
        Public Shared msMODO_SISTEMA As ModoSistema

        ''' <summary>
        ''' Read-only view of msMODO_SISTEMA. Until DefineModoSistema runs, it returns the enum's
        ''' default value.
        ''' </summary>
        Public Shared ReadOnly Property MODO_SISTEMA As ModoSistema
            Get
                Return msMODO_SISTEMA
            End Get
        End Property

        '@@impressora Elgin
        Public Shared ConfigUsuarioCodigoProvisorio As String
        Public Shared ConfigUsuarioNomeProvisorio As String
        Public Shared ConfigUsuarioCodigoOriginal As String
        Public Shared ConfigUsuarioNomeOriginal As String

        Public Shared Licenca_Modelo_ECF As String
        Public Shared Licenca_Serie_ECF As String
        Public Shared ConfigEstoqueECF As Date

        ''' <summary>
        ''' Evaluated once, at type initialisation, from the current date and time. It stays at that
        ''' value unless reassigned, even if the process runs past midnight.
        ''' </summary>
        Public Shared Config_Data_Movimento_ECF As String = C_Date(Now.ToString, False)

        ''' <summary>
        ''' Set in the shared constructor from the Sistema/Path key of the printer-driver INI file,
        ''' defaulting to "C:\".
        ''' </summary>
        Public Shared PastaBemaFI32 As String

        Public Shared NomeArquivoMF As String
        Public Shared NomeArquivoMFFormatado As String
        Public Shared NomeArquivoMFD As String
        Public Shared NomeArquivoMFDFormatado As String

        ''' <summary>
        ''' Runs once per process, after all the shared field initializers above have run. The
        ''' INI-reading initializers (paf_laudo, TempoEsperaExcluirArquivoRetorno, NumeroLojaIni,
        ''' the logo path and the drawer port) therefore read the files before the backup restore
        ''' below happens.
        ''' </summary>
        Shared Sub New()

            ' Restores the INI from its backup before any connection setting is read, so that
            ' every read below sees the restored file.
            ClasseFuncoesGerais.RestauraBackupArquivoIni()

            'Checar a instancia local
            ServidorMasterTable = LeDadoArquivoIni("Rede Local", "Servidor", ConsultaNomePC(), "C:\Ms\MisterChefNet\Misterchefnet.ini")
            InstanciaMasterTable = LeDadoArquivoIni("Rede Local", "Instancia", "", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ' Appends the instance only if the server entry has no backslash already. For example,
            ' "PC01" with instance "SQLA" becomes "PC01\SQLA".
            ServidorMasterTable = TestarInstancia(InstanciaMasterTable, ServidorMasterTable)
            BancoMasterTable = "master"
            UsuarioMasterTable = LeDadoArquivoIni("Rede Local", "Usuario", "sa", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ' The master connection uses the same password source (Enum_SenhaDadosLocal) as the
            ' local data connection. It has no user-supplied password of its own.
            SenhaMasterTable = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal)
            ' Unlike the other connection strings, this one carries no Pooling or TimeOut clause,
            ' so the provider's defaults apply to it.
            ConexaoMasterTable = "data source=" & ServidorMasterTable & ";database=" & BancoMasterTable & "; UID=" & UsuarioMasterTable & "; pwd=" & SenhaMasterTable & ";"

            'Checar a instancia remota
            ServidorDados = LeDadoArquivoIni("Rede", "Servidor", "Servidor", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            InstanciaDados = LeDadoArquivoIni("Rede", "Instancia", "", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ServidorDados = TestarInstancia(InstanciaDados, ServidorDados)
            BancoDados = LeDadoArquivoIni("Rede", "Banco", "MISTERCHEFNET", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            UsuarioDados = LeDadoArquivoIni("Rede", "Usuario", "sa", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            SenhaDados = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados)
            ' Pooling is disabled and TimeOut=300 is added for the main data connection. The same
            ' clauses appear on the photos, local, MDB and GECF strings.
            ConexaoDados = "data source=" & ServidorDados & ";database=" & BancoDados & "; UID=" & UsuarioDados & "; pwd=" & SenhaDados & ";Pooling = false;TimeOut=300"
            ' Reuses the remote server and credentials but fixes the database name, so the photo
            ' database must live on the same server as the main one.
            ConexaoDadosFotos = "data source=" & ServidorDados & ";database=MISTERCHEFNETFOTOS; UID=" & UsuarioDados & "; pwd=" & SenhaDados & ";Pooling = false;TimeOut=300"

            'Checar a instancia local
            ServidorDadosLocal = LeDadoArquivoIni("Rede Local", "Servidor", ConsultaNomePC(), "C:\Ms\MisterChefNet\Misterchefnet.ini")
            InstanciaDadosLocal = LeDadoArquivoIni("Rede Local", "Instancia", "", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ServidorDadosLocal = TestarInstancia(InstanciaDadosLocal, ServidorDadosLocal)
            BancoDadosLocal = LeDadoArquivoIni("Rede Local", "Banco", "MISTERCHEFNET", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            UsuarioDadosLocal = LeDadoArquivoIni("Rede Local", "Usuario", "sa", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            SenhaDadosLocal = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal)
            ConexaoDadosLocal = "data source=" & ServidorDadosLocal & ";database=" & BancoDadosLocal & "; UID=" & UsuarioDadosLocal & "; pwd=" & SenhaDadosLocal & ";Pooling = false;TimeOut=300"

            'Define o servidor MDB e a conexão
            dtSourceMDB = LeDadoArquivoIni("Rede MDB", "Servidor", ConsultaNomePC(), "C:\Ms\MisterChefNet\Misterchefnet.ini")
            dtInstanciaMDB = LeDadoArquivoIni("Rede MDB", "Instancia", "", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            dtSourceMDB = TestarInstancia(dtInstanciaMDB, dtSourceMDB)
            ' The MDB database and user fall back to the local values just computed, so these
            ' lines must stay after the Rede Local block.
            dtBaseMDB = LeDadoArquivoIni("Rede MDB", "Banco", BancoDadosLocal, "C:\Ms\MisterChefNet\Misterchefnet.ini")
            userIdMDB = LeDadoArquivoIni("Rede MDB", "Usuario", UsuarioDadosLocal, "C:\Ms\MisterChefNet\Misterchefnet.ini")
            pwdIdMDB = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB)
            ConexaoMDB = "data source=" & dtSourceMDB & ";database=" & dtBaseMDB & "; UID=" & userIdMDB & "; pwd=" & pwdIdMDB & ";Pooling = false;TimeOut=300"
            ' arqConfig names the same file as the literal path on the neighbouring lines; Windows
            ' paths ignore case. The provider defaults to Microsoft.Jet.OLEDB.4.0.
            ProviderMDB = LeDadoArquivoIni("Rede MDB", "Provider", "Microsoft.Jet.OLEDB.4.0", arqConfig)
            ' Computed after ProviderMDB is assigned, keeping this step at the end of the MDB
            ' setup.
            ProviderLSMDB = DBUtil.DefineProviderLSMDB()

            '@@GECF
            ServidorDadosGECF = LeDadoArquivoIni("Rede GECF", "Servidor", dtSourceMDB, "C:\Ms\MisterChefNet\Misterchefnet.ini")
            InstanciaDadosGECF = LeDadoArquivoIni("Rede GECF", "Instancia", "", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ServidorDadosGECF = TestarInstancia(InstanciaDadosGECF, ServidorDadosGECF)
            BancoDadosGECF = LeDadoArquivoIni("Rede GECF", "Banco", dtBaseMDB, "C:\Ms\MisterChefNet\Misterchefnet.ini")
            UsuarioDadosGECF = LeDadoArquivoIni("Rede GECF", "Usuario", userIdMDB, "C:\Ms\MisterChefNet\Misterchefnet.ini")
            SenhaDadosGECF = claSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosGECF)
            ConexaoDadosGECF = "data source=" & ServidorDadosGECF & ";database=" & BancoDadosGECF & "; UID=" & UsuarioDadosGECF & "; pwd=" & SenhaDadosGECF & ";Pooling = false;TimeOut=300"

            ' The same connections for the code that reads them through Util.Banco.
            Util.Banco.redeServer = ConexaoDados : Util.Banco.redeLocal = ConexaoDadosLocal : Util.Banco.redeAccess = ConexaoMDB
            Util.Banco.nameServer = ServidorDados : Util.Banco.nameOffline = ServidorDadosLocal : Util.Banco.nameAccess = dtSourceMDB
            Util.Banco.dataServer = BancoDados : Util.Banco.dataOffline = BancoDadosLocal

            ' Kept as the raw INI text, defaulting to "0".
            NumOutrosRecebimentos = LeDadoArquivoIni("ECF", "Outros Recebimentos", "0", "C:\Ms\MisterChefNet\Misterchefnet.ini")

            ' The system directory value is concatenated directly with the file name, so it must
            ' already end with a path separator for the INI path to be valid.
            PastaBemaFI32 = LeDadoArquivoIni("Sistema", "Path", "C:\", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "BemaFI32.ini")

            ' Only the integer 1 gives True. Any other integer gives False, and a non-numeric
            ' value makes Convert.ToInt32 throw inside the type initializer.
            UsarIntegracaoToPay = Convert.ToInt32(LeDadoArquivoIni("ToPay", "UsarIntegracao", "0", "C:\Ms\MisterChefNet\Misterchefnet.ini")) = 1

            dsPafRequisitos = ClasseFuncoesGerais.UsarCPTO.VerificaSegurancaPafRequisitos()

            ' Both counts are checked so that an empty DataSet or an empty first table leaves
            ' PafPerfilRequisito at its default instead of throwing.
            If dsPafRequisitos.Tables.Count > 0 Then
                If dsPafRequisitos.Tables(0).Rows.Count > 0 Then
                    PafPerfilRequisito = dsPafRequisitos.Tables(0).Rows(0)("Perfil").ToString
                End If
            End If

        End Sub

        ''' <summary>
        ''' Combines a SQL Server host name with a named instance as "host\instance". Any backslash
        ''' already in servidor means it is returned unchanged, and an empty or Nothing instancia
        ''' also returns servidor as is. Examples: ("SQLA", "PC01") gives "PC01\SQLA"; ("SQLA",
        ''' "PC01\SQLB") gives "PC01\SQLB"; ("", "PC01") gives "PC01".
        ''' </summary>
        Public Shared Function TestarInstancia(ByVal instancia As String, ByVal servidor As String) As String
            Dim _return As String
            _return = servidor
            If Not _return.Contains("\") Then
                If Not String.IsNullOrEmpty(instancia) Then
                    _return = servidor & "\" & instancia
                End If
            End If

            Return _return
        End Function

        ''' <summary>
        ''' Backs paf_md5ArqTexto. It calls CapturaSerieECF(True) and then returns the shared
        ''' ConfigMD5ECF field. If an exception occurs, it is logged through claErro and no value is
        ''' explicitly returned from the Catch path.
        ''' </summary>
        Private Shared Function getMD5EcfSeg() As String
            Try
                Call ClasseFuncoesGerais.CapturaSerieECF(True)
                Return ConfigMD5ECF
            Catch exErro As Exception
                Dim cErro As New claErro()
                cErro.GravaLogErro(exErro, Nothing, "", False)
            End Try
        End Function

        ''' <summary>
        ''' Sets msMODO_SISTEMA from the second element of args, so callers pass the full argument
        ''' list with the mode at index 1. Fewer than two elements makes args(1) throw
        ''' IndexOutOfRangeException. It returns True when a mode is recognised; otherwise it shows
        ''' a message, returns False and leaves the mode unchanged.
        ''' </summary>
        Public Shared Function DefineModoSistema(ByVal ParamArray args() As String) As Boolean

            ' The text is upper-cased first, and then leading and trailing slashes and hyphens are
            ' trimmed. As a result "/pdv", "-Retaguarda" and "--NFE" all match their cases.
            Select Case args(1).ToUpper.Trim("/"c, "-"c)
                ' PDV resolves by licence: NFCe wins, then SAT, then plain Pdv. With the defaults
                ' (Licenca_NFCe False, Licenca_SAT True) the mode becomes SAT, so Pdv is reached
                ' only when Licenca_SAT has been set False.
                Case "PDV"
                    If Licenca_NFCe Then
                        msMODO_SISTEMA = ModoSistema.NFCe
                    Else
                        If Licenca_SAT Then
                            msMODO_SISTEMA = ModoSistema.SAT
                        Else
                            msMODO_SISTEMA = ModoSistema.Pdv
                        End If
                    End If
                Case "RETAGUARDA"
                    msMODO_SISTEMA = ModoSistema.Retaguarda

                Case "PED"
                    msMODO_SISTEMA = ModoSistema.PED
                Case "NFE"
                    msMODO_SISTEMA = ModoSistema.NFe
                Case "COMANDA"
                    msMODO_SISTEMA = ModoSistema.Comanda
                Case "RECEBIMENTOTEFCOMANDA"
                    msMODO_SISTEMA = ModoSistema.RecebimentoTefComanda
                Case Else
                    MessageBox.Show("Parâmetros de entrada incorretos.")
                    Return False
            End Select

            Return True
        End Function

        ''' <summary>
        ''' Reports whether the printer INI at Caminho has MFD/Impressora equal to "1". In VB,
        ''' comparing a String with Nothing treats an empty string as Nothing, so both Nothing and
        ''' "" return False. Any other value of the key, including the default "0", returns False.
        ''' Exceptions are logged through cFg.cErro.
        ''' </summary>
        Public Shared Function ComTHC(ByVal Caminho As String) As Boolean
            Dim cFg As New ClasseFuncoesGerais
            Try
                '@@Impressão com THC
                If Caminho <> Nothing Then
                    Dim Valor As String = cFg.ReadConfig("MFD", "Impressora", "0", Caminho)
                    If Valor = "1" Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Catch ex As Exception
                cFg.cErro.GravaLogErro(ex, Nothing, "", True)
            End Try
        End Function

        ''' <summary>
        ''' Holds the last result of ValidaVersaoV7_CV0909ECF as text. The Boolean initializer
        ''' converts to "False", and CBool turns the stored "True"/"False" back into a Boolean.
        ''' </summary>
        Private Shared m_ValidaVersaoV7_CV0909 As String = False

        'Verifica se a versão do BemaFI32, CV ativado e A Loja está no estado de RJ
        Public Shared Function ValidaVersaoV7_CV0909() As Boolean
            Return CBool(m_ValidaVersaoV7_CV0909)
        End Function
        

        ''' <summary>
        ''' Decides whether the fiscal printer driver DLL is a major-version-7 build, the connected
        ''' printer reports the expected model text, and ChecarEstadoCV0909 accepts ConfigEstado.
        ''' The result is cached for ValidaVersaoV7_CV0909. The early False return for a
        ''' non-matching ModeloECF, and the exception path, both leave the cache untouched.
        ''' </summary>
        Public Shared Function ValidaVersaoV7_CV0909ECF(ByVal ModeloECF As String) As Boolean
            Try
                Dim cFunc As New ClasseFuncoesGerais
                ' InStr compares case-sensitively under the default binary compare, so the model
                ' text must contain the brand in upper case.
                If InStr(ModeloECF, "BEMATECH") = 0 Then Return False
                Dim Estado As String = Configuracoes.Config.ConfigEstado
                Dim Resultado As Boolean = False
                Dim VersaoArquivoCorreta As FileVersionInfo = Nothing
                Dim CaminhoBemaIni As String = Nothing
                ' The SysWOW64 copy is preferred over System32, and the INI path is taken from the
                ' same folder as whichever DLL is found.
                If System.IO.File.Exists("C:\Windows\SysWOW64\BemaFI32.dll") Then
                    VersaoArquivoCorreta = FileVersionInfo.GetVersionInfo("C:\Windows\SysWOW64\BemaFI32.dll")
                    CaminhoBemaIni = "C:\Windows\SysWOW64\BemaFI32.ini"
                ElseIf System.IO.File.Exists("C:\Windows\System32\BemaFI32.dll") Then
                    VersaoArquivoCorreta = FileVersionInfo.GetVersionInfo("C:\Windows\System32\BemaFI32.dll")
                    CaminhoBemaIni = "C:\Windows\System32\BemaFI32.ini"
                Else
                    ' When neither DLL exists, CaminhoBemaIni stays Nothing and the printer query
                    ' is skipped, so the cached result becomes False.
                    Resultado = False
                End If

                'Fazer a checagem e checar o modelo
                If CaminhoBemaIni <> Nothing Then
                    ' The buffers are pre-sized with spaces so the native calls have room to write
                    ' into them. Marca and Tipo are only filled on the MFD branch.
                    Dim Marca As String = Space(16)
                    Dim Modelo As String = Space(21)
                    Dim Tipo As String = Space(8)
                    Dim Retorno As Integer
                    ' ComTHC on the DLL's INI chooses between the plain model query and the
                    ' brand/model/type MFD query. Both calls fill Modelo, which is what the test
                    ' below reads.
                    If Not ComTHC(CaminhoBemaIni) Then
                        Retorno = ECF.Bematech.BemaFI32.Bematech_FI_ModeloImpressora(Modelo)
                    Else
                        Retorno = ECF.Bematech.BemaFI32.Bematech_FI_MarcaModeloTipoImpressoraMFD(Marca, Modelo, Tipo)
                    End If
                    If VersaoArquivoCorreta.FileVersion.Substring(0, 1) = "7" And InStr(Modelo, "MP-4200 TH FI") > 0 Then
                        If cFunc.ChecarEstadoCV0909(Estado) Then
                            Resultado = True
                        Else
                            Resultado = False
                        End If
                    End If
                End If

                ' The cache is written on every path that reaches this line, including the case
                ' where no DLL was found.
                m_ValidaVersaoV7_CV0909 = Resultado
                Return Resultado

            Catch ex As Exception
                Dim cErro As New claErro
                cErro.GravaLogErro(ex, Nothing, "", False)
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Returns Environment.MachineName. This name is the default server for the local, master
        ''' and MDB connections and is also used for the UNC share paths.
        ''' </summary>
        Public Shared Function ConsultaNomePC() As String

            Return System.Environment.MachineName

        End Function


        ''' <summary>
        ''' Walks the WMI Win32_NetworkAdapterConfiguration instances. It returns True at the first
        ''' IP-enabled adapter whose MacAddress equals MACMaquina exactly, and False if none match.
        ''' WMI reports MAC addresses colon-separated in upper case (for example
        ''' "00:1A:2B:3C:4D:5E"), so the argument must use that form.
        ''' </summary>
        Public Shared Function MACComputador(ByVal MACMaquina As String) As Boolean
            Dim _result As Boolean = False
            Dim mc As Management.ManagementClass = New Management.ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim mo As Management.ManagementBaseObject

            Dim moc As Management.ManagementObjectCollection = mc.GetInstances
            For Each mo In moc

                ' Adapters without IP enabled are skipped, so a disabled or unbound adapter with a
                ' matching MAC does not count.
                If mo("IPenabled") = True Then

                    If MACMaquina = mo("MacAddress") Then
                        Return True
                    End If
                End If

            Next

            Return _result

        End Function

        ''' <summary>
        ''' Queries WMI through late binding (GetObject on winmgmts), which requires Option Strict
        ''' Off. Each address overwrites strIP, so the result is the last address of the last
        ''' adapter with a non-null IPAddress list. That list can include IPv6 entries. It returns
        ''' "" when no adapter reports an address.
        ''' </summary>
        Public Shared Function IPComputador() As String

            Dim strComputer As Object = "."
            Dim objWMIService2 As Object
            Dim objItems As Object
            Dim objItem As Object
            Dim j As Object
            Dim strIP As String = ""

            objWMIService2 = GetObject("winmgmts:\\" & strComputer & "\root\cimv2")
            objItems = objWMIService2.ExecQuery("Select IPAddress from Win32_NetworkAdapterConfiguration ")
            For Each objItem In objItems
                ' Adapters without IP configuration report a DBNull IPAddress and are skipped,
                ' which avoids calling LBound on a null array.
                If Not IsDBNull(objItem.IPAddress) Then
                    For j = LBound(objItem.IPAddress()) To UBound(objItem.IPAddress())
                        strIP = CStr(objItem.IPAddress(j))
                    Next
                End If
            Next
            Return strIP
        End Function

        ''' <summary>
        ''' Reads one key through GetPrivateProfileString into a 256-character StringBuilder. A
        ''' positive return value is taken as the number of characters written, and that many are
        ''' cut from the buffer. A zero return, whether from a missing key or an entry present but
        ''' empty, yields ValorPadraoINI, so an empty entry behaves like an absent one. Example:
        ''' Porta=COM2 returns 4, so the result is "COM2".
        ''' </summary>
        Public Shared Function LeDadoArquivoIni(ByVal GrupoINI As String, _
                                     ByVal ChaveINI As String, _
                                     ByVal ValorPadraoINI As String, _
                                     Optional ByVal ArquivoINI As String = arqConfig) As String
            '
            ' Esta função faz a leitura de um arquivo INI
            ' e devolve um valor alfanumérico.
            '
            Dim ValorTemp As String
            ' The capacity is passed as the buffer size, so values longer than the buffer are cut
            ' short.
            Dim Valor As System.Text.StringBuilder = New System.Text.StringBuilder(256)
            Dim Tamanho As Integer
            Dim Erro As Integer

            Erro = ClasseFuncoesGerais.GetPrivateProfileString(GrupoINI, ChaveINI, _
                               ValorPadraoINI, _
                               Valor, _
                               Valor.Capacity, _
                               ArquivoINI)
            If Erro > 0 Then
                Tamanho = Erro
                ValorTemp = Left(Valor.ToString, Tamanho)
                Return ValorTemp
            Else
                Return ValorPadraoINI
            End If
        End Function

        ''' <summary>
        ''' Each read calls getMD5EcfSeg again, which re-runs the ECF serial capture. Callers that
        ''' need the value more than once should keep it in a local variable.
        ''' </summary>
        Public Shared ReadOnly Property paf_md5ArqTexto() As String
            Get
                Return getMD5EcfSeg()
            End Get
        End Property

#Region "Número Conta Insert Atributo"
        ''' <summary>
        ''' Backing flag for NumeroContaInsert. It is shared, so there is one value for the whole
        ''' process.
        ''' </summary>
        Private Shared _numeroContaInsert As Boolean

        ''' <summary>
        ''' A parameterised property whose arguments are never used. Every call, whatever values it
        ''' passes, reads or writes the same shared _numeroContaInsert flag.
        ''' </summary>
        Public Shared Property NumeroContaInsert(ByVal ConexaoDados As String, ByVal Parametro2 As String, ByVal ArmazenaNPessoas As String, ByVal Parametro4 As String, _
                                                 ByVal ArmazenaNoTaxa10 As Boolean, ByVal ArmazenaOperadorConta As String, ByVal complemento As String, ByVal VazioTxt As String, _
                                                 ByVal Parametro9 As Boolean, ByVal Parametro10 As Boolean, ByVal Parametro11 As String, ByVal Parametro12 As String, _
                                                 ByVal OperadorDesconto As String, ByVal ExpliqueDesconto As String, ByVal ConfigUsuarioNome As String, ByVal ClienteDesconto As String, _
                                                 ByVal Parametro17 As String, ByVal Parametro18 As Integer, ByVal TerminalNumero As String, ByVal ArmazenaEntregarNaMesa As String, _
                                                 ByVal ConfigEstado As String, ByVal ECF_OK As Boolean, ByVal Config_Conta_Imprime_Cupom_Senha_Expandido As Boolean, _
                                                 ByVal Parametro24 As String, ByVal Parametro25 As String, ByVal Parametro26 As String, ByVal Parametro27 As String, _
                                                 ByVal Parametro28 As String, ByVal Parametro29 As String, ByVal Parametro30 As Boolean, ByVal Parametro31 As Boolean, _
                                                 ByVal Parametro32 As Boolean, ByVal ValidadorDesconto As String, ByVal Parametro34 As String, ByVal Parametro35 As String, _
                                                 ByVal totalServicoSemConsumacao As Decimal) As Boolean
            Get
                Return _numeroContaInsert
            End Get
            Set(ByVal value As Boolean)
                _numeroContaInsert = value
            End Set
        End Property
#End Region
    End Class
End Namespace
