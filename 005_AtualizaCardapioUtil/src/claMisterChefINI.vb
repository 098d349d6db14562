' Builds a default configuration file at a fixed path under C:\Ms, but only when that file does
' not exist yet. CriaMisterConfig and misterConfig both check for the file first. If it is
' missing, misterConfig creates an empty file and writes dozens of sections through the shared
' ConfigFile.Gravar, calling GravaSeparadorTxt after each section to append blank lines.
' GravaSeparadorTxt reads the whole file with Carrega_Arquivo_Valido and writes it back with
' GravaArquivoTexto, which deletes and recreates the file, so the file is rewritten in full at
' every separator. Machine values come from ConsultaNomePC and database passwords from
' claSenhaConexao.
Imports System.IO

''' <summary>
''' Keeps no configuration in memory: every value goes straight to the file, and the fields below
''' only carry helpers and the line break used during one creation run.
''' </summary>
Public Class claMisterChefINI

#Region " Atributos "

    Private cUtil As ConfigFile
    ''' <summary>
    ''' CR LF pair appended by GravaSeparadorTxt. Together with the line terminator that WriteLine
    ''' adds on rewrite, each separator call puts two line breaks after whatever the file ended
    ''' with.
    ''' </summary>
    Private PulaLinhaImpressao As String = Chr(13) & Chr(10)
    ''' <summary>
    ''' Created fresh at the start of each creation run, before any section is written. Its
    ''' GetSenhaConexao supplies the Senha value of each of the three database sections, each with a
    ''' different enum member.
    ''' </summary>
    Private cSenhaConexao As claSenhaConexao

#End Region


    ''' <summary>
    ''' Entry point that builds the file only when it is missing. When the file already exists, or
    ''' File.Exists throws and the Catch swallows it, the function value is never assigned and comes
    ''' back as False. A False result therefore means either that the file was already there or that
    ''' creation failed. True comes only from a complete misterConfig run.
    ''' </summary>
    Public Function CriaMisterConfig() As Boolean

        Try

            ' This path differs from the one inside misterConfig only in letter case. Windows file
            ' names are case-insensitive, so both checks look at the same file.
            If File.Exists("C:\Ms\MisterChefNet\Misterchefnet.ini") = False Then
                CriaMisterConfig = misterConfig()
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Performs the creation and returns True only when every write up to the last separator
    ''' finished without an exception. Any exception is swallowed and leaves retorno False, but
    ''' whatever was already written stays on disk. Both entry points test File.Exists first, so a
    ''' later call will not rebuild a partly written file; it must be deleted by hand before
    ''' defaults can be regenerated.
    ''' </summary>
    Public Function misterConfig() As Boolean
        ' Starts False so that both the skipped case (file exists) and the failed case report
        ' False.
        Dim retorno As Boolean = False

        Try
            Dim Arquivo As String = "C:\Ms\Misterchefnet\Misterchefnet.ini"

            ' Checked again here so that calling misterConfig directly, without CriaMisterConfig,
            ' also leaves an existing file untouched.
            If File.Exists(Arquivo) = False Then

                cUtil = New ConfigFile
                ' Must exist before the Senha lines of the Rede, Rede Local and Rede MDB sections,
                ' which call into it.
                cSenhaConexao = New claSenhaConexao

                ' Creates the file before the first Gravar call. Writing an empty string with
                ' WriteLine leaves a file that holds a single line terminator.
                GravaArquivoTexto(Arquivo, "")

                ' Client identity starts as placeholders: NENHUM for every text field and store
                ' number 1, to be replaced later by real data.
                ConfigFile.Gravar("Dados do Cliente", "CNPJ", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Razao Social", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Nome Fantasia", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Endereço", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Cidade", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Estado", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Telefone", "NENHUM", Arquivo)
                ConfigFile.Gravar("Dados do Cliente", "Loja", "1", Arquivo)

                ' Separators go after a section rather than before it, so the appended blank lines
                ' follow what that section just put in the file.
                GravaSeparadorTxt(Arquivo)

                ' Server name is the trimmed machine name. If ConsultaNomePC returned Nothing,
                ' Trim throws here, the Catch ends the run with False, and only the client section
                ' and one separator remain in the file.
                ConfigFile.Gravar("Rede", "Servidor", ConsultaNomePC.Trim, Arquivo)
                ConfigFile.Gravar("Rede", "Banco", "MISTERCHEFNET", Arquivo)
                ConfigFile.Gravar("Rede", "Usuario", "sa", Arquivo)
                ' Password comes from claSenhaConexao using the Enum_SenhaDados member. The Rede
                ' Local and Rede MDB sections below use different members, so the three sections
                ' can carry different values.
                ConfigFile.Gravar("Rede", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados), Arquivo)
                ' Only this first database section gets the Sincronizar Relogio key, written as 0.
                ConfigFile.Gravar("Rede", "Sincronizar Relogio", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Same server, database name and user as Rede, but with no clock key and a
                ' password taken from the Enum_SenhaDadosLocal member.
                ConfigFile.Gravar("Rede Local", "Servidor", ConsultaNomePC.Trim, Arquivo)
                ConfigFile.Gravar("Rede Local", "Banco", "MISTERCHEFNET", Arquivo)
                ConfigFile.Gravar("Rede Local", "Usuario", "sa", Arquivo)
                ConfigFile.Gravar("Rede Local", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal), Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Third copy of the connection keys, again with the trimmed machine name, with its
                ' password taken from Enum_pwdIdMDB.
                ConfigFile.Gravar("Rede MDB", "Servidor", ConsultaNomePC.Trim, Arquivo)
                ConfigFile.Gravar("Rede MDB", "Banco", "MISTERCHEFNET", Arquivo)
                ConfigFile.Gravar("Rede MDB", "Usuario", "sa", Arquivo)
                ConfigFile.Gravar("Rede MDB", "Senha", cSenhaConexao.GetSenhaConexao(claSenhaConexao.EnuSenhaConexao.Enum_pwdIdMDB), Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Web service address defaults to a page on the local machine.
                ConfigFile.Gravar("Webservice", "URL", "http://localhost/WSMisterchefnet/Servico2.asmx", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' FTP keys are written with empty values so that the section and its three keys
                ' exist in the file from the start.
                ConfigFile.Gravar("FTP", "Site", "", Arquivo)
                ConfigFile.Gravar("FTP", "Usuario", "", Arquivo)
                ConfigFile.Gravar("FTP", "Senha", "", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Register defaults: terminal 1 and Tela Selecao 1; every other flag is 0 and the
                ' CPF ou CNPJ key is empty.
                ConfigFile.Gravar("Caixa", "Terminal", "1", Arquivo)
                ConfigFile.Gravar("Caixa", "Tela Selecao", "1", Arquivo)
                ConfigFile.Gravar("Caixa", "Tela Preferida", "0", Arquivo)
                ConfigFile.Gravar("Caixa", "Zerar Cupom", "0", Arquivo)
                ConfigFile.Gravar("Caixa", "Servico Destacado", "0", Arquivo)
                ConfigFile.Gravar("Caixa", "Impresso Comissoes Simples", "0", Arquivo)
                ConfigFile.Gravar("Caixa", "CPF ou CNPJ", "", Arquivo)
                ConfigFile.Gravar("Caixa", "Nao Agrupar Cancelados", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Both Cadastros flags start enabled with 1.
                ConfigFile.Gravar("Cadastros", "Produtos", "1", Arquivo)
                ConfigFile.Gravar("Cadastros", "Composicao", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Three Entregas values stored as text: two numeric settings, 3 and 8, and
                ' Reimprime Troco enabled.
                ConfigFile.Gravar("Entregas", "BinaInicio", "3", Arquivo)
                ConfigFile.Gravar("Entregas", "BinaTamTexto", "8", Arquivo)
                ConfigFile.Gravar("Entregas", "Reimprime Troco", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Fiscal printer defaults: serial port 1, log off, speed 38400 and Quebra
                ' Gerencial off.
                ConfigFile.Gravar("ECF", "Modelo", "DARUMA 345", Arquivo)
                ConfigFile.Gravar("ECF", "Serial", "1", Arquivo)
                ConfigFile.Gravar("ECF", "NoECF", "1", Arquivo)
                ConfigFile.Gravar("ECF", "NoSerie", "1", Arquivo)
                ConfigFile.Gravar("ECF", "Servico", "1", Arquivo)
                ConfigFile.Gravar("ECF", "Log", "0", Arquivo)
                ConfigFile.Gravar("ECF", "Velocidade", "38400", Arquivo)
                ConfigFile.Gravar("ECF", "Quebra Gerencial", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' The two TEF sections use the same five keys and the same req/resp names and
                ' terminal 001. They differ only in Vias (1 here, 2 in the next section) and in
                ' the folder path.
                ConfigFile.Gravar("TEF Padrao", "Vias", "1", Arquivo)
                ConfigFile.Gravar("TEF Padrao", "Caminho", "C:\TEF_DIAL\", Arquivo)
                ConfigFile.Gravar("TEF Padrao", "REQ", "req", Arquivo)
                ConfigFile.Gravar("TEF Padrao", "RESP", "resp", Arquivo)
                ConfigFile.Gravar("TEF Padrao", "Terminal", "001", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("TEF Hipercard", "Vias", "2", Arquivo)
                ConfigFile.Gravar("TEF Hipercard", "Caminho", "C:\HiperTEF\", Arquivo)
                ConfigFile.Gravar("TEF Hipercard", "REQ", "req", Arquivo)
                ConfigFile.Gravar("TEF Hipercard", "RESP", "resp", Arquivo)
                ConfigFile.Gravar("TEF Hipercard", "Terminal", "001", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Remote application entry: a fixed executable path under Program Files plus a
                ' single argument, main.
                ConfigFile.Gravar("Aplicativo Remoto", "Caminho", "C:\Arquivos de programas\LogMeIn\x86\raabout.exe", Arquivo)
                ConfigFile.Gravar("Aplicativo Remoto", "Argumentos", "main", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Fingerprint reader starts disabled, with a model name already filled in so that
                ' enabling it only needs Ativado changed.
                ConfigFile.Gravar("Leitor Digitais", "Ativado", "0", Arquivo)
                ConfigFile.Gravar("Leitor Digitais", "Modelo", "NitigenHamster", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Cash drawer starts absent (Existe 0), on serial 0.
                ConfigFile.Gravar("Gaveta", "Existe", "0", Arquivo)
                ConfigFile.Gravar("Gaveta", "Modelo", "DARUMA", Arquivo)
                ConfigFile.Gravar("Gaveta", "Serial", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Screen choices stored as numbers in text form: 1 for Cardapio and 3 for Cliente.
                ConfigFile.Gravar("Telas", "Cardapio", "1", Arquivo)
                ConfigFile.Gravar("Telas", "Cliente", "3", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("Inventario", "Fechamento Caixa", "0", Arquivo)
                ConfigFile.Gravar("Inventario", "Motivo", "CONTAGEM DIARIA NO FECHAMENTO DO CAIXA", Arquivo)
                ' Unlike the other values, this one is passed as the Integer 0 rather than a
                ' string.
                ConfigFile.Gravar("Inventario", "Data Anterior", 0, Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' All seven payment types start enabled with 1.
                ConfigFile.Gravar("Pagamentos", "Dinheiro", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "Cheque", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "Cartao", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "Ticket", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "ContraVale", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "Assinada", "1", Arquivo)
                ConfigFile.Gravar("Pagamentos", "Cortesia", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' This section and the next two each start disabled (Ativado 0), with their own
                ' folder under C:\Ms\MisterChefNet\Dados\Integracao.
                ConfigFile.Gravar("Microsiga", "Ativado", "0", Arquivo)
                ConfigFile.Gravar("Microsiga", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Microsiga", Arquivo)
                ConfigFile.Gravar("Microsiga", "Modelo", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("Chopp Control", "Ativado", "0", Arquivo)
                ConfigFile.Gravar("Chopp Control", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Chopp Control", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("Digitot", "Ativado", "0", Arquivo)
                ConfigFile.Gravar("Digitot", "Caminho", "C:\Ms\MisterChefNet\Dados\Integracao\Digitot", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Monitor gets Observação 0 and Local Impressao COZINHA here.
                ConfigFile.Gravar("Monitor", "Observação", "0", Arquivo)
                ConfigFile.Gravar("Monitor", "Local Impressao", "COZINHA", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Local Impressao in Monitor is written again, now NENHUM, after a separator.
                ' Whatever ConfigFile.Gravar keeps for a repeated section and key is what stays in
                ' the file.
                ConfigFile.Gravar("Monitor", "Local Impressao", "NENHUM", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Remotas 1 sits in its own section ahead of the printer blocks.
                ConfigFile.Gravar("Impressoras", "Remotas", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Start of the printer blocks. COZINHA, COPA, COPA 2 to COPA 10, BAR, BOQUETA,
                ' CAIXA, ENTREGAS and VALETES each get the same 20 keys with the same values. Only
                ' the section name and NomePontoProducao change, so a default shared by all of
                ' them must be changed in 16 places.
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Existe", "1", Arquivo)
                ' Printer machine is the untrimmed machine name, while the Rede sections store it
                ' trimmed. A Nothing result here is passed on to Gravar as is instead of throwing.
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Checar Porta", "1", Arquivo)
                ' Checar Porta 1 with Tentativas 3; the NFD block below uses 0 and 1 instead.
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Auxiliar", "0", Arquivo)
                ' The auxiliary machine is the literal text Servidor, not the machine name, even
                ' though the main Maquina key uses ConsultaNomePC.
                ConfigFile.Gravar("IMPRESSORA COZINHA", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Avanco", "8", Arquivo)
                ' NomePontoProducao repeats the section name without its IMPRESSORA prefix.
                ' Example: section IMPRESSORA COPA 3 gets COPA 3.
                ConfigFile.Gravar("IMPRESSORA COZINHA", "NomePontoProducao", "COZINHA", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COZINHA", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Same 20-key block as COZINHA, with COPA as the production point name.
                ConfigFile.Gravar("IMPRESSORA COPA", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "NomePontoProducao", "COPA", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' First of the numbered copies, COPA 2 through COPA 10. Each repeats the block and
                ' sets NomePontoProducao to its own number.
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "NomePontoProducao", "COPA 2", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 2", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 3", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "NomePontoProducao", "COPA 3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 3", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 4", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "NomePontoProducao", "COPA 4", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 4", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 5", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "NomePontoProducao", "COPA 5", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 5", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 6", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "NomePontoProducao", "COPA 6", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 6", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 7", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "NomePontoProducao", "COPA 7", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 7", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 8", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "NomePontoProducao", "COPA 8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 8", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 9", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "NomePontoProducao", "COPA 9", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 9", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA COPA 10", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "NomePontoProducao", "COPA 10", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA COPA 10", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' BAR, then BOQUETA, CAIXA, ENTREGAS and VALETES, close the set of sixteen
                ' identical 20-key printer blocks.
                ConfigFile.Gravar("IMPRESSORA BAR", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "NomePontoProducao", "BAR", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BAR", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "NomePontoProducao", "BOQUETA", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA BOQUETA", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA CAIXA", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "NomePontoProducao", "CAIXA", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CAIXA", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "NomePontoProducao", "ENTREGAS", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA ENTREGAS", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ConfigFile.Gravar("IMPRESSORA VALETES", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Cabecalho", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Avanco", "8", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "NomePontoProducao", "VALETES", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Expandido", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "NumeroVias", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "QuebraLinha", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Logotipo", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA VALETES", "Bip", "0", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' The NFD block is shorter, with 13 keys and none of Avanco, NomePontoProducao,
                ' Expandido, NumeroVias, QuebraLinha, Logotipo or Bip. It uses port LPT10 for both
                ' main and auxiliary ports, with port checking off and a single attempt.
                ConfigFile.Gravar("IMPRESSORA NFD", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Porta", "LPT10", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Modelo", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Checar Porta", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Tentativas", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "PortaAux", "LPT10", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "ModeloAux", "MECAF 402", Arquivo)
                ConfigFile.Gravar("IMPRESSORA NFD", "Cabecalho", "1", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Barcode printer block with 12 keys. It stops after ModeloAux and uses a
                ' different model name for both main and auxiliary entries.
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Existe", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Maquina", ConsultaNomePC, Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Porta", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Modelo", "ARGOX", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Checar Porta", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Tentativas", "3", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Destaque", "1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Corte", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "Auxiliar", "0", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "MaquinaAux", "Servidor", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "PortaAux", "LPT1", Arquivo)
                ConfigFile.Gravar("IMPRESSORA CODIGO BARRAS", "ModeloAux", "ARGOX", Arquivo)

                GravaSeparadorTxt(Arquivo)

                ' Stores yesterday at midnight. ToShortDateString drops the time, CDate turns it
                ' back into midnight of today using the same culture, and DateAdd subtracts one
                ' day, so a run on day N writes day N-1 at 00:00. The path literal differs from
                ' Arquivo only in case, so it names the same file.
                ConfigFile.Gravar("Atendimento Opcoes", "Data", DateAdd(DateInterval.Day, -1, CDate(Now.ToShortDateString)), "C:\Ms\MisterChefNet\Misterchefnet.ini")

                GravaSeparadorTxt(Arquivo)

                ' Reached only when every section and separator above completed without throwing,
                ' which is the only way the function returns True.
                retorno = True

            End If

        Catch ex As Exception

        End Try

        ' Returns False when the file already existed or when any write threw.
        Return retorno

    End Function

    ''' <summary>
    ''' Appends a line break by rewriting the whole file. The contents are read into memory, CR LF
    ''' is added, and the file is deleted and recreated with that text. The return value is the
    ''' Boolean from GravaArquivoTexto, boxed as Object because no return type is declared;
    ''' misterConfig ignores it. Any text ConfigFile.Gravar has put on disk before this call is
    ''' kept, because it is reread here.
    ''' </summary>
    Private Function GravaSeparadorTxt(ByVal Arquivo As String)
        Dim Texto As String

        ' If the read fails, Carrega_Arquivo_Valido shows a message box and returns an empty
        ' string. The rewrite below then replaces the file with just the line breaks and drops the
        ' earlier contents.
        Texto = Carrega_Arquivo_Valido(Arquivo)

        ' Example: contents T become T followed by CR LF; WriteLine in GravaArquivoTexto adds
        ' another terminator, leaving two more line breaks than T had.
        Texto = Texto & PulaLinhaImpressao

        GravaArquivoTexto(Arquivo, Texto)

        ' Writes the same Texto again, so the file ends with the same contents as after the
        ' previous line, and returns that write's success flag.
        Return GravaArquivoTexto(Arquivo, Texto)

    End Function


    ''' <summary>
    ''' Returns the whole file as one string, or an empty string after showing a critical message
    ''' box when opening or reading fails, for example when the file is missing or locked.
    ''' </summary>
    Private Function Carrega_Arquivo_Valido(ByVal Arquivo As String) As String
        Dim StreamReader As StreamReader
        Dim d3notas As String

        Try

            ' StreamReader detects a byte-order mark and otherwise reads as UTF-8.
            StreamReader = New StreamReader(Arquivo)

            d3notas = StreamReader.ReadToEnd()

        Catch ex As Exception
            d3notas = ""
            MsgBox(ex.Message & " Carrega_Arquivo_Valido", MsgBoxStyle.Critical, "MisterChefNet")
        Finally
            ' StreamReader stays Nothing when its constructor throws. This check keeps Finally
            ' from failing with a null reference in that case and still closes the file whenever
            ' it was opened.
            If StreamReader IsNot Nothing Then StreamReader.Close()
        End Try

        Return d3notas

    End Function
    ''' <summary>
    ''' Replaces the file's contents with strTexto followed by one line terminator. Returns True
    ''' once the text has been handed to the writer; on any exception it shows the message in a box
    ''' and returns False instead of throwing.
    ''' </summary>
    Private Function GravaArquivoTexto(ByVal Arquivo As String, ByVal strTexto As String) As Boolean

        Dim retorno As Boolean = False

        Dim Txt_DArquivo As StreamWriter

        Try

            Dim FileInf As FileInfo = New FileInfo(Arquivo)

            ' The existing file is removed before the writer opens it. If the StreamWriter
            ' constructor then fails, the old contents are already gone and the function returns
            ' False.
            If FileInf.Exists Then
                FileInf.Delete()
            End If

            ' This StreamWriter constructor creates the file and writes UTF-8 without a byte-order
            ' mark.
            Txt_DArquivo = New StreamWriter(Arquivo)
            ' WriteLine adds Environment.NewLine after the text, so writing an empty string still
            ' produces a file with one line terminator.
            Txt_DArquivo.WriteLine(strTexto)

            retorno = True

        Catch ERR As Exception
            MsgBox(ERR.Message)
        Finally
            ' Close flushes the buffered text to disk, so the file holds the text only after this
            ' Finally runs. It is skipped when the writer was never created.
            If Txt_DArquivo IsNot Nothing Then Txt_DArquivo.Close()
        End Try

        Return retorno

    End Function

    ''' <summary>
    ''' Returns the local computer's NetBIOS name from Environment.MachineName. If reading it
    ''' throws, a message box is shown and, because nothing is returned on that path, the function
    ''' yields Nothing. Trimmed callers then throw, while untrimmed callers pass Nothing on.
    ''' </summary>
    Private Function ConsultaNomePC() As String

        Try
            Return System.Environment.MachineName
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
