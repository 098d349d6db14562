' Turns printer and label settings into text for print jobs, and records the database version and
' printed status through stored procedures. Settings come from INI files at fixed paths and from
' the configuration dataset, with a default value for every key that is read. ImpremeZebraProduto
' builds a label command string, MontaCabecalhoArquivoImpressao builds a fixed 15-line header of
' printer settings, and MontaBipArquivoImpressao returns either a beep flag or the printer model.
' MontaCabecalhoArquivoImpressao also overwrites the public test and production-point fields, so
' those fields hold the values from the last header that was built. Most errors show a message box
' or are logged, and the method then returns a partial or default value.
Imports System.Management
Imports System.DirectoryServices
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.Timers
Imports System.Windows.Forms
Imports System.Data
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Equin.ApplicationFramework
Imports Util
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.Registro
Imports System.Net.Mail
Imports System.Transactions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views
Imports System.Security.Cryptography

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

    ''' <summary>
    ''' ComputadorTeste, PortaTeste, ImpressoraTeste and AvancoTeste are set only by
    ''' MontaCabecalhoArquivoImpressao, and only when the INI path matches one of its branches.
    ''' Their defaults differ between branches: in the main INI branch a missing Maquina gives "",
    ''' but in the terminal and sector branches it gives the PC name.
    ''' </summary>
    Public ComputadorTeste As String
    Public PortaTeste As String
    Public ImpressoraTeste As String
    Public AvancoTeste As String
    'Declara 4 variávies para guardar os dados de configuração do ponto de produção
    Public ConfiguracaoPontoProducaoMaquina As String
    Public ConfiguracaoPontoProducaoCorte As String
    Public ConfiguracaoPontoProducaoAvanco As String
    ''' <summary>
    ''' Every header line ends with this separator, so changing it changes the format of every
    ''' header that MontaCabecalhoArquivoImpressao builds.
    ''' </summary>
    Public PulaLinhaImpressao As String = vbCrLf
    ''' <summary>
    ''' Shared starting value for Retorno in MontaCabecalhoArquivoImpressao, so the header is empty
    ''' when no branch matches.
    ''' </summary>
    Private Shared Nullo As String = ""
    ''' <summary>
    ''' Returns True only when the cash-printer report setting is on and the PAF requirements table
    ''' (table 0) has no row with DscItem = 'LII'. Any exception, such as a missing table, is
    ''' swallowed, and the function then returns the Boolean default False.
    ''' </summary>
    Public Function ImprimirRelatoriosNaImpressoraCaixa() As Boolean
        Dim VerificaINI As Integer
        Try
            'PAF
            If ClassesMisterChefNet.Configuracoes.Config.Config_Perifericos_Imprimir_Relatorios_Impressora_Caixa = False OrElse ClassesMisterChefNet.Configuracoes.Config.dsPafRequisitos.Tables(0).Select("DscItem = 'LII'").Length <> 0 Then
                ' The 0/1 flag is turned into the result only by the final `<> 0` test.
                VerificaINI = 0
            Else
                VerificaINI = 1
            End If
            Return VerificaINI <> 0
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Builds one label as a command string, one command per line, in the order: clear (N), speed,
    ''' density, label size, paper width, text fields, then P1 to print. Each text field is built as
    ''' "A" followed by margin, line position, rotation 0, font, multipliers 1,1, N, and the text
    ''' passed through C_strZebra.
    ''' </summary>
    Private Function ImpremeZebraProduto(ByVal tela As String, ByVal cliente As String, ByVal qtde As String, ByVal produto As String, ByVal obs As String, ByVal item As String, ByVal rodape As String) As String
        Dim comando As String = ""
        Dim FonteCliente As String
        Dim FonteProduto As String
        Dim FonteObs As String
        Dim margem As String
        Dim Densid As String
        Dim letras_linha As String
        Dim S1 As String
        Dim Q1 As String
        Dim Q2 As String
        Dim Ln1 As String
        Dim Ln2 As String
        Dim Ln3 As String
        Dim Ln4 As String
        Dim Ln5 As String
        Dim Ln6 As String
        Dim Ln7 As String
        Dim Ln8 As String
        Try
            Dim SecZebra As String
            SecZebra = "IMPRESSORA CODIGO BARRAS"

            ' Layout values come from the "IMPRESSORA CODIGO BARRAS" section of the fixed INI
            ' path. They stay strings and are concatenated straight into the commands, so a value
            ' such as Q1 "176,60" passes through with its comma intact.
            Densid = ReadConfig(SecZebra, "Densidade", "8", "C:\ms\misterchefnet\misterchefnet.ini")
            margem = ReadConfig(SecZebra, "Margem", "18", "C:\ms\misterchefnet\misterchefnet.ini")
            FonteCliente = ReadConfig(SecZebra, "Fonte Nome", "5", "C:\ms\misterchefnet\misterchefnet.ini")
            FonteProduto = ReadConfig(SecZebra, "Fonte Principal", "4", "C:\ms\misterchefnet\misterchefnet.ini")
            FonteObs = ReadConfig(SecZebra, "Fonte Menor", "2", "C:\ms\misterchefnet\misterchefnet.ini")
            letras_linha = ReadConfig(SecZebra, "Quebra Linha OBS", "40", "C:\ms\misterchefnet\misterchefnet.ini")
            S1 = ReadConfig(SecZebra, "S1", "3", "C:\ms\misterchefnet\misterchefnet.ini")
            Q1 = ReadConfig(SecZebra, "Q1", "176,60", "C:\ms\misterchefnet\misterchefnet.ini")
            Q2 = ReadConfig(SecZebra, "Q2", "550", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln1 = ReadConfig(SecZebra, "Ln1", "10", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln2 = ReadConfig(SecZebra, "Ln2", "70", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln3 = ReadConfig(SecZebra, "Ln3", "100", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln4 = ReadConfig(SecZebra, "Ln4", "110", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln5 = ReadConfig(SecZebra, "Ln5", "120", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln6 = ReadConfig(SecZebra, "Ln6", "130", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln7 = ReadConfig(SecZebra, "Ln7", "140", "C:\ms\misterchefnet\misterchefnet.ini")
            Ln8 = ReadConfig(SecZebra, "Ln8", "160", "C:\ms\misterchefnet\misterchefnet.ini")

            comando = comando + "N" & vbNewLine

            comando = comando + "S" + S1 & vbNewLine               'SPEED
            comando = comando + "D" + Densid & vbNewLine           'DENSIDADE
            comando = comando + "Q" + Q1 & vbNewLine   'ALT ETIQ E ESPAÇ ENTRE ETIQ
            comando = comando + "q" + Q2 & vbNewLine             'LARG PAPEL
            ' Only the first 31 characters of the client name are printed. For example, a
            ' 40-character name is cut at character 31.
            comando = comando + "A" + margem + "," + Ln1 + ",0," + FonteCliente + ",1,1,N," + C_strZebra(Mid(cliente, 1, 31)) & vbNewLine 'primeira linha cliente 
            ' A VB string compared with Nothing treats Nothing as "", so both Nothing and "" take
            ' the else branch and print the product alone. For example, qtde " 2 " and produto
            ' "X-Burger" print "2 - X-Burger".
            If qtde <> Nothing Then 'quando traz produto de adicional já traz a qtde ja entao não coloca qtde
                comando = comando + "A" + margem + "," + Ln2 + ",0," + FonteProduto + ",1,1,N," + C_strZebra((qtde.Trim() + " - " + produto)) & vbNewLine 'segunda linha produto e qtde
            Else
                comando = comando + "A" + margem + "," + Ln2 + ",0," + FonteProduto + ",1,1,N," + C_strZebra((produto)) & vbNewLine 'segunda linha produto e qtde
            End If

            ' The observation is cut into up to four slices of letras_linha characters. With the
            ' default 40 these are characters 1–40, 41–80, 81–120 and 121–160. Anything past 160
            ' is not printed, and a slice that starts beyond the text's end gives an empty field.
            If Trim(obs) <> "" Then
                comando = comando + "A" + margem + "," + Ln3 + ",0," + FonteObs + ",1,1,N," + C_strZebra(Mid(obs, 1, CInt(letras_linha))) & vbNewLine 'primeira linha obs
                ' letras_linha is a string, so `letras_linha + 1` relies on VB converting "40" to
                ' a number, which gives 41. A non-numeric INI value makes CInt throw, and control
                ' jumps to the Catch with only the lines built so far.
                comando = comando + "A" + margem + "," + Ln4 + ",0," + FonteObs + ",1,1,N," + C_strZebra(Mid(obs, CInt(letras_linha + 1), CInt(letras_linha))) & vbNewLine 'segunda linha obs
                comando = comando + "A" + margem + "," + Ln5 + ",0," + FonteObs + ",1,1,N," + C_strZebra(Mid(obs, (CInt(letras_linha) * 2) + 1, CInt(letras_linha))) & vbNewLine 'terceira linha obs
                comando = comando + "A" + margem + "," + Ln6 + ",0," + FonteObs + ",1,1,N," + C_strZebra(Mid(obs, (CInt(letras_linha) * 3) + 1, CInt(letras_linha))) & vbNewLine 'quarta linha obs
            End If
            ' The item and footer lines are always emitted, at Ln7 and Ln8, even when the
            ' observation block is skipped.
            comando = comando + "A" + margem + "," + Ln7 + ",0," + FonteObs + ",1,1,N," + C_strZebra("ITEM: " & item) & vbNewLine 'ITEM
            comando = comando + "A" + margem + "," + Ln8 + ",0," + FonteObs + ",1,1,N," + C_strZebra(rodape) & vbNewLine 'rodape
            ' P1 requests a single printed copy of the label just described.
            comando = comando + "P1" & vbNewLine
            'e se voltar dor impressora de caixa
            If Util.Conversoes.Converters.CBool2(ReadConfig("Etiquetas", "Ultima Linha", 0, "C:\ms\misterchefnet\misterchefnet.ini")) = True Then
                comando += "^@" & vbNewLine
            End If
        Catch ex As Exception
            ' After the message box the method still returns comando as built up to the failing
            ' step, which may lack the P1 print command.
            MsgBox(ex.Message)
        End Try
        Return comando
    End Function
    ''' <summary>
    ''' Runs the ConfiguracoesGeral_Versao_Update procedure on the local connection, with the
    ''' version text formatted by Formata_Texto_Dados. It returns False when QueryExecuteBD reports
    ''' failure. An exception is logged through cErro, and the function then returns the Boolean
    ''' default False.
    ''' </summary>
    Public Function AtualizaVersaoBD(ByVal strVersao As String) As Boolean
        Try
            If DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, "Execute ConfiguracoesGeral_Versao_Update " & Util.Conversoes.Converters.Formata_Texto_Dados(strVersao), False, True, False) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function
    ''' <summary>
    ''' Runs ImpressoUpdate with the table and production point on Config.ConexaoDados, not on the
    ''' local connection that AtualizaVersaoBD uses. An exception shows a critical message titled
    ''' with Config.paf_nome and yields the default False.
    ''' </summary>
    Public Function AtualizaImpresso(ByVal Mesa As String, ByVal PontoProducao As String) As Boolean
        Try
            If InserirAtualizaRegistro(Config.ConexaoDados, "Execute ImpressoUpdate " & Util.Conversoes.Converters.Formata_Texto_Dados(Mesa) & "," & Util.Conversoes.Converters.Formata_Texto_Dados(PontoProducao), False) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message & " AtualizaImpresso", MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Function
    ''' <summary>
    ''' Strips every comma and period, so "1.234,56" becomes "123456". It is Shared, so no instance
    ''' is needed. If an exception occurs, it calls KeyBloqueado(False), shows the message and
    ''' returns "".
    ''' </summary>
    Public Shared Function RetiraPontoVirgula(ByVal Texto As String) As String
        Try
            RetiraPontoVirgula = Texto
            RetiraPontoVirgula = Replace(RetiraPontoVirgula, ",", "")
            RetiraPontoVirgula = Replace(RetiraPontoVirgula, ".", "")
        Catch ex As Exception
            KeyBloqueado(False)
            MsgBox(ex.Message)
            RetiraPontoVirgula = ""
        End Try
    End Function
    ''' <summary>
    ''' Builds a 15-line header, each line ending with PulaLinhaImpressao: PC name, Maquina, Porta,
    ''' Modelo, Checar Porta, "1", "Tela", three auxiliary lines, "0", Tentativas, Bip, IP and
    ''' IPAux. All three branches emit the same lines in the same order, so a change to one branch
    ''' needs the same change in the others. Only the INI section name differs between them.
    ''' </summary>
    Public Function MontaCabecalhoArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoProducao As String, ByVal Terminal As String) As String
        Dim Retorno As String = Nullo
        Try
            ' The path match ignores case. The main and Dravedex INI paths share a branch and read
            ' section "IMPRESSORA <PontoProducao>".
            Select Case UCase(ArquivoINI)
                Case UCase("C:\Ms\Misterchefnet\Misterchefnet.ini"), UCase("C:\Ms\Dravedex\Dravedex.ini")
                    Retorno = Retorno & Config.ConsultaNomePC & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Porta", "LPT1", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Checar Porta", "1", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & "1" & PulaLinhaImpressao
                    Retorno = Retorno & "Tela" & PulaLinhaImpressao

                    'Configuração de Impressora Auxiliar
                    If Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Auxiliar", "0", ArquivoINI) = "1" Then
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "MaquinaAux", Config.ConsultaNomePC(), ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "PortaAux", "LPT1", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "ModeloAux", "", ArquivoINI) & PulaLinhaImpressao
                    Else
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                    End If

                    Retorno = Retorno & "0" & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Tentativas", "3", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Bip", "0", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "IP", "0", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "IPAux", "0", ArquivoINI) & PulaLinhaImpressao
                    'Carrega as variáveis de configuração utilizadas no botão Testar da tela de impressoras
                    ComputadorTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", "", ArquivoINI)
                    PortaTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Porta", "", ArquivoINI)
                    ImpressoraTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "", ArquivoINI)
                    AvancoTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "", ArquivoINI)
                    ConfiguracaoPontoProducaoMaquina = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)
                    ConfiguracaoPontoProducaoCorte = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
                    ConfiguracaoPontoProducaoAvanco = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI)
                ' The terminal file uses a per-terminal section. For example, PontoProducao "2"
                ' and Terminal "5" read section "IMPRESSORA 2 TERMINAL 5".
                Case UCase("C:\Ms\Misterchefnet\Terminais.ini")
                    ' Entra quando a tela fecha a impressão, vai pegar no arquivo terminais
                    Retorno = Retorno & Config.ConsultaNomePC & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Maquina", Config.ConsultaNomePC, ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Porta", "LPT1", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Modelo", "MECAF 402", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Checar Porta", "1", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & "1" & PulaLinhaImpressao
                    Retorno = Retorno & "Tela" & PulaLinhaImpressao

                    'Configuração de Impressora Auxiliar
                    If Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Auxiliar", "0", ArquivoINI) = "1" Then
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "MaquinaAux", Config.ConsultaNomePC(), ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "PortaAux", "LPT1", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "ModeloAux", "", ArquivoINI) & PulaLinhaImpressao
                    Else
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                        Retorno = Retorno & "-" & PulaLinhaImpressao
                    End If
                    Retorno = Retorno & "0" & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Tentativas", "3", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Bip", "0", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "IP", "0", ArquivoINI) & PulaLinhaImpressao
                    Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "IPAux", "0", ArquivoINI) & PulaLinhaImpressao
                    'Carrega as variáveis de configuração utilizadas no botão Testar da tela de impressoras
                    ComputadorTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Maquina", Config.ConsultaNomePC(), ArquivoINI) 'Host
                    PortaTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Porta", "", ArquivoINI)
                    ImpressoraTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Modelo", "", ArquivoINI)
                    AvancoTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Avanco", "", ArquivoINI)
                    ConfiguracaoPontoProducaoMaquina = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Maquina", Config.ConsultaNomePC, ArquivoINI)
                    ConfiguracaoPontoProducaoCorte = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Corte", "0", ArquivoINI)
                    ConfiguracaoPontoProducaoAvanco = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao & " TERMINAL " & Terminal, "Avanco", "8", ArquivoINI)
                Case Else
                    ' InStr matches the sector prefix anywhere in the path, so any file such as
                    ' "...\Setores\Setor3.ini" takes this branch. A path that matches no branch
                    ' returns "" and leaves every public field unchanged.
                    If InStr(UCase(ArquivoINI), UCase("C:\Ms\Comandas\Setores\Setor")) > 0 Then
                        Retorno = Retorno & Config.ConsultaNomePC & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Porta", "LPT1", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "MECAF 402", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Checar Porta", "1", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & "1" & PulaLinhaImpressao
                        Retorno = Retorno & "Tela" & PulaLinhaImpressao

                        'Configuração de Impressora Auxiliar
                        If Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Auxiliar", "0", ArquivoINI) = "1" Then
                            Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "MaquinaAux", Config.ConsultaNomePC(), ArquivoINI) & PulaLinhaImpressao
                            Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "PortaAux", "LPT1", ArquivoINI) & PulaLinhaImpressao
                            Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "ModeloAux", "", ArquivoINI) & PulaLinhaImpressao
                        Else
                            Retorno = Retorno & "-" & PulaLinhaImpressao
                            Retorno = Retorno & "-" & PulaLinhaImpressao
                            Retorno = Retorno & "-" & PulaLinhaImpressao
                        End If

                        Retorno = Retorno & "0" & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Tentativas", "3", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Bip", "0", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "IP", "0", ArquivoINI) & PulaLinhaImpressao
                        Retorno = Retorno & Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "IPAux", "0", ArquivoINI) & PulaLinhaImpressao
                        'Carrega as variáveis de configuração utilizadas no botão Testar da tela de impressoras
                        ComputadorTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC(), ArquivoINI)
                        PortaTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Porta", "", ArquivoINI)
                        ImpressoraTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Modelo", "", ArquivoINI)
                        AvancoTeste = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "", ArquivoINI)
                        ConfiguracaoPontoProducaoMaquina = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)
                        ConfiguracaoPontoProducaoCorte = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Corte", "0", ArquivoINI)
                        ConfiguracaoPontoProducaoAvanco = Config.LeDadoArquivoIni("IMPRESSORA " & PontoProducao, "Avanco", "8", ArquivoINI)
                    End If
            End Select
        Catch ex As Exception
            ' After the message, Retorno is returned with however many lines were built, and the
            ' public fields may be only partly updated.
            MsgBox(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Works in two steps. First it reads the Bip key for the section chosen by the path. If that
    ''' value is exactly "1", the result is replaced by the printer Modelo (default "0"); otherwise
    ''' the Bip value itself is returned. For example, Bip=1 with Modelo "MECAF 402" returns "MECAF
    ''' 402", and a missing Bip returns "0".
    ''' </summary>
    Public Function MontaBipArquivoImpressao(ByVal ArquivoINI As String, ByVal PontoImpressao As String, ByVal Terminal As String) As String
        Dim Retorno As String = ""
        Try
            ' Literal upper-case paths are compared against the upper-cased argument. Only the
            ' main INI, Terminais.ini and sector paths are matched here; any other path, the
            ' Dravedex INI included, returns "".
            Select Case UCase(ArquivoINI)
                Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                    Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Bip", "0", ArquivoINI)
                Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                    Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Bip", "0", ArquivoINI)
                Case Else
                    If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                        Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Bip", "0", ArquivoINI)
                    End If
            End Select
            ' The second Select repeats the same path test, so the Modelo is read from the same
            ' section the Bip came from.
            If Retorno = "1" Then
                Select Case UCase(ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\MISTERCHEFNET.INI"
                        Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Modelo", "0", ArquivoINI)
                    Case "C:\MS\MISTERCHEFNET\TERMINAIS.INI"
                        Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao & " TERMINAL " & Terminal, "Modelo", "0", ArquivoINI)
                    Case Else
                        If InStr(UCase(ArquivoINI), UCase("c:\Ms\Comandas\Setores\Setor")) > 0 Then
                            Retorno = Config.LeDadoArquivoIni("IMPRESSORA " & PontoImpressao, "Modelo", "0", ArquivoINI)
                        End If
                End Select
            End If
        Catch ex As Exception
            ' Errors go to MontaMsgErro and MontaInsertErro instead of a plain message box, and
            ' Retorno is returned with whatever value it held at that point.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
End Class
End Namespace
