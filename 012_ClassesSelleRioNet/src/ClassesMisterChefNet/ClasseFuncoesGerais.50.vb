' Holds loyalty-card and registry helpers plus some connection, configuration and account-plan
' utilities for the shared general-functions class. FidelidadePrintPWD builds a receipt text and
' either stores it in TextoFidelidadeECF or writes it to a spool file, and FidelidadeInsert
' records a sale's loyalty entry. The registry helpers all derive key names from a licence and a
' PC number passed through UsarCPTO.CriptografaMisterChef, so Cria*, Leitura*, Checa* and Deleta*
' only agree when given the same Licenca and PC. The remaining methods run stored procedures,
' retry SQL connections, compare versions and append to a consumption log.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.DirectoryServices.ActiveDirectory
Imports System.Convert
Imports Util.Conversoes
Imports Util.FileIO
Imports Util.Numero
Imports System.Net.Mail
Imports DevExpress.Utils
Imports Util.ClasseSalvarLog
Imports ElroTor
Imports System.Xml.XPath
Imports System.Security.Cryptography
Imports System.Text
Imports System.Transactions
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.BancoDados
Imports Util

#End Region

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "FUNÇÕES FIDELIDADE"

    ''' <summary>
    ''' Filled only by FidelidadePrintPWD when the text goes to the ECF path instead of a spool
    ''' file; callers read it afterwards.
    ''' </summary>
    Public TextoFidelidadeECF As String

    ''' <summary>
    ''' Returns True only when execution reaches the end of the Try. Every early Exit Try, and any
    ''' caught exception, leaves the default False. With the program's own ini file, failures also
    ''' show a message box; with other ini files they fail silently.
    ''' </summary>
    Public Function FidelidadePrintPWD(ByVal Conn As String,
                                       ByVal PTProducao As String,
                                       ByVal ArquivoINI As String,
                                       ByVal Terminal As String,
                                       ByVal ModeloECF As String,
                                       ByVal Codigo As String,
                                       ByVal Password As String,
                                       ByVal dtAtivacao As String) As Boolean

        Dim Cabecalho As String
        Dim NomeArq As String
        Dim Continuar As Boolean
        Dim ErrorMensage As String
        Dim ComandoImp As String
        Dim TextoImp As String
        Dim ComCorte As String
        Dim NomePC As String
        Dim NomeMaquina As String
        Dim QtdArquivos As String
        Dim CaminhoArquivo As String
        Dim TempVendas As String
        Dim TempItens As String
        Dim PisTotal As Double
        Dim CofTotal As Double
        Dim CodigoBarra As String
        Dim PosicaoPipe As Integer
        Dim TamanhoTotal As Integer
        Dim TempCodBarra As String
        Dim ImprimirVjaCortesia As Boolean
        Dim CodigoImpressora As String

        Continuar = False

        Try
            TextoImp = VazioTxt

            ' An empty header means the ini printer section could not be read, so printing is
            ' abandoned below.
            Cabecalho = MontaCabecalhoArquivoImpressao(ArquivoINI, PTProducao, Terminal)

            Try
                ' Font loading failures are swallowed on purpose so printing continues with
                ' whatever font codes are already set.
                CarregaFonteImpressao(Conn, PTProducao, ArquivoINI, Terminal)
            Catch ex As Exception

            End Try


            If Cabecalho = "" Then
                If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                    FidelidadePrintPWD = False
                    Exit Try
                Else
                    MontaMsgBox("Erro ao ler arquivo " & ArquivoINI & " de impressão do ponto: " & PTProducao, 3, "Erro de impressora")
                    Exit Try
                End If
            End If


            TextoImp += Normal & "========================================" & vbNewLine
            TextoImp += Normal & "       ATIVACAO CARTAO FIDELIDADE       " & vbNewLine
            TextoImp += Normal & "========================================" & vbNewLine
            TextoImp += Expandido & "Codigo: " & Codigo & vbNewLine
            TextoImp += Expandido & "Senha : " & Password & vbNewLine
            ' Keeps the first 10 characters, the date part of a value such as "31/12/2024 10:00".
            TextoImp += Expandido & "Vence : " & Mid(dtAtivacao, 1, 10) & vbNewLine
            TextoImp += Normal & Space(1) & vbNewLine
            TextoImp += Normal & "     A ativacao do seu cartao deve      " & vbNewLine
            TextoImp += Normal & "   ser feita ate o dia indicado nesse   " & vbNewLine
            TextoImp += Normal & "  comprovante, caso contrario, o mesmo  " & vbNewLine
            TextoImp += Normal & "          perdera a validade.           " & vbNewLine
            TextoImp += Normal & Space(1) & vbNewLine
            TextoImp += Normal & Formata_Texto_Fixo(SiteFidelidade, 40, 2) & vbNewLine
            TextoImp += Normal & Space(1) & vbNewLine


            TextoImp += Normal & "====Bematech Misterchef===v." & Config.ConfigTextoVersao & "===" & vbNewLine

            ' In ECF mode with the program's own ini, no line-advance marker is added. Otherwise a
            ' line starting with 997 carries the ini "Avanco" count, which defaults to 8.
            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                TextoImp += VazioTxt
            Else
                'AVANCO QTD DE LINHAS
                TextoImp += "997" & Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Avanco", "8", ArquivoINI) & vbNewLine
            End If

            'CORTE DO PAPEL
            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                TextoImp += VazioTxt
            Else
                ' A cut is added only when the ini says "1". The cut code is looked up per printer
                ' model (default model taken from the ini) and appended after a 998 prefix.
                ComCorte = MontaCorteArquivoImpressao(ArquivoINI, PTProducao, Terminal)
                If ComCorte = "1" Then
                    If ProcuraCampos1("Corte Parcial", Conn, "ImpressoraCaracteres " & Formata_Texto_Dados(Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Modelo", "MECAF 402", ArquivoINI)), False) Then
                        ComandoImp = Me.Retorno1
                        TextoImp += "998" & ComandoImp & vbNewLine
                    Else
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            'IMPRESSORA GAVETEIRO SAIDA DE DADOS
                            FidelidadePrintPWD = False
                            Exit Try
                        Else
                            MontaMsgBox("Erro ao carregar o caracter de corte !", 3, Config.paf_nome)
                            Exit Try
                        End If
                    End If
                End If
            End If


            ' The trailing 999 closes the marker sequence for non-ECF output.
            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                TextoImp += VazioTxt
            Else
                'finaliza o processo corte de papel avanço da linha.
                TextoImp += "999"
            End If

            Dim NomePCTemp, Maquina, QtdArquivosStr As String
            NomePCTemp = Config.ConsultaNomePC
            Maquina = Config.LeDadoArquivoIni("IMPRESSORA " & PTProducao, "Maquina", Config.ConsultaNomePC, ArquivoINI)
            ' The spool file name is the PC name followed by the number returned for it, for
            ' example "CAIXA01" and "15" give CAIXA0115.txt.
            QtdArquivosStr = ControleImpressaoRetornaNumero(NomePCTemp)
            ' If the ini names this same machine, the file goes to the local spool folder.
            ' Otherwise it goes to the Spool share on the named machine.
            If Trim(UCase(Maquina)) = Config.ConsultaNomePC Then
                CaminhoArquivo = "C:\Ms\Spool\" & NomePCTemp & QtdArquivosStr & ".txt"
            Else
                CaminhoArquivo = "\\" & Maquina & "\Spool\" & NomePCTemp & QtdArquivosStr & ".txt"
            End If

            If VerificaImprimirECF(False) And InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") > 0 Then
                ' The ECF route only converts the text and keeps it in TextoFidelidadeECF. No file
                ' is written and the header is not used.
                TextoFidelidadeECF = ExpandidoECF(ModeloECF, TextoImp, Expandido, Normal, "C:\ms\misterchefnet\misterchefnet.ini", "")
            Else
                ' When ValidaImpressao(True) is False, nothing is written but the function still
                ' returns True.
                If ValidaImpressao(True) Then
                    If Util.FileIO.GravaArquivoTexto(CaminhoArquivo, Cabecalho & TextoImp) = False Then
                        If InStr(UCase(ArquivoINI), "MISTERCHEFNET.INI") = 0 Then
                            FidelidadePrintPWD = False
                            Exit Try
                        Else
                            MontaMsgBox("Erro ao tentar imprimir no computador: " & Maquina & Chr(13) & Me.MENSAGEM_ERRO, 3, Config.paf_nome)
                            Exit Try
                        End If
                    End If
                End If
            End If


            Continuar = True

            FidelidadePrintPWD = Continuar

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Opens the licence folder under HKLM\Software\Microsoft. When it is missing, OpenSubKey
    ''' returns Nothing, the enumeration throws, and the catch creates the folder. The loops only
    ''' touch the entries and return nothing.
    ''' </summary>
    Public Function ChecaPastaRegistroWindows(ByVal Licenca As String, ByVal PC As String)

        ' PC is normalised to width 3 before both names are built, so "7" and "007" lead to the
        ' same key.
        PC = Formata_Numero_Fixo(PC, 3, 0)

        Dim Key As Microsoft.Win32.RegistryKey
        Dim Pasta As String
        Dim PastaLic As String
        Dim SubKeys2 As Microsoft.Win32.RegistryKey
        Dim StrSubKey1 As String
        Dim StrSubKey2 As String

        Key = Microsoft.Win32.Registry.LocalMachine

        Pasta = Licenca & PC

        ' The folder name is built from Licenca then PC; the subfolder below reverses the order to
        ' PC then Licenca.
        Pasta = UsarCPTO.CriptografaMisterChef(Pasta, True)

        PastaLic = UsarCPTO.CriptografaMisterChef(PC & Licenca, True)

        Key = Key.OpenSubKey("Software\Microsoft\" & Pasta & "\" & PastaLic, True)
        Try
            For Each StrSubKey1 In Key.GetSubKeyNames()
                SubKeys2 = Key.OpenSubKey(StrSubKey1)
            Next
            For Each StrSubKey2 In Key.GetValueNames
            Next
        Catch ex As Exception
            CriaDiretorioRegistroWindows("Software", Pasta, PastaLic)
        End Try

    End Function

    ''' <summary>
    ''' Creates Microsoft\&lt;principal&gt;\&lt;sub&gt; under HKLM\&lt;ChavePrincipal&gt;.
    ''' CreateSubKey also creates any missing intermediate keys. Errors appear only as a message
    ''' box.
    ''' </summary>
    Public Function CriaDiretorioRegistroWindows(ByVal ChavePrincipal As String, ByVal Licenca As String, ByVal PC As String)

        Try

            Dim Key, Pasta As Microsoft.Win32.RegistryKey
            Dim PastaPrincipal As String
            Dim PastaSecundaria As String

            Key = Microsoft.Win32.Registry.LocalMachine
            Pasta = Key.OpenSubKey(ChavePrincipal, True)

            PastaPrincipal = PreparaPastaPrincipalRegistro(Licenca, PC)
            PastaSecundaria = PreparaSubPastaRegistro(Licenca, PC)

            Pasta = Pasta.CreateSubKey("Microsoft" & "\" & PastaPrincipal & "\" & PastaSecundaria)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Opens the licence folder for writing, then creates a subkey whose name comes from
    ''' PreparaChaveRegistro(SubChave). It stores a value under that same name, with the data
    ''' derived the same way from ValorInicial. LeituraRegistroWindows relies on this matching name
    ''' scheme.
    ''' </summary>
    Public Function CriaChaveRegistroWindows(ByVal ChavePrincipal As String,
                                             ByVal SubChave As String,
                                             ByVal ValorInicial As String,
                                             ByVal Licenca As String,
                                             ByVal PC As String)

        Try

            Dim Key, Pasta As Microsoft.Win32.RegistryKey
            Dim Valor As String
            Dim PastaPrincipal As String
            Dim PastaSecundaria As String

            Key = Microsoft.Win32.Registry.LocalMachine
            PastaPrincipal = PreparaPastaPrincipalRegistro(Licenca, PC)
            PastaSecundaria = PreparaSubPastaRegistro(Licenca, PC)

            ' If the folder does not exist, Key becomes Nothing and the next line throws into the
            ' message box, so CriaDiretorioRegistroWindows must run first.
            Key = Key.OpenSubKey(ChavePrincipal & "\Microsoft\" & PastaPrincipal & "\" & PastaSecundaria, True)

            Pasta = Key.CreateSubKey(PreparaChaveRegistro(SubChave, Licenca, PC))

            Pasta.SetValue(PreparaChaveRegistro(SubChave, Licenca, PC), PreparaChaveRegistro(ValorInicial, Licenca, PC))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns "" on any error, so callers building paths get an empty segment instead of an
    ''' exception.
    ''' </summary>
    Public Function PreparaPastaPrincipalRegistro(ByVal Licenca As String, ByVal PC As String) As String

        PC = Formata_Numero_Fixo(PC, 3, 0)

        PreparaPastaPrincipalRegistro = ""

        Try

            Dim Pasta As String

            Pasta = Licenca & PC

            PreparaPastaPrincipalRegistro = UsarCPTO.CriptografaMisterChef(Pasta, True)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Produces the same path that ChecaPastaRegistroWindows builds inline. PC is padded here and
    ''' padded again inside each helper, which gives the same result.
    ''' </summary>
    Public Function PreparaPastaCompletaRegistro(ByVal Licenca As String, ByVal PC As String) As String

        PC = Formata_Numero_Fixo(PC, 3, 0)


        PreparaPastaCompletaRegistro = ""

        Try

            Dim Caminho As String

            Caminho = "Software\Microsoft\" & PreparaPastaPrincipalRegistro(Licenca, PC) & "\" & PreparaSubPastaRegistro(Licenca, PC)

            PreparaPastaCompletaRegistro = Caminho
        Catch ex As Exception

        End Try
    End Function

    Public Function PreparaSubPastaRegistro(ByVal Licenca As String, ByVal PC As String) As String

        PC = Formata_Numero_Fixo(PC, 3, 0)


        PreparaSubPastaRegistro = ""

        Try

            Dim Pasta As String

            Pasta = PC & Licenca

            PreparaSubPastaRegistro = UsarCPTO.CriptografaMisterChef(Pasta, True)
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' The prepared name mixes Licenca, the 3-wide PC and the given key, so the same key text gives
    ''' different registry names per licence and terminal.
    ''' </summary>
    Public Function PreparaChaveRegistro(ByVal Chave As String, ByVal Licenca As String, ByVal PC As String) As String

        PreparaChaveRegistro = ""

        Try

            PC = Formata_Texto_Fixo(PC, 3, 0)

            PreparaChaveRegistro = UsarCPTO.CriptografaMisterChef(Licenca & PC & Chave, True)

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Pasta must be the full folder path, such as the result of PreparaPastaCompletaRegistro. The
    ''' key is opened as Pasta\&lt;prepared key&gt;, and the value with that same prepared name is
    ''' read. Any failure, including a missing key, returns "".
    ''' </summary>
    Public Function LeituraRegistroWindows(ByVal Pasta As String, ByVal Chave As String, ByVal Licenca As String, ByVal PC As String) As String
        LeituraRegistroWindows = ""

        Try
            Dim Key As Microsoft.Win32.RegistryKey
            Dim Valor As String
            Dim Retorno As String

            Chave = PreparaChaveRegistro(Chave, Licenca, PC)

            Key = Microsoft.Win32.Registry.LocalMachine
            Key = Key.OpenSubKey(Pasta & "\" & Chave, True)

            Valor = Key.GetValue(Chave)

            ' The False flag is the reading direction of the same routine used when the value was
            ' stored.
            Valor = UsarCPTO.CriptografaMisterChef(Valor, False)

            ' Drops the first 11 characters. For a 15-character result, characters 12 to 15 are
            ' returned.
            LeituraRegistroWindows = Mid(Valor, 12, Len(Valor) - 11)
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Deletes the whole principal folder tree, so every subfolder and key for that licence and PC
    ''' goes at once. It returns False on any exception, including when the folder does not exist.
    ''' </summary>
    Public Function DeletaPastaRegistroWindows(ByVal ChavePrincipal As String, ByVal Licenca As String, ByVal PC As String) As Boolean

        PC = Formata_Numero_Fixo(PC, 3, 0)

        DeletaPastaRegistroWindows = False

        Try

            Dim Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine

            Key.DeleteSubKeyTree(ChavePrincipal & "\Microsoft\" & PreparaPastaPrincipalRegistro(Licenca, PC))

            DeletaPastaRegistroWindows = True

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Looks up the customer stored on the closed account for the coupon and records the loyalty
    ''' entry through the Fidelidade_Insert procedure. A coupon without a customer, or with customer
    ''' 0, counts as success without inserting anything.
    ''' </summary>
    Public Function FidelidadeInsert(ByVal Conn As String,
                                         ByVal ConnR As String,
                                         ByVal dtOperacao As String,
                                         ByVal dtCaixa As String,
                                         ByVal Loja As String,
                                         ByVal Valor As String,
                                         ByVal Desconto As String,
                                         ByVal Cupom As String,
                                         ByVal Caixa As String,
                                         ByVal GravarEmMoviment As Boolean, guidVendaGravar As String) As Boolean

        FidelidadeInsert = False

        Dim Comando As String
        Dim Codigo As String
        Dim Cartao As String

        Try

            ' Failure of the lookup returns False. On success the found value is left in Retorno1,
            ' which the lines below read.
            If ProcuraCampoBD1("Código Cliente", ConnR, "SELECT [Código Cliente] FROM [Contas Fechadas] WHERE [Nº Cupom] = " & Formata_Numerico_Dados(Cupom), False, True) = False Then
                Exit Function
            End If

            Codigo = Retorno1

            If CDbl2(Codigo) = 0 Then
                FidelidadeInsert = True
                Exit Function
            End If

            ' An 8-character value is treated as a customer code and formatted, for example
            ' "12345678" becomes "12345.67-8". Any other length is sent as a card number with the
            ' code left empty.
            If Len(Retorno1) <> 8 Then
                Cartao = Retorno1
                Codigo = VazioTxt
            Else
                Cartao = VazioTxt
                Codigo = Mid(Retorno1, 1, 5) & "." & Mid(Retorno1, 6, 2) & "-" & Mid(Retorno1, 8, 1)
            End If

            ' The card goes through a null-aware formatter, so an empty card is sent as null when
            ' a code is used instead.
            Comando = "Execute Fidelidade_Insert " & Formata_DataHora_Dados_ST(dtOperacao) & "," & Formata_Data_Dados_ST(dtCaixa) & "," & Formata_Numerico_Dados(Loja) & "," & Formata_Numerico_Dados(Valor) & "," & Formata_Numerico_Dados(Desconto) & "," & Formata_Numerico_Nulo_Dados(Cartao) & "," & Formata_Numerico_Dados(Cupom) & "," & Formata_Numerico_Dados(Caixa) & "," & Formata_Booelano_Dados(GravarEmMoviment) & "," & Formata_Texto_Dados(Codigo) & "," & crtTextoNullo(guidVendaGravar)

            If InserirAtualizaRegistro(Conn, Comando, False) = True Then
                FidelidadeInsert = True
            Else
                FidelidadeInsert = False
                Exit Function
            End If

            FidelidadeInsert = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "DESENVOLVIMENTO"


    ''' <summary>
    ''' Returns True only if one of the connection attempts opens. Failures lead either to a warning
    ''' or to an attempt to attach the data files.
    ''' </summary>
    Public Function TesteConexao(ByVal StringConexao As String) As Boolean

        TesteConexao = False

        Try

            Dim ConexaoGeral As SqlClient.SqlConnection = Nothing

            ConexaoGeral = New SqlClient.SqlConnection(StringConexao)
            ConexaoGeral.Open()
            ConexaoGeral.Close()

            TesteConexao = True

        Catch ex As Exception

            ' When DBUtil.temBanco reports no database, only the warning is shown; no retry
            ' happens.
            If DBUtil.temBanco() = False Then
                MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else

                Try
                    Dim ConexaoGeral As SqlClient.SqlConnection = Nothing

                    ConexaoGeral = New SqlClient.SqlConnection(StringConexao)
                    ConexaoGeral.Open()
                    ConexaoGeral.Close()

                    ' A second open is tried before attaching, which covers a server that was not
                    ' ready on the first attempt.
                    TesteConexao = True
                Catch

                    ' Attach uses the fixed data and log file paths. A failed attach shows the
                    ' same warning, and the function still returns False because no open
                    ' succeeded.
                    If DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                        MsgBox("Não foi possível anexar o banco de dados, reinicie o Windows e tente novamente !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    End If

                End Try

            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs Configura_Ini_Insert with the date and four text arguments formatted by crtTextoTP.
    ''' Returns the outcome of InserirAtualizaRegistro; exceptions show a message box and return
    ''' False.
    ''' </summary>
    Public Function ConfiguracaoIniInsert(ByVal Conn As String,
                                         ByVal dtOperacao As String,
                                         ByVal Grupo As String,
                                         ByVal Chave As String,
                                         ByVal Valor As String,
                                         ByVal Arquivo As String) As Boolean

        ConfiguracaoIniInsert = False

        Dim Comando As String

        Try
            Comando = "Execute Configura_Ini_Insert " & crtdtHora(dtOperacao) & "," & crtTextoTP(Grupo, 3, False) & "," & crtTextoTP(Chave, 3, False) & "," & crtTextoTP(Valor, 3, False) & "," & crtTextoTP(Arquivo, 3, False)

            If InserirAtualizaRegistro(Conn, Comando, False) = True Then
                ConfiguracaoIniInsert = True
            Else
                ConfiguracaoIniInsert = False
                Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a Plano_Contas_Inserir_Registro call. Numero and Esperado may be sent as null, and
    ''' the Vinculado parameter is not part of the command. The result comes from
    ''' DBUtil.QueryExecuteBD with TemWEB passed through.
    ''' </summary>
    Public Function PlanoContaInsert(ByVal StringConexao As String,
                                     ByVal GUID As String,
                                     ByVal Nome As String,
                                     ByVal Operador As String,
                                     ByVal Numero As String,
                                     ByVal Esperado As String,
                                     ByVal Vinculado As Boolean,
                                     ByVal TemWEB As Boolean,
                                     ByVal GrupoDRE As String) As Boolean

        PlanoContaInsert = False

        Dim Comando As String

        Try

            ' Comando starts as Nothing; VB concatenation treats it as empty, so the first +=
            ' gives just the Execute text.
            Comando += "Execute Plano_Contas_Inserir_Registro " & crtTexto(GUID)
            Comando += "," & crtTexto(Nome)
            Comando += "," & crtTexto(Operador)
            Comando += "," & crtNumeroNullo(Numero)
            Comando += "," & crtNumeroNullo(Esperado)
            Comando += "," & crtTexto(GrupoDRE)

            If DBUtil.QueryExecuteBD(StringConexao, Comando, TemWEB, True, False) = True Then
                PlanoContaInsert = True
            Else
                PlanoContaInsert = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as PlanoContaInsert for the second level. The parent plan goes first and
    ''' Vinculado is included, and the Web flag is passed to InserirAtualizaRegistro.
    ''' </summary>
    Public Function PlanoConta2VinculadoInsert(ByVal Conn As String,
                                       ByVal Plano1 As String,
                                       ByVal GUID As String,
                                       ByVal Nome As String,
                                       ByVal Operador As String,
                                       ByVal Numero As String,
                                       ByVal Esperado As String,
                                       ByVal Vinculado As Boolean,
                                       ByVal Web As Boolean) As Boolean

        PlanoConta2VinculadoInsert = False

        Dim Comando As String

        Try
            Comando += "Execute Plano_Contas2_Inserir_Registro " & crtTexto(Plano1)
            Comando += "," & crtTexto(GUID)
            Comando += "," & crtTexto(Nome)
            Comando += "," & crtTexto(Operador)
            Comando += "," & crtNumeroNullo(Numero)
            Comando += "," & crtNumeroNullo(Esperado)
            Comando += "," & crtBooleano(Vinculado)

            If InserirAtualizaRegistro(Conn, Comando, Web) = True Then
                PlanoConta2VinculadoInsert = True
            Else
                PlanoConta2VinculadoInsert = False
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False when the running version is lower than Versao, and True when it is equal or
    ''' higher. The running version is ConfigVersao and ConfigRelease joined with a comma, then
    ''' converted by CDbl2. Errors show a message box and return False.
    ''' </summary>
    Public Function ComparaVersaoMC(ByVal Versao As String) As Boolean
        ComparaVersaoMC = False

        Try
            If CDbl2(Config.ConfigVersao & "," & Config.ConfigRelease) < CDbl2(Versao) Then
                ComparaVersaoMC = False
                Exit Function
            End If

            ComparaVersaoMC = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The Integer return values are converted to Boolean, so 1 means True (no movement row for
    ''' that card, or the query gave Nothing) and 0 means False (the card already has rows).
    ''' </summary>
    Public Function VerificaCartaoComConsumacao(ByVal cartao As String) As Boolean

        Dim consulta As String = String.Format("SELECT mesa FROM movimentação WHERE mesa = {0}", Util.Numero.banco(cartao, False))
        Dim dt As DataTable

        dt = GetDataTable(Config.ConexaoDados, consulta, True)
        If IsNothing(dt) OrElse dt.Rows.Count = 0 Then
            Return 1
        End If

        Return 0

    End Function

    ''' <summary>
    ''' Writes only when the ini switch is not "0" and gravarLog is True. Any error goes to the
    ''' error log, not the caller.
    ''' </summary>
    Public Sub GravarLogConsumacao(texto As String, gravarLog As Boolean, Optional ByVal inicioProcesso As Boolean = False)
        Try

            If Config.LeDadoArquivoIni("CartaoConsumo", "GravarLogFechamento", "0", "C:\ms\misterchefnet\misterchefnet.ini") = "0" Then
                Exit Sub
            End If

            If Not gravarLog Then
                Exit Sub
            End If

            Dim stacks As StackTrace = New StackTrace()
            ' frames(1) is the caller of this Sub, so the log names the method that requested the
            ' entry.
            Dim frames = stacks.GetFrames()
            Dim info As Process = Process.GetCurrentProcess
            ' Reports peak working set in kilobytes; for example, 104857600 bytes are logged as
            ' 102400 kb.
            Dim memory As String = CStr(info.PeakWorkingSet64 / 1024) & " kb"
            Dim linhas As String = New String("="c, 200)
            Dim arquivo As String = "C:\Ms\Misterchefnet\PDV\Logs\LogCartaoConsumacao.log"
            Dim limiteTamanhoArquivo As Decimal = 100 * 1024 * 1024 ' 100MB
            Dim f As New IO.FileInfo(arquivo)
            ' The log is deleted only when it has reached 100 MB and the call marks the start of a
            ' process, so a run in progress never loses its earlier entries.
            If (f.Exists AndAlso f.Length >= limiteTamanhoArquivo) AndAlso inicioProcesso Then
                f.Delete()
            End If

            Dim st As New System.Text.StringBuilder
            st.AppendLine()
            st.AppendLine(linhas)
            st.AppendFormat("{0} - Método: {1} - Memoria Usada no Momento: {2}", Date.Now, frames(1).GetMethod().Name, memory).AppendLine()
            st.AppendLine(texto)
            st.AppendLine(linhas)
            ' Each entry is a block framed by two lines of 200 "=" characters and appended.
            ' AppendAllText creates the file if it was deleted or never existed.
            System.IO.File.AppendAllText(arquivo, st.ToString)


        Catch ex As Exception
            cErro.GravaLogErro(ex, Nothing, "", False)
        End Try
    End Sub

#End Region

End Class
End Namespace
