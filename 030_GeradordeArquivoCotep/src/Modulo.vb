' Module-level helpers shared by the file-generation screens: zip creation and extraction through
' a caller-supplied, late-bound zip component, tolerant number parsing and price formatting,
' decoding of a fixed-width license string into shared fields, operator login and permission
' checks against the database, and small UI helpers. State is shared through module fields: ComCLS
' carries lookup results in Retorno1/Retorno2 between its calls, AtribuiLicenca fills the
' Licenca_* fields and several Config values, and ArmazenaTentativa counts failed logins across
' calls. Nearly every method catches its own exceptions, logs them through
' ComCLS.cErro.GravaLogErro and returns False or a default value instead of throwing.
' ChecaInicioPrograma needs configuration loaded first and calls ComCLS.ConfiguracaoMrCHEF itself
' before any lookup.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports TorneVan
Imports Util.Conversoes.Converters


Module Modulo


    ''' <summary>
    ''' Shared helper instance: every method here logs errors through its cErro member and shows
    ''' messages through MontaMsgBox, and ChecaInicioPrograma reads the results of its lookups back
    ''' from Retorno1 and Retorno2.
    ''' </summary>
    Public ComCLS As New ClasseFuncoesGerais
    Public ComCLSInternet As New ClassesInternet
    Public OpenECF As New ClassesFiscais

    ''' <summary>
    ''' Public password value for callers; the zip helpers in this module take their password as a
    ''' parameter and do not read this field.
    ''' </summary>
    Public ConfigSenhaZip As String = "<SENHA_ZIP>"
    ''' <summary>
    ''' Built once, when the module is first touched, from the Config values current at that moment,
    ''' so later changes to Config are not reflected. Pooling is disabled, so each connection opened
    ''' with these strings is a new physical connection.
    ''' </summary>
    Public ConexaoSemTimeOut As String = "data source=" & Config.ServidorDados & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDados & "; pwd=" & Config.SenhaDados & ";Pooling = false;"
    Public ConexaoSemTimeOutLocal As String = "data source=" & Config.ServidorDadosLocal & ";DataBase=" & Config.BancoDados & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"


    ''' <summary>
    ''' Failed-login counter kept across calls to ChecaInicioPrograma; this module only increments
    ''' it, so the program ends when the count reaches exactly 3 during a startup login.
    ''' </summary>
    Private ArmazenaTentativa As Integer = 0
    Public VazioTxt As String = ""


    ''' <summary>
    ''' Extracts one named entry from a zip file into a folder through a late-bound component
    ''' exposing Password, OpenZip, PreservePaths, BasePath, ExtractFile and Close. Paths are joined
    ''' by plain concatenation, so CaminhoZIP and Caminho must end with a separator. Returns True
    ''' only after the entry was extracted and the archive closed.
    ''' </summary>
    Public Function ZipExtrairArquivo(ByVal Controle As Object, ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal Senha As String) As Boolean

        ZipExtrairArquivo = False
        Dim Aberto As Boolean = False

        Try

            If System.IO.File.Exists(CaminhoZIP & NomeArquivoZip) = False Then
                ComCLS.MontaMsgBox("Arquivo " & CaminhoZIP & NomeArquivoZip & " nao foi encontrado !", 2, Config.paf_nome)
                Exit Function
            End If

            VerificaDiretorio(Caminho)

            ' Any existing copy of the target is deleted first, so the extraction does not collide
            ' with an earlier file.
            If System.IO.File.Exists(Caminho & NomeArquivo) = True Then System.IO.File.Delete(Caminho & NomeArquivo)

            ' The password is assigned before OpenZip so the component can use it when reading the
            ' archive.
            Controle.Password = Senha
            Controle.OpenZip(CaminhoZIP & NomeArquivoZip)
            ' Aberto records that the archive is open, so the error handler closes it only when
            ' needed.
            Aberto = True
            ' With paths not preserved, the entry is written straight into BasePath instead of
            ' recreating its folder structure.
            Controle.PreservePaths = False
            Controle.BasePath = Caminho
            Controle.ExtractFile(NomeArquivo)
            Controle.Close()
            Aberto = False

            ZipExtrairArquivo = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            ' Releases the archive after a failure; the inner Try swallows any error from Close so
            ' that only the original exception is logged.
            If Aberto Then
                Try
                    Controle.Close()
                Catch
                End Try
            End If
        End Try

    End Function


    ''' <summary>
    ''' Creates the folder when missing; CreateDirectory also creates any missing parent folders.
    ''' Errors are logged, not thrown, so the caller carries on and a later file operation fails
    ''' instead.
    ''' </summary>
    Public Sub VerificaDiretorio(ByVal Caminho As String)
        Try

            If System.IO.Directory.Exists(Caminho) = False Then
                System.IO.Directory.CreateDirectory(Caminho)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Caminho: " & Caminho, True)
        End Try
    End Sub

    ''' <summary>
    ''' Formats a numeric string with 11 decimals and then cuts the last 9 characters, which
    ''' truncates to two decimals instead of rounding. Example in a comma-decimal culture: "2,999"
    ''' becomes "2,99900000000", and cutting 9 characters leaves "2,99" where rounding would give
    ''' "3,00". Separators follow the current culture. On a conversion error the result is Nothing.
    ''' </summary>
    Public Function FormataPreco(ByVal Preco As String) As String
        Try
            ' In VB, comparing with vbNullString is also true for an empty string, so both Nothing
            ' and "" return "0,00" here.
            If Preco = vbNullString Then
                FormataPreco = "0,00"
                Exit Function
            End If
            If Not Preco = "" Then
                FormataPreco = FormatNumber(Preco, 11)
                FormataPreco = Mid(FormataPreco, 1, FormataPreco.Length - 9)
            Else
                FormataPreco = "0,00"
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, Preco, True)
        End Try
    End Function

    ''' <summary>
    ''' Tolerant Double conversion: Nothing, empty or whitespace-only text gives 0. Other text goes
    ''' through CDbl using the current culture, so "1,5" is 1.5 under a comma-decimal culture.
    ''' Unparsable text is logged and the function returns the Double default, 0.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        Try
            If Texto = vbNullString Then
                CDbl2 = 0
                Exit Function
            End If
            If Texto.Trim = "" Then
                CDbl2 = 0
            Else
                CDbl2 = CDbl(Texto)
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, Texto, True)
        End Try
    End Function

    ''' <summary>
    ''' Decodes a fixed-width license string; Mid positions are 1-based, and each field is read at a
    ''' fixed offset and width and trimmed. Checks run in order: disk serial, renewal date,
    ''' execution count, then liberated version. A failed check shows a message and returns False
    ''' before later fields are set, although earlier fields (renewal date, lock flag, license code,
    ''' cashier and terminal numbers) are already written. Conversion errors from CBool, CDate or
    ''' CInt are logged and also leave the fields partly assigned.
    ''' </summary>
    Public Function AtribuiLicenca(ByVal ChaveGeral As String, ByVal Formulario As Object) As Boolean

        AtribuiLicenca = False

        Try

            Dim CLS As New SegurancaMisterChef.ClasseCriptografia

            ' The disk serial must match, ignoring case, the 100-character field at position 1131
            ' after trimming.
            Dim NumeroSerieHD As String = CLS.RetornaSerialHD

            If UCase(NumeroSerieHD) <> Trim(UCase(Mid(ChaveGeral, 1131, 100))) Then
                ComCLS.MontaMsgBox("A chave de segurança 1 encontrada no seu computador não confere com a da sua licença, entre em contato com seu revendedor !", 3, "Segurança Pririro Misterchef")
                Exit Function
            End If

            ' CBool accepts "True"/"False" or numeric text; anything else throws, and the
            ' exception is caught below.
            Licenca_Data_Renovacao = Trim(UCase(Mid(ChaveGeral, 1331, 10)))
            Licenca_Trava = CBool(Trim(UCase(Mid(ChaveGeral, 1371, 10))))

            Config.ConfigLicenca = Mid(ChaveGeral, 1, 10).Trim
            ' Cashier and terminal numbers both come from the two characters at position 11; for
            ' example "05" gives cashier 5 and terminal 36.
            Config.CaixaNumero = (CDbl(Mid(ChaveGeral, 11, 2).Trim))
            Config.TerminalNumero = (CDbl(Mid(ChaveGeral, 11, 2).Trim) + 31)


            If DateDiff(DateInterval.Day, CDate(Now.ToShortDateString), CDate(Trim(UCase(Mid(ChaveGeral, 1331, 10))))) <= 7 Then
            End If

            ' ToShortDateString strips the time, so only whole days are compared; the renewal day
            ' itself still passes because only a later date is rejected.
            If DateValue(Now.ToShortDateString) > CDate(Trim(UCase(Mid(ChaveGeral, 1331, 10)))) Then
                ComCLS.MontaMsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente no site !", 3, "Segurança Pririro Misterchef")
                Exit Function
            End If

            ' The execution counter at 1351 must be lower than the maximum at 1361. For example,
            ' 10 against 10 is rejected, and two blank fields give 0 >= 0, which is also rejected.
            If CDbl2(Mid(ChaveGeral, 1351, 10).Trim) >= CDbl2(Mid(ChaveGeral, 1361, 10).Trim) Then
                ComCLS.MontaMsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente no site !", 3, "Segurança Pririro Misterchef")
                Exit Function
            End If

            ' Company identity fields are 100 characters each starting at 31; the CNPJ and IE
            ' fields are 50 characters each.
            Config.ConfigProprietarioLicenca = UCase(Mid(ChaveGeral, 31, 100)).Trim
            Config.ConfigNomeFantasia = UCase(Mid(ChaveGeral, 131, 100)).Trim
            Config.ConfigEndereco = UCase(Mid(ChaveGeral, 231, 100)).Trim
            Config.ConfigCidade = UCase(Mid(ChaveGeral, 531, 100)).Trim
            Config.ConfigEstado = UCase(Mid(ChaveGeral, 631, 100)).Trim
            Config.ConfigCEP = UCase(Mid(ChaveGeral, 731, 100)).Trim
            Config.ConfigTelefone = UCase(Mid(ChaveGeral, 831, 100)).Trim
            Config.ConfigFax = UCase(Mid(ChaveGeral, 931, 100)).Trim
            Config.ConfigCNPJ = UCase(Mid(ChaveGeral, 1031, 50)).Trim
            Config.ConfigIE = UCase(Mid(ChaveGeral, 1081, 50)).Trim


            ' A value above 1 enables the feature and is stored as the quantity; otherwise CBool
            ' decides, so "1" gives True with quantity 1 and "0" gives False with quantity 0. A
            ' blank field leaves both fields unchanged.
            If Mid(ChaveGeral, 1401, 10).Trim <> "" Then

                If Val(Mid(ChaveGeral, 1401, 10).Trim) > 1 Then
                    Licenca_Office = True
                    Licenca_Office_Quantidade = Val(Mid(ChaveGeral, 1401, 10).Trim)
                Else
                    Licenca_Office = CBool(Mid(ChaveGeral, 1401, 10).Trim)
                    Licenca_Office_Quantidade = Val(Mid(ChaveGeral, 1401, 10).Trim)
                End If

            End If

            ' One-character flags at 1411–1415 and 1511–1515: "1" or "True" enables, "0" disables,
            ' and a blank leaves the previous value.
            If Mid(ChaveGeral, 1411, 1).Trim <> "" Then Licenca_BalcaoNFD = CBool(Mid(ChaveGeral, 1411, 1).Trim)
            If Mid(ChaveGeral, 1412, 1).Trim <> "" Then Licenca_MesaNFD = CBool(Mid(ChaveGeral, 1412, 1).Trim)
            If Mid(ChaveGeral, 1413, 1).Trim <> "" Then Licenca_CartaoNFD = CBool(Mid(ChaveGeral, 1413, 1).Trim)
            If Mid(ChaveGeral, 1414, 1).Trim <> "" Then Licenca_EntregaNFD = CBool(Mid(ChaveGeral, 1414, 1).Trim)
            If Mid(ChaveGeral, 1415, 1).Trim <> "" Then Licenca_TouchNFD = CBool(Mid(ChaveGeral, 1415, 1).Trim)

            If Mid(ChaveGeral, 1511, 1).Trim <> "" Then Licenca_BalcaoECF = CBool(Mid(ChaveGeral, 1511, 1).Trim)
            If Mid(ChaveGeral, 1512, 1).Trim <> "" Then Licenca_MesaECF = CBool(Mid(ChaveGeral, 1512, 1).Trim)
            If Mid(ChaveGeral, 1513, 1).Trim <> "" Then Licenca_CartaoECF = CBool(Mid(ChaveGeral, 1513, 1).Trim)
            If Mid(ChaveGeral, 1514, 1).Trim <> "" Then Licenca_EntregaECF = CBool(Mid(ChaveGeral, 1514, 1).Trim)
            If Mid(ChaveGeral, 1515, 1).Trim <> "" Then Licenca_TouchECF = CBool(Mid(ChaveGeral, 1515, 1).Trim)

            ' Counts at 1611, 1621 and 1631 default to 0 when blank; CInt throws on non-numeric
            ' text.
            If Mid(ChaveGeral, 1611, 10).Trim <> "" Then
                Licenca_MT = CInt(Mid(ChaveGeral, 1611, 10).Trim)
            Else
                Licenca_MT = 0
            End If

            If Mid(ChaveGeral, 1621, 10).Trim <> "" Then
                Licenca_RF = CInt(Mid(ChaveGeral, 1621, 10).Trim)
            Else
                Licenca_RF = 0
            End If


            If Mid(ChaveGeral, 1631, 10).Trim <> "" Then
                Licenca_Pocket = CInt(Mid(ChaveGeral, 1631, 10).Trim)
            Else
                Licenca_Pocket = 0
            End If


            If Mid(ChaveGeral, 1641, 10).Trim <> "" Then Licenca_TEF = CBool(Mid(ChaveGeral, 1641, 10).Trim)


            ' The count is converted implicitly from text, and the feature is enabled only when
            ' the count is above 0; a blank field turns the feature off but keeps the old count.
            If Mid(ChaveGeral, 1651, 10).Trim <> "" Then
                Licenca_Multilojas_Lojas = Mid(ChaveGeral, 1651, 10).Trim
                If Licenca_Multilojas_Lojas > 0 Then Licenca_Multilojas = True Else Licenca_Multilojas = False
            Else
                Licenca_Multilojas = False
            End If

            If Mid(ChaveGeral, 1661, 10).Trim <> "" Then
                Licenca_Monitoramento = CInt(Mid(ChaveGeral, 1661, 10).Trim)
            Else
                Licenca_Monitoramento = 0
            End If

            If Mid(ChaveGeral, 1671, 100).Trim <> "" Then
                Licenca_DiretorioSite = Mid(ChaveGeral, 1671, 100).Trim
            Else
                Licenca_DiretorioSite = ""
            End If

            If Mid(ChaveGeral, 1771, 10).Trim <> "" Then
                Licenca_VersaoLiberada = Mid(ChaveGeral, 1771, 10).Trim
            Else
                Licenca_VersaoLiberada = ""
            End If

            ' Only the integer part before the first dot is compared with the installed version.
            ' For example, a liberated "5.2" rejects an installed version 4. Without a dot the
            ' check is skipped.
            Dim Posicao As Integer = InStr(Licenca_VersaoLiberada, ".")
            If Posicao > 0 Then
                If CDbl2(Config.ConfigVersao) < CDbl2(Mid(Licenca_VersaoLiberada, 1, Posicao - 1)) Then
                    ComCLS.MontaMsgBox("A versão instalada (" & CDbl2(Config.ConfigVersao) & ") é anterior a versão autorizada na licença (" & CDbl2(Mid(Licenca_VersaoLiberada, 1, Posicao - 1)) & "), atualize seu sistema." & vbCr & "Entre em contato com seu revendedor !", 3, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' Fields past the original layout are read only when the string is long enough;
            ' shorter keys get defaults. A key exactly 1780 long yields a blank Mid result and
            ' lands in the default branch as well.
            If ChaveGeral.Length < 1780 Then
                Licenca_Portaria = False
                Licenca_Portaria_Quantidade = "0"

            ElseIf Mid(ChaveGeral, 1781, 10).Trim <> "" Then

                If Val(Mid(ChaveGeral, 1781, 10).Trim) > 1 Then
                    Licenca_Portaria = True
                    Licenca_Portaria_Quantidade = Val(Mid(ChaveGeral, 1781, 10).Trim)
                Else
                    Licenca_Portaria = CBool(Mid(ChaveGeral, 1781, 10).Trim)
                    Licenca_Portaria_Quantidade = Val(Mid(ChaveGeral, 1781, 10).Trim)
                End If

            Else
                Licenca_Portaria = False
                Licenca_Portaria_Quantidade = "0"
            End If

            ' Both this field and the terminal-server and sales fields below use the same length
            ' threshold of 1790.
            If ChaveGeral.Length < 1790 Then
                Licenca_WebService = "0"
            ElseIf Mid(ChaveGeral, 1791, 10).Trim <> "" Then
                Licenca_WebService = Mid(ChaveGeral, 1791, 10).Trim
            Else
                Licenca_WebService = "0"
            End If

            If ChaveGeral.Length < 1790 Then

                Licenca_TerminalServer = "0"
                Licenca_Vendas = "0"

            ElseIf Mid(ChaveGeral, 1801, 10).Trim <> "" Then

                ' The sales quantity is read only when the terminal-server field is present; its
                ' Val result is stored as text.
                Licenca_TerminalServer = Mid(ChaveGeral, 1801, 10).Trim

                If Mid(ChaveGeral, 1811, 10).Trim <> "" Then
                    Licenca_Vendas = Val(Mid(ChaveGeral, 1811, 10).Trim)
                Else
                    Licenca_Vendas = "0"
                End If

            Else
                Licenca_TerminalServer = "0"
                Licenca_Vendas = "0"
            End If

            ' The reseller phrase is capped at 40 characters; the default phrase appends the
            ' configured phone number.
            If ChaveGeral.Length < 1790 Then
                Config.ConfigFraseRevenda = "MISTER CHEF " & Config.TelefoneMisterchefDivulgacao
            ElseIf Mid(ChaveGeral, 1821, 40).Trim <> "" Then
                Config.ConfigFraseRevenda = Left(Mid(ChaveGeral, 1821, 40).Trim, 40)
            Else
                Config.ConfigFraseRevenda = "MISTER CHEF " & Config.TelefoneMisterchefDivulgacao
            End If


            ' Read with no length check, so the string must hold a value CBool accepts at 1881 for
            ' the method to reach True.
            Licenca_Revenda = CBool(Trim(UCase(Mid(ChaveGeral, 1881, 10))))


            AtribuiLicenca = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Waits for connectivity before checking the authentication response. Each failed check asks
    ''' the user whether to dial; No returns False, Yes dials and then tests again. A response
    ''' containing "ERRO" or "ACESSO NEGADO" ends with False. Otherwise it is written to the license
    ''' file, and a write failure only warns and still returns True.
    ''' </summary>
    Public Function RevalidacaoLicenca(ByVal Formulario As Object, ByVal txtSerie As String, ByVal txtComputador As String, ByVal Chave1 As String, ByVal Chave2 As String) As Boolean
        Try

            Dim Retorno As String

            RevalidacaoLicenca = False

            Dim classInternet As New ClassesMisterChefNet.ClassesInternet

            Do Until Checkconnection("http://www.exemplo.example")
                If ComCLS.MontaMsgBox("Não foi encontrada conexão com a internet, deseja abrir uma Dial-Up ?", vbYesNo, "Internet") = vbNo Then
                    Return False
                End If

                Const Conn As String = "Comset"

                Dim Reserved As Integer = 0
                Dim retint As Integer
                Dim returns As Integer = 0

                ' Dials the connection named in Conn with the form's window handle as parent; the
                ' result code is not checked, and the loop condition decides whether to try again.
                retint = ClassesMisterChefNet.ClassesInternet.InternetDial(Formulario.Handle.ToInt32, Conn, Reserved, returns, 0)

            Loop


            If InStr(Retorno, "ERRO") <> 0 Then
                ComCLS.MontaMsgBox("Erro na autenticação:" & vbCr & Retorno, 3, "Autenticador")
                Exit Function
            End If

            If InStr(Retorno, "ACESSO NEGADO") <> 0 Then
                ComCLS.MontaMsgBox("Falha na autenticação:" & vbCr & Retorno, 3, "Autenticador")
                Exit Function
            End If

            If Util.FileIO.GravaArquivoTexto("C:\ms\misterchefnet\Licenca.seg", Retorno) = False Then
                ComCLS.MontaMsgBox("Erro ao gerar arquivo de licença !", 3, "Licença")
            End If

            RevalidacaoLicenca = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "Erro ao autenticar no site:" & ex.Message, True)
        End Try
    End Function


    ''' <summary>
    ''' Module-level request and response reused by Checkconnection, which closes and clears the
    ''' response after every call.
    ''' </summary>
    Private webreq As Net.HttpWebRequest
    Private webresp As Net.HttpWebResponse

    ''' <summary>
    ''' License state filled by AtribuiLicenca; several quantities are kept as text and default to
    ''' "0" when absent.
    ''' </summary>
    Public Licenca_Data_Renovacao As String
    Public Licenca_Trava As Boolean
    Public Licenca_Office As Boolean
    Public Licenca_Office_Quantidade As String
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
    Public Licenca_Multilojas_Lojas As Integer
    Public Licenca_Monitoramento As Integer
    Public Licenca_DiretorioSite As String
    Public Licenca_VersaoLiberada As String
    Public Licenca_Portaria As Boolean
    Public Licenca_Portaria_Quantidade As String
    Public Licenca_WebService As String
    Public Licenca_TerminalServer As String
    Public Licenca_Vendas As String
    Public Licenca_Revenda As Boolean

    ''' <summary>
    ''' Sends a request to the URL and returns True only on HTTP 200. Other statuses that come back
    ''' as a response show the code in a message box. Most error statuses raise a WebException from
    ''' GetResponse; those and other failures are logged without a prompt and give False. Finally
    ''' always closes the response.
    ''' </summary>
    Function Checkconnection(ByVal url As String) As Boolean

        Dim Radress As String

        Radress = url

        Checkconnection = False

        Try
            webreq = DirectCast(Net.WebRequest.Create(Radress), Net.HttpWebRequest)
            webresp = DirectCast(webreq.GetResponse(), Net.HttpWebResponse)

            If webresp.StatusCode = Net.HttpStatusCode.OK Then
                Checkconnection = True
            Else
                Checkconnection = False
                MsgBox("Status: " & CStr(webresp.StatusCode))
            End If
            Return Checkconnection
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", False)
            Checkconnection = False
            Return Checkconnection
        Finally
            If webresp IsNot Nothing Then webresp.Close()
            webresp = Nothing
        End Try

    End Function

    ''' <summary>
    ''' The parameters are ignored; the result is the shared AcessoPermitido flag.
    ''' </summary>
    Public Function TelaPassword(ByVal OpenPrograma As Boolean, ByVal Tela As String, ByVal Operacao As String) As Boolean
        Try

            TelaPassword = False

            If ClasseFuncoesGerais.AcessoPermitido = True Then Return True Else Return False

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Late-bound menu item: the shortcut is removed and the item hidden; any failure, such as an
    ''' object without those members, is ignored.
    ''' </summary>
    Public Sub BloqueiaMenu(ByVal Botao As Object)
        Try
            Botao.Shortcut = Shortcut.None
            Botao.Visible = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses BloqueiaMenu and also enables the item, restoring the given shortcut.
    ''' </summary>
    Public Sub DesbloqueiaMenu(ByVal Botao As Object, ByVal Atalho As Shortcut)
        Try
            Botao.Enabled = True
            Botao.Shortcut = Atalho
            Botao.Visible = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the form modally; True once it closes, whatever happened inside, and False only if
    ''' creating or showing it throws.
    ''' </summary>
    Public Function CotepTelaDaruma() As Boolean
        Try
            CotepTelaDaruma = False
            Dim ObjFormEmUso As New FRM_Daruma
            ObjFormEmUso.ShowDialog()
            CotepTelaDaruma = True
        Catch exepition As Exception
            ComCLS.cErro.GravaLogErro(exepition, Nothing, "", True)
        End Try

    End Function

    ''' <summary>
    ''' Optionally clears the text, then enables the control and gives it focus; enabling comes
    ''' first because a disabled control cannot take focus.
    ''' </summary>
    Public Sub LimpaeFoco(ByVal Objeto As Object, ByVal Limpa As Boolean)
        Try
            If Limpa = True Then Objeto.text = ""
            Objeto.Enabled = True
            Objeto.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Sub


    ''' <summary>
    ''' Adds a row with the file name and a date subitem, then scrolls so the new last row is
    ''' visible.
    ''' </summary>
    Function AdicionaArquivoLista(ByVal Controle As ListView, ByVal Arquivo As String, ByVal Data As String) As Boolean
        Try
            AdicionaArquivoLista = False

            Dim Item As New System.Windows.Forms.ListViewItem(Arquivo)
            Item.SubItems.Add(Data)
            Controle.Items.Add(Item)

            Controle.EnsureVisible(Controle.Items.Count - 1)

            AdicionaArquivoLista = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    Public Sub LimpaListView(ByVal Controle As ListView)
        Try
            Controle.Items.Clear()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Same modal pattern as CotepTelaDaruma, for FRM_Bematech.
    ''' </summary>
    Public Function CotepTelaBematech() As Boolean

        CotepTelaBematech = False

        Try
            Dim ObjFormEmUso As New FRM_Bematech

            ObjFormEmUso.ShowDialog()

            CotepTelaBematech = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function
    ''' <summary>
    ''' Same modal pattern, for FRM_Epson.
    ''' </summary>
    Public Function CotepTelaEpson() As Boolean

        CotepTelaEpson = False

        Try

            Dim ObjFormEmUso As New FRM_Epson


            ObjFormEmUso.ShowDialog()

            CotepTelaEpson = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function

    ''' <summary>
    ''' Login and permission gate: configuration is loaded first, then the operator is looked up and
    ''' the password is checked. Permissions are checked last, and operator 9999 skips that step.
    ''' Returns True only when every step passes. Each failed password attempt increases
    ''' ArmazenaTentativa, and a startup login that reaches 3 failures ends the process.
    ''' </summary>
    Public Function ChecaInicioPrograma(ByVal FRM As String, ByVal Operador As String, ByVal Password As String, ByVal InicioMCheff As Boolean, ByVal ComandoSQL As String, ByVal Operacao As String) As Boolean

        ChecaInicioPrograma = False

        Try

            If ComCLS.ConfiguracaoMrCHEF(False, False) = False Then
                ComCLS.MontaMsgBox("Erro ao carregar as configurações !", 3, Config.paf_nome)
                Exit Function
            End If

            Dim CLSSegurancaReal As New ClasseSegurancaInterna

            ' After this lookup, Retorno1 is used as the stored password and Retorno2 as the
            ' operator name. An unknown operator is refused unless it is 9999, in which case the
            ' master user is created for the store.
            If ComCLS.ProcuraCampos("Senha", "Nome Funcionário", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Config.ConexaoDados, "Execute Funcionarios_Seleciona_Usuario " & Formata_Numerico_Dados(Operador) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), False) = False Then
                If Operador <> "9999" Then
                    ComCLS.MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                    Exit Function
                End If

                If ComCLS.UsuarioMasterInsert(ClasseFuncoesGerais.ConfigLoja) = False Then
                    ComCLS.MontaMsgBox("Erro ao criar usuário Master !", 2, Config.paf_nome)
                    Exit Function
                End If

            End If

            If Operador = "9999" Then

                If ComCLS.RetornaMasterPassword(Password) = True Then
                    ' Sets the name that is read below, since the master path does not rely on the
                    ' lookup result.
                    ComCLS.Retorno2 = "USUARIO MASTER"
                Else
                    ArmazenaTentativa = ArmazenaTentativa + 1
                    ComCLS.MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                    ' End stops the process immediately, without running further code in this
                    ' method.
                    If InicioMCheff = True And ArmazenaTentativa = 3 Then End
                    Exit Function
                End If

            Else
                ' The stored value is passed through CriptografaMisterChef with False and compared
                ' with the typed password, ignoring case.
                If CLSSegurancaReal.CriptografaMisterChef(ComCLS.Retorno1.Trim(), False).ToUpper() <> Password.ToUpper() Then
                    ArmazenaTentativa = ArmazenaTentativa + 1
                    ComCLS.MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                    If InicioMCheff = True And ArmazenaTentativa = 3 Then End
                    Exit Function
                End If
            End If

            Dim NomeOperador As String = ComCLS.Retorno2.Trim

            If Operador <> "9999" Then

                ' At startup with no operation, permission is checked for the form against the
                ' operator's profile when the profile code is nonzero, else against the operator.
                ' For example, Retorno1 "12" checks profile 12, and "0" checks the operator's own
                ' code.
                If (InicioMCheff = True And Operacao = "") Then

                    If ComCLS.ProcuraCampoBD1("Membro de Perfil", Config.ConexaoDados, "SELECT [Membro de Perfil] FROM [Funcionários] WHERE [Código Funcionário] = " & Formata_Numerico_Dados(Operador) & " AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja, False, True) = False Then
                        ChecaInicioPrograma = False
                        Exit Function
                    Else
                        Dim Operador2 As String
                        If CDbl2(ComCLS.Retorno1) <> 0 Then Operador2 = ComCLS.Retorno1 Else Operador2 = Operador
                        If ComCLS.ProcuraCampos1(ComandoSQL, Config.ConexaoDados, "Execute FuncionariosAcessoSelect " & Formata_Numerico_Dados(Operador2) & "," & Formata_Texto_Dados(FRM) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ", 'RETAGUARDA'", False) = False Then
                            ComCLS.MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                            Exit Function
                        End If
                    End If

                Else

                    Dim Incluir As String
                    Dim Excluir As String
                    Dim Gravar As String
                    Dim Visualizar As String

                    ' Maps the operation to one set flag; any other value leaves all four
                    ' variables unassigned when they are passed on.
                    If Operacao = "Incluir" Then
                        Incluir = 1 : Gravar = 0 : Excluir = 0 : Visualizar = 0
                    End If
                    If Operacao = "Gravar" Then
                        Incluir = 0 : Gravar = 1 : Excluir = 0 : Visualizar = 0
                    End If
                    If Operacao = "Excluir" Then
                        Incluir = 0 : Gravar = 0 : Excluir = 1 : Visualizar = 0
                    End If
                    If Operacao = "Visualizar" Then
                        Incluir = 0 : Gravar = 0 : Excluir = 0 : Visualizar = 1
                    End If

                    If ComCLS.ChecaDireitoAcesso(FRM, Operador, 1, Incluir, Gravar, Excluir, Visualizar) = False Then
                        ComCLS.MontaMsgBox("Acesso negado !", 2, Config.paf_nome)
                        Exit Function
                    End If
                End If

            End If

            ChecaInicioPrograma = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Creates a new zip from one file, or from every file directly inside Caminho when DirInteiro
    ''' is True (subfolders are not included). Any existing zip is deleted first, so the archive is
    ''' always rebuilt. Paths are concatenated, so folders must end with a separator. The password
    ''' is applied only when non-empty.
    ''' </summary>
    Function ZipaArquivo(ByVal Controle As Object, ByVal CaminhoZIP As String, ByVal NomeArquivoZip As String, ByVal Caminho As String, ByVal NomeArquivo As String, ByVal DirInteiro As Boolean, ByVal Password As String) As Boolean
        Dim arquivos As System.IO.FileInfo
        Dim diretorio As System.IO.DirectoryInfo
        Dim Aberto As Boolean = False

        ZipaArquivo = False

        Try

            If System.IO.File.Exists(CaminhoZIP & NomeArquivoZip) Then
                System.IO.File.Delete(CaminhoZIP & NomeArquivoZip)
            End If

            If DirInteiro = False Then
                If System.IO.File.Exists(Caminho & NomeArquivo) = False Then
                    ComCLS.MontaMsgBox("Arquivo " & Caminho & NomeArquivo & " não foi encontrado para ser comprimido!", 3, Config.paf_nome)
                    Exit Function
                End If
            End If

            If Password <> "" Then
                Controle.Password = Password
            End If

            Controle.CreateZip(CaminhoZIP & NomeArquivoZip, "")
            Aberto = True
            ' With paths not preserved and an empty base path, entries are stored by file name
            ' only.
            Controle.PreservePaths = False
            Controle.BasePath = ""

            If DirInteiro = False Then
                Controle.AddFile(Caminho & NomeArquivo, "")
            Else
                diretorio = New System.IO.DirectoryInfo(Caminho)

                For Each arquivos In diretorio.GetFiles("*.*")
                    Controle.AddFile(Caminho & arquivos.Name, "")
                Next
            End If



            Controle.Close()
            Aberto = False

            ZipaArquivo = True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, "", True)
            ' Closes the partly built archive after a failure; errors from Close are swallowed so
            ' the original exception is the one logged.
            If Aberto Then
                Try
                    Controle.Close()
                Catch
                End Try
            End If
        End Try

    End Function


End Module
