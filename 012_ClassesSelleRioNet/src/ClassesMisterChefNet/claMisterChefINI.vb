' Creates the application's INI configuration file at a fixed path on drive C, or updates it if it
' already exists. CriaMisterConfig is the entry point. When the file is missing it calls
' misterConfig, which writes every section with default values. When the file exists it calls
' VerificarTagsArquivoConfig, which fills or corrects a few keys and renames one old key. Keys are
' written through Util.ConfigFile, and blank lines between sections come from GravaSeparadorTxt,
' which reads the whole file with Carrega_Arquivo_Valido and rewrites it with GravaArquivoTexto.
' ClasseFuncoesGerais.RestauraBackupArquivoIni is called before and after each branch.
Imports Util
Imports System.IO

Namespace ClassesMisterChefNet
''' <summary>
''' Shared state is the path in arqIni plus cUtil and cSenhaConexao. These two stay Nothing until
''' misterConfig creates them, so VerificarTagsArquivoConfig uses the ConfigFile type directly
''' instead of cUtil.
''' </summary>
Public Class claMisterChefINI

    'Cria o arquivo de configuração do MisterchefNet
    Private arqIni As String = "C:\Ms\Misterchefnet\Misterchefnet.ini"
    ' Backup do arquivo de configuração
    Private arqIniBackup As String = "C:\Ms\Misterchefnet\Dados\Original\Misterchefnet.ini"

    ''' <summary>
    ''' Only misterConfig assigns this instance; every key written for a new file goes through it.
    ''' </summary>
    Dim cUtil As Util.ConfigFile

    ''' <summary>
    ''' Line break that GravaSeparadorTxt appends to the end of the file to make a blank line
    ''' between sections.
    ''' </summary>
    Private PulaLinhaImpressao As String = vbCrLf
    Private cSenhaConexao As claSenhaConexao

    ''' <summary>
    ''' Returns True whenever no exception escapes, on both the new-file and existing-file paths.
    ''' misterConfig catches its own exceptions and its Boolean is ignored here. Only a failure in
    ''' RestauraBackupArquivoIni or VerificarTagsArquivoConfig makes this return False.
    ''' </summary>
    Public Function CriaMisterConfig() As Boolean
        Try
            'modifica o arquivo misterchefnet.ini caso o mesmo tenha sido encontrado com o stigma de desativado
            ClasseFuncoesGerais.RestauraBackupArquivoIni()

            ' This literal path differs from arqIni only in letter case, and Windows paths ignore
            ' case, so both name the same file. misterConfig checks existence again itself.
            If IO.File.Exists("C:\Ms\MisterChefNet\Misterchefnet.ini") = False Then
                'cria o arquivo misterchefnet.ini caso o mesmo não seja encontrado
                misterConfig()
                'modifica o arquivo misterchefnet.ini caso o mesmo tenha sido encontrado com o stigma de desativado
                ClasseFuncoesGerais.RestauraBackupArquivoIni()
            Else
                ' Only an existing file is checked here; a file just created by misterConfig
                ' already holds every default these checks would add.
                VerificarTagsArquivoConfig()

                'modifica o arquivo misterchefnet.ini caso o mesmo tenha sido encontrado com o stigma de desativado
                ClasseFuncoesGerais.RestauraBackupArquivoIni()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the file was absent and every write below finished. If the file
    ''' already exists, it returns False and leaves the file untouched. An exception midway is
    ''' swallowed and returns False, keeping whatever sections were already written.
    ''' </summary>
    Public Function misterConfig() As Boolean
        Dim Configurado As Boolean = False
        Try
            'modifica o arquivo misterchefnet.ini caso o mesmo tenha sido encontrado com o stigma de desativado
            ClasseFuncoesGerais.RestauraBackupArquivoIni()

            If IO.File.Exists(arqIni) = False Then
                'cria o arquivo misterchefnet.ini caso o mesmo não seja encontrado

                cUtil = New Util.ConfigFile
                ' GravaArquivoTexto(arqIni, "") below creates the file holding a single empty
                ' line. The Gravar calls then fill it section by section.
                cSenhaConexao = New claSenhaConexao

                'Grava a estrutura padrão do arquivo misterchefnet.ini
                GravaArquivoTexto(arqIni, "")

                'dados cliente
                cUtil.Gravar("Dados do Cliente", "CNPJ", "NENHUM", arqIni)
                ' "NENHUM" is the placeholder for every customer field except Loja, which starts
                ' at "1".
                cUtil.Gravar("Dados do Cliente", "Razao Social", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Nome Fantasia", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Endereço", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Cidade", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Estado", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Telefone", "NENHUM", arqIni)
                cUtil.Gravar("Dados do Cliente", "Loja", "1", arqIni)

                ' Each block is followed by GravaSeparadorTxt, which rewrites the whole file to
                ' add a blank line after the section just written.
                GravaSeparadorTxt(arqIni)

                'rede principal
                cUtil.Gravar("Rede", "Servidor", ConsultaNomePC.Trim, arqIni)
                cUtil.Gravar("Rede", "Banco", "MISTERCHEFNET", arqIni)
                cUtil.Gravar("Rede", "Usuario", "sa", arqIni)
                ' Each of the three connection sections takes its password from claSenhaConexao
                ' with a different enum member. The value is written as returned.
                cUtil.Gravar("Rede", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados), arqIni)
                cUtil.Gravar("Rede", "Sincronizar Relogio", "0", arqIni)

                GravaSeparadorTxt(arqIni)

                'rede local
                cUtil.Gravar("Rede Local", "Servidor", ConsultaNomePC.Trim, arqIni)
                cUtil.Gravar("Rede Local", "Banco", "MISTERCHEFNET", arqIni)
                cUtil.Gravar("Rede Local", "Usuario", "sa", arqIni)
                cUtil.Gravar("Rede Local", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal), arqIni)

                GravaSeparadorTxt(arqIni)

                'rede mdb
                cUtil.Gravar("Rede MDB", "Servidor", ConsultaNomePC.Trim, arqIni)
                cUtil.Gravar("Rede MDB", "Banco", "MISTERCHEFNET", arqIni)
                cUtil.Gravar("Rede MDB", "Usuario", "sa", arqIni)
                cUtil.Gravar("Rede MDB", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB), arqIni)

                GravaSeparadorTxt(arqIni)

                'webservice
                cUtil.Gravar("Webservice", "URL", "http://localhost/WSMisterchefnet/Servico2.asmx", arqIni)

                GravaSeparadorTxt(arqIni)

                'integração ToPay
                cUtil.Gravar("ToPay", "UsarIntegracao", "0", arqIni)
                cUtil.Gravar("ToPay", "UrlWebService", "http://integracao.example/servicointegracao/signalr", arqIni)

                'ftp (recibos)
                cUtil.Gravar("FTP", "Site", "", arqIni)
                cUtil.Gravar("FTP", "Usuario", "", arqIni)
                cUtil.Gravar("FTP", "Senha", "", arqIni)

                GravaSeparadorTxt(arqIni)

                'caixa
                cUtil.Gravar("Caixa", "Terminal", "1", arqIni)
                cUtil.Gravar("Caixa", "Tela Selecao", "1", arqIni)
                cUtil.Gravar("Caixa", "Tela Preferida", "0", arqIni)
                cUtil.Gravar("Caixa", "Tela Preferida PED", "0", arqIni)
                cUtil.Gravar("Caixa", "Zerar Cupom", "0", arqIni)
                cUtil.Gravar("Caixa", "Servico Destacado", "0", arqIni)
                cUtil.Gravar("Caixa", "Impresso Comissoes Simples", "0", arqIni)
                cUtil.Gravar("Caixa", "CPF ou CNPJ", "", arqIni)
                cUtil.Gravar("Caixa", "Nao Agrupar Cancelados", "0", arqIni)
                cUtil.Gravar("Caixa", "Envia Pendencias Tabelas ECF", "01/01/2014", arqIni)

                GravaSeparadorTxt(arqIni)

                'cadastros
                cUtil.Gravar("Cadastros", "Produtos", "1", arqIni)
                cUtil.Gravar("Cadastros", "Composicao", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                'entregas
                cUtil.Gravar("Entregas", "BinaInicio", "3", arqIni)
                cUtil.Gravar("Entregas", "BinaTamTexto", "8", arqIni)
                cUtil.Gravar("Entregas", "Reimprime Troco", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                'ecf
                cUtil.Gravar("ECF", "Modelo", "DARUMA 345", arqIni)
                cUtil.Gravar("ECF", "Serial", "1", arqIni)
                cUtil.Gravar("ECF", "NoECF", "1", arqIni)
                cUtil.Gravar("ECF", "NoSerie", "1", arqIni)
                cUtil.Gravar("ECF", "Servico", "1", arqIni)
                cUtil.Gravar("ECF", "Log", "0", arqIni)
                cUtil.Gravar("ECF", "Velocidade", "38400", arqIni)
                cUtil.Gravar("ECF", "Quebra Gerencial", "0", arqIni)
                cUtil.Gravar("ECF", "UsarNovoComponente", "0", arqIni)
                cUtil.Gravar("ECF", "IndiceCredito", "01", arqIni)
                cUtil.Gravar("ECF", "Outros Recebimentos", "04", arqIni)

                GravaSeparadorTxt(arqIni)

                'tef padrao
                cUtil.Gravar("TEF Padrao", "Vias", "1", arqIni)
                cUtil.Gravar("TEF Padrao", "Caminho", "C:\TEF_DIAL\", arqIni)
                cUtil.Gravar("TEF Padrao", "REQ", "req", arqIni)
                cUtil.Gravar("TEF Padrao", "RESP", "resp", arqIni)
                cUtil.Gravar("TEF Padrao", "Terminal", "001", arqIni)

                GravaSeparadorTxt(arqIni)

                'tef hipercard
                cUtil.Gravar("TEF Hipercard", "Vias", "2", arqIni)
                cUtil.Gravar("TEF Hipercard", "Caminho", "C:\HiperTEF\", arqIni)
                cUtil.Gravar("TEF Hipercard", "REQ", "req", arqIni)
                cUtil.Gravar("TEF Hipercard", "RESP", "resp", arqIni)
                cUtil.Gravar("TEF Hipercard", "Terminal", "001", arqIni)

                GravaSeparadorTxt(arqIni)

                'aplicativo remoto
                cUtil.Gravar("Aplicativo Remoto", "Caminho", "C:\Arquivos de programas\LogMeIn\x86\raabout.exe", arqIni)
                cUtil.Gravar("Aplicativo Remoto", "Argumentos", "main", arqIni)

                GravaSeparadorTxt(arqIni)

                'Leitor de digitais
                cUtil.Gravar("Leitor Digitais", "Ativado", "0", arqIni)
                cUtil.Gravar("Leitor Digitais", "Modelo", "NitigenHamster", arqIni)

                GravaSeparadorTxt(arqIni)

                'Gaveta
                cUtil.Gravar("Gaveta", "Existe", "0", arqIni)
                cUtil.Gravar("Gaveta", "Modelo", "DARUMA", arqIni)
                cUtil.Gravar("Gaveta", "Serial", "0", arqIni)

                GravaSeparadorTxt(arqIni)

                'telas
                cUtil.Gravar("Telas", "Cardapio", "1", arqIni)
                cUtil.Gravar("Telas", "Cliente", "3", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Inventario", "Fechamento Caixa", "0", arqIni)
                cUtil.Gravar("Inventario", "Motivo", "CONTAGEM DIARIA NO FECHAMENTO DO CAIXA", arqIni)
                cUtil.Gravar("Inventario", "Data Anterior", "0", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Pagamentos", "Dinheiro", "1", arqIni)
                cUtil.Gravar("Pagamentos", "Cheque", "1", arqIni)
                cUtil.Gravar("Pagamentos", "Cartao", "1", arqIni)
                cUtil.Gravar("Pagamentos", "Ticket", "1", arqIni)
                cUtil.Gravar("Pagamentos", "ContraVale", "1", arqIni)
                cUtil.Gravar("Pagamentos", "Assinada", "1", arqIni)
                cUtil.Gravar("Pagamentos", "Cortesia", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Microsiga", "Ativado", "0", arqIni)
                cUtil.Gravar("Microsiga", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Microsiga", arqIni)
                cUtil.Gravar("Microsiga", "Modelo", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Chopp Control", "Ativado", "0", arqIni)
                cUtil.Gravar("Chopp Control", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Chopp Control", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Digitot", "Ativado", "0", arqIni)
                cUtil.Gravar("Digitot", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Digitot", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Monitor", "Observação", "0", arqIni)
                cUtil.Gravar("Monitor", "Local Impressao", "COZINHA", arqIni)

                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("Monitor", "Local Impressao", "NENHUM", arqIni)

                GravaSeparadorTxt(arqIni)

                'impressoras
                cUtil.Gravar("Impressoras", "Remotas", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                ' Seventeen production points. Each becomes the section "IMPRESSORA " plus the
                ' name, e.g. "COPA 2" gives "IMPRESSORA COPA 2", and all of them get the same keys
                ' and defaults.
                Dim Impressoras As String() = {"COZINHA", "BAR", "COPA", "COPA 2", "COPA 3", "COPA 4", "COPA 5",
                                                "COPA 6", "COPA 7", "COPA 8", "COPA 9", "COPA 10", "CAIXA", "BOQUETA", "ENTREGAS",
                                                "VALETES", "PEDIDO VENDAS"}

                For Each Imp As String In Impressoras
                    ' Declared as Object, but it always holds the section name string built here.
                    Dim IMPR As Object = "IMPRESSORA " & Imp

                    cUtil.Gravar(IMPR, "Existe", "1", arqIni)
                    ' The machine name is read again for every section. On failure ConsultaNomePC
                    ' returns Nothing after its message box.
                    cUtil.Gravar(IMPR, "Maquina", ConsultaNomePC(), arqIni)
                    cUtil.Gravar(IMPR, "Porta", "LPT1", arqIni)
                    cUtil.Gravar(IMPR, "Modelo", "MECAF 402", arqIni)
                    cUtil.Gravar(IMPR, "Checar Porta", "1", arqIni)
                    cUtil.Gravar(IMPR, "Tentativas", "3", arqIni)

                    cUtil.Gravar(IMPR, "Destaque", "1", arqIni)
                    cUtil.Gravar(IMPR, "Corte", "0", arqIni)

                    cUtil.Gravar(IMPR, "Auxiliar", "0", arqIni)
                    cUtil.Gravar(IMPR, "MaquinaAux", "Servidor", arqIni)
                    cUtil.Gravar(IMPR, "PortaAux", "LPT1", arqIni)
                    cUtil.Gravar(IMPR, "ModeloAux", "MECAF 402", arqIni)
                    cUtil.Gravar(IMPR, "Cabecalho", "1", arqIni)
                    cUtil.Gravar(IMPR, "Avanco", "8", arqIni)
                    ' The bare name without the "IMPRESSORA " prefix, e.g. "BAR" for section
                    ' "IMPRESSORA BAR".
                    cUtil.Gravar(IMPR, "NomePontoProducao", Imp, arqIni)
                    cUtil.Gravar(IMPR, "Expandido", "1", arqIni)
                    cUtil.Gravar(IMPR, "NumeroVias", "1", arqIni)
                    cUtil.Gravar(IMPR, "QuebraLinha", "0", arqIni)
                    cUtil.Gravar(IMPR, "Logotipo", "0", arqIni)
                    cUtil.Gravar(IMPR, "Bip", "0", arqIni)
                    cUtil.Gravar(IMPR, "IP", "", arqIni)
                    cUtil.Gravar(IMPR, "IPAux", "", arqIni)
                    ' The separator runs inside the loop, so every printer section ends with its
                    ' own blank line.
                    GravaSeparadorTxt(arqIni)
                Next

                'impressora notinha de fiscal
                cUtil.Gravar("IMPRESSORA NFD", "Existe", "1", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Maquina", ConsultaNomePC(), arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Porta", "LPT10", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Modelo", "MECAF 402", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Checar Porta", "0", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Tentativas", "1", arqIni)

                cUtil.Gravar("IMPRESSORA NFD", "Destaque", "1", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Corte", "0", arqIni)

                cUtil.Gravar("IMPRESSORA NFD", "Auxiliar", "0", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "MaquinaAux", "Servidor", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "PortaAux", "LPT10", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "ModeloAux", "MECAF 402", arqIni)
                cUtil.Gravar("IMPRESSORA NFD", "Cabecalho", "1", arqIni)

                GravaSeparadorTxt(arqIni)

                'impressora codigo de barras
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Existe", "1", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Maquina", ConsultaNomePC(), arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Porta", "LPT1", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Modelo", "ARGOX", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Checar Porta", "1", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Tentativas", "3", arqIni)

                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Destaque", "1", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Corte", "0", arqIni)

                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "Auxiliar", "0", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "MaquinaAux", "Servidor", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "PortaAux", "LPT1", arqIni)
                cUtil.Gravar("IMPRESSORA CODIGO BARRAS", "ModeloAux", "ARGOX", arqIni)

                GravaSeparadorTxt(arqIni)

                'propriedades gerais
                cUtil.Gravar("GERAL", "GravaLogErro", "1", arqIni)
                cUtil.Gravar("GERAL", "GravaLogSql", "1", arqIni)
                cUtil.Gravar("GERAL", "UsarTecladoTouch", "0", arqIni)

                GravaSeparadorTxt(arqIni)

                'Atendimento opções
                cUtil.Gravar("Atendimento Opcoes", "Data", DateAdd(DateInterval.Day, -1, CDate(Now.ToShortDateString())).ToString(), "C:\Ms\MisterChefNet\Misterchefnet.ini")

                ' The Data value written just above is yesterday's date:
                ' CDate(Now.ToShortDateString()) drops the time of day, DateAdd subtracts one day,
                ' and ToString formats the result in the current culture.
                GravaSeparadorTxt(arqIni)

                cUtil.Gravar("RELATORIO", "ExibirVendaLiquida", "0", arqIni)

                GravaSeparadorTxt(arqIni)

                'Backup
                cUtil.Gravar("Backup", "PastaDestino", "C:\Ms\Misterchefnet\Dados\Backup", arqIni)

                GravaSeparadorTxt(arqIni)

                ' Reached only when every write above ran without an exception.
                Configurado = True
            End If
        Catch ex As Exception
        End Try
        Return Configurado
    End Function

    ''' <summary>
    ''' Reads the whole file and writes it back with vbCrLf added. GravaArquivoTexto's WriteLine
    ''' adds one more line break, so the file ends in an empty line before the next Gravar. If
    ''' reading fails, Carrega_Arquivo_Valido returns Nothing and the file is left as it was. Errors
    ''' here are ignored.
    ''' </summary>
    Private Sub GravaSeparadorTxt(ByVal Arquivo As String)
        Try
            Dim SeparadorTXT As String = Carrega_Arquivo_Valido(Arquivo)
            If SeparadorTXT Is Nothing Then Exit Sub
            SeparadorTXT &= PulaLinhaImpressao

            'Grava Separador no arquivo
            GravaArquivoTexto(Arquivo, SeparadorTXT)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full text of the file. If reading fails, it shows a message box and returns
    ''' Nothing.
    ''' </summary>
    Private Function Carrega_Arquivo_Valido(ByVal Arquivo As String) As String
        Dim Ler As StreamReader
        Dim strArquivo As String

        Try
            Ler = New StreamReader(Arquivo)
            strArquivo = Ler.ReadToEnd()

        Catch ex As Exception
            strArquivo = Nothing
            MsgBox(ex.Message + " Carrega_Arquivo_Valido", MsgBoxStyle.Critical, "MisterChefNet")
        Finally
            ' Ler is still Nothing when the StreamReader constructor throws, so Close runs only on
            ' a reader that was opened.
            If Not (Ler Is Nothing) Then
                Ler.Close()
            End If
        End Try

        Return strArquivo
    End Function

    ''' <summary>
    ''' Replaces the file's whole content with strTexto followed by one line break; any existing
    ''' file is deleted first. Returns True only after WriteLine succeeds; otherwise it shows the
    ''' error and returns False.
    ''' </summary>
    Private Function GravaArquivoTexto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean
        Dim Escrever As StreamWriter
        Dim bolOK As Boolean = False

        Try
            Dim Info As New System.IO.FileInfo(Arquivo)

            If Info.Exists Then
                Info.Delete()
            End If

            Escrever = New StreamWriter(Arquivo)
            Escrever.WriteLine(strTexto)
            bolOK = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Escrever stays Nothing if the constructor fails. Close is what flushes the written
            ' text to disk.
            If Not (Escrever Is Nothing) Then
                Escrever.Close()
            End If
        End Try

        Return bolOK
    End Function

    ''' <summary>
    ''' Returns the computer's name from Environment.MachineName, or Nothing after a message box if
    ''' reading it throws.
    ''' </summary>
    Private Function ConsultaNomePC() As String
        Dim nomeServidor As String
        Try
            nomeServidor = System.Environment.MachineName
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return nomeServidor
    End Function

    ''' <summary>
    ''' Brings an existing file up to date. GravaLogErro and GravaLogSql are forced to 1. The other
    ''' keys get a default only when Ler returns an empty string, so values already set are kept. It
    ''' ends by renaming one old key in place.
    ''' </summary>
    Private Sub VerificarTagsArquivoConfig()
        '======================================================
        'Tag GravaLogErro
        '======================================================
        If Val(ConfigFile.Ler("GERAL", "GravaLogErro", "", arqIni)) <> 1 Then
            ' Val turns empty or non-numeric text into 0, so any value that does not read as 1 is
            ' replaced. For example, "0" gives Val 0 and is rewritten as "1", so a user cannot
            ' keep this logging switched off.
            ConfigFile.Gravar("GERAL", "GravaLogErro", "1", arqIni)
            GravaSeparadorTxt(arqIni)
        End If

        '======================================================
        'Tag GravaLogSql
        '======================================================
        If Val(ConfigFile.Ler("GERAL", "GravaLogSql", "", arqIni)) <> 1 Then
            ConfigFile.Gravar("GERAL", "GravaLogSql", "1", arqIni)
            GravaSeparadorTxt(arqIni)
        End If

        '======================================================
        'Tag Envia Pendencias Tabelas ECF
        '======================================================
        If ConfigFile.Ler("Caixa", "Envia Pendencias Tabelas ECF", "", arqIni) = "" Then
            ' An empty reading covers both a missing key and a blank value. Only then is the
            ' default written; any non-empty value stays.
            ConfigFile.Gravar("Caixa", "Envia Pendencias Tabelas ECF", "01/01/2014", arqIni)
        End If

        '=====================================================
        'Tag Tela Preferida PED
        '=====================================================
        If ConfigFile.Ler("Caixa", "Tela Preferida PED", "", arqIni) = "" Then
            ConfigFile.Gravar("Caixa", "Tela Preferida PED", "0", arqIni)
        End If

        '=====================================================
        'Tag Exibir Venda Líquida
        '=====================================================
        If ConfigFile.Ler("RELATORIO", "ExibirVendaLiquida", "", arqIni) = "" Then
            ' Unlike the other checks, this one adds a blank line to the end of the file before
            ' writing the key.
            GravaSeparadorTxt(arqIni)
            ConfigFile.Gravar("RELATORIO", "ExibirVendaLiquida", "0", arqIni)
        End If

        '=====================================================
        'Tag Usar Novo Componene ECF
        '=====================================================
        If ConfigFile.Ler("ECF", "UsarNovoComponente", "", arqIni) = "" Then
            ConfigFile.Gravar("ECF", "UsarNovoComponente", "0", arqIni)
        End If

        '=====================================================
        'Tag Indice Credito
        '=====================================================
        If ConfigFile.Ler("ECF", "IndiceCredito", "", arqIni) = "" Then
            ConfigFile.Gravar("ECF", "IndiceCredito", "01", arqIni)
        End If


        '=====================================================
        'Tag Outros Recebimentos
        '=====================================================
        If ConfigFile.Ler("ECF", "Outros Recebimentos", "", arqIni) = "" Then
            ConfigFile.Gravar("ECF", "Outros Recebimentos", "04", arqIni)
        End If

        '=====================================================
        'Backup - Pasta Destino
        '=====================================================
        If ConfigFile.Ler("Backup", "PastaDestino", "", arqIni) = "" Then
            ConfigFile.Gravar("Backup", "PastaDestino", "C:\Ms\Misterchefnet\Dados\Backup", arqIni)
        End If

        ' MC-1640 
        Dim tagModificada As Boolean

        'Cria uma lista com o conteúdo do arquivo 'Misterchefnet.ini'
        Dim lines As List(Of String) = System.IO.File.ReadAllLines(arqIni).ToList

        'Cria a var. que é uma espécie de filtro com os campos que devem ser deixados
        Dim rgx As New System.Text.RegularExpressions.Regex("[^\d]")

        ' Declared outside the loop because its value after Exit For is the index where the
        ' replacement line is inserted.
        Dim iAns As Integer      'Procura pelo cls
        Dim iAnsModificar As String = "1"      'Valor que será substituido, por padrão 1
        tagModificada = False

        ' Only the first line containing "Preço Medio" with the cedilla is handled. Contains is
        ' case-sensitive, so other spellings are not matched.
        For iAns = 0 To lines.Count - 1
            'Procura no arquivo pela linha que irá servir de indicador de onde irá inserir a NOVA tag
            If lines(iAns).Contains("Preço Medio") Then

                ' The regex deletes every non-digit character and keeps only the digits. For
                ' example, "Preço Medio=2" gives "2", and a line with no digits gives an empty
                ' string.
                iAnsModificar = rgx.Replace(lines(iAns), "")
                'Remove a linha antiga
                lines.RemoveAt(iAns)

                tagModificada = True
                ' Leaving with Exit For keeps iAns at the matching index, so the Insert below puts
                ' the new line exactly where the old one was removed.
                Exit For                                'Aborta o loop
            End If
        Next

        ' The rewritten line spells "Preco" without the cedilla, so later runs find no match and
        ' the file is rewritten only once. WriteAllLines writes back every line read above in its
        ' original order.
        If tagModificada Then
            'Adiciona a nova linha com as configurações
            lines.Insert(iAns, String.Format("Preco Medio={0}", iAnsModificar))

            'Deleta o arquivo e o cria novamente com os novos dados
            System.IO.File.WriteAllLines(arqIni, lines)
        End If
        '' FIM MC-1640

    End Sub

End Class
End Namespace
