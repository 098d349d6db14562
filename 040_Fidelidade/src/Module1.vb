' Holds process-wide helper objects and connection settings read once from the MisterChefNet ini
' file, plus routines that validate a license record and check the local SQL Server.
' AtribuiLicenca checks a fixed-width record against this machine and today's date, then fills the
' shared UsarFLD object with server, database, user and password, building its connection string
' from them. TestaConexaoLocal opens and closes a local connection, and tries recovery steps only
' when the configured local server is this PC.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Data.SqlClient
Module Module1

    Public UsarCPT As New ClassesMisterChefNet.ClasseSegurancaInterna
    Public UsarNET As New ClassesMisterChefNet.ClassesInternet
    Public ComCLS As New ClassesMisterChefNet.ClasseFuncoesGerais
    Public UsarFLD As New LoyaltyDatabase
    Public Nullo As String = ""

    Dim cSenhaConexao As New ClassesMisterChefNet.claSenhaConexao

    ''' <summary>
    ''' Module fields initialize in declaration order, so ComCLS must stay declared above these
    ''' CampoRetornoINI calls; the third argument is the default passed for a missing key.
    ''' </summary>
    Public Servidor As String = ComCLS.CampoRetornoINI("Rede", "Servidor", Config.ConsultaNomePC.Trim, "C:\ms\misterchefnet\misterchefnet.ini")
    Public BancoDados As String = ComCLS.CampoRetornoINI("Rede", "Banco", "MISTERCHEFNET", "C:\ms\misterchefnet\misterchefnet.ini")
    Public Usuario As String = ComCLS.CampoRetornoINI("Rede", "Usuario", "sa", "C:\ms\misterchefnet\misterchefnet.ini")
    Public Senha As String = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(ClassesMisterChefNet.claSenhaConexao.EnuSenhaConexao.Enum_SenhaDados)
    Public ConexaoFuncoesDados As String = Config.ConexaoDados
    Public BancoDadosLocal As String = ComCLS.CampoRetornoINI("Rede Local", "Banco", "MISTERCHEFNET", "C:\ms\misterchefnet\misterchefnet.ini")
    ''' <summary>
    ''' Needs BancoDadosLocal from the line above; Pooling=false makes every Open create a new
    ''' physical connection.
    ''' </summary>
    Public ConexaoSemTimeOutLocal As String = "data source=" & Config.ServidorDadosLocal & ";DataBase=" & BancoDadosLocal & ";UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
    Public ConexaoSemTimeOutLocalFOTOS As String = "data source=" & Config.ServidorDadosLocal & ";DataBase=MISTERCHEFNETFOTOS;UID=" & Config.UsuarioDadosLocal & "; pwd=" & Config.SenhaDadosLocal & ";Pooling = false;"
    Public ConexaoSemTimeOut As String = "data source=" & Servidor & ";DataBase=" & BancoDados & ";UID=" & Usuario & "; pwd=" & Senha & ";Pooling = false;"

    Public ServidorLocal As String = ComCLS.CampoRetornoINI("Rede Local", "Servidor", Config.ConsultaNomePC.Trim, "C:\ms\misterchefnet\misterchefnet.ini")
    Public UsuarioLocal As String = ComCLS.CampoRetornoINI("Rede Local", "Usuario", "sa", "C:\ms\misterchefnet\misterchefnet.ini")
    Public SenhaLocal As String = ClassesMisterChefNet.claSenhaConexao.GetSenhaConexao(ClassesMisterChefNet.claSenhaConexao.EnuSenhaConexao.Enum_SenhaDadosLocal)
    Public ConexaoFuncoesDadosLocal As String = Config.ConexaoDadosLocal

    ''' <summary>
    ''' Returns True only when every check passes and UsarFLD is filled; any exception is swallowed
    ''' and gives False.
    ''' </summary>
    Function AtribuiLicenca(ByVal CampoRetorno As String) As Boolean
        Dim HD As String
        AtribuiLicenca = False
        Dim cCript As SegurancaMisterChef.ClasseCriptografia
        Try
            cCript = New SegurancaMisterChef.ClasseCriptografia
            HD = cCript.RetornaSerialHD
            ' Characters 1131–1230 of the record, trimmed, must equal the serial from
            ' RetornaSerialHD, ignoring case.
            If UCase(HD) <> Trim(UCase(Mid(CampoRetorno, 1131, 100))) Then
                AtribuiLicenca = False
                Exit Function
            End If
            ' Rejects once today is later than the date in characters 1331–1340; a date equal to
            ' today still passes.
            If CDate(Util.Conversoes.Converters.CDate2(Now)) > CDate(Trim(Mid(CampoRetorno, 1331, 10))) Then
                AtribuiLicenca = False
                Exit Function
            End If
            ' The number at 1351 must be below the one at 1361; for example 5 and 5, or 6 and 5,
            ' reject the license.
            If (Util.Conversoes.Converters.C_dblCampo(Mid(CampoRetorno, 1351, 10).Trim) >= Util.Conversoes.Converters.C_dblCampo(Mid(CampoRetorno, 1361, 10).Trim)) Then AtribuiLicenca = False : Exit Function
            If Not ComCLS.CampoOptional(Config.ConexaoMDB, "SELECT [Servidor], [Banco], [Usuario], [Senha] FROM [Configurações Fidelidade]", False, True, "Servidor", "Banco", "Usuario", "Senha") Then
                AtribuiLicenca = False
                Exit Function
            End If
            ' Retorno1 to Retorno4 hold the four columns, in query order, from the CampoOptional
            ' call just made.
            UsarFLD.dtSource = ComCLS.Retorno1
            UsarFLD.dtBase = ComCLS.Retorno2
            UsarFLD.userID = ComCLS.Retorno3
            UsarFLD.pwdID = ComCLS.Retorno4
            ' Each non-blank 50-character field from position 2481 onward overrides the matching
            ' value read from the MDB table.
            If Mid(CampoRetorno, 2481, 50).Trim <> "" Then
                UsarFLD.dtSource = Mid(CampoRetorno, 2481, 50).Trim
            End If
            If Mid(CampoRetorno, 2531, 50).Trim <> "" Then
                UsarFLD.dtBase = Mid(CampoRetorno, 2531, 50).Trim
            End If
            If Mid(CampoRetorno, 2581, 50).Trim <> "" Then
                UsarFLD.userID = Mid(CampoRetorno, 2581, 50).Trim
            End If
            If Mid(CampoRetorno, 2631, 50).Trim <> "" Then
                UsarFLD.pwdID = Mid(CampoRetorno, 2631, 50).Trim
            End If
            UsarFLD.ConexaoBD = "data source=" & UsarFLD.dtSource & ";database=" & UsarFLD.dtBase & "; UID=" & UsarFLD.userID & "; pwd=" & UsarFLD.pwdID & ";"
            ' The key defaults to "0", which CBool turns into False; a value CBool cannot convert
            ' throws, so the function returns False even though UsarFLD is already filled.
            UsarFLD.RemotoBD = CBool(ComCLS.ReadConfig("Fidelidade", "Webservice", "0", "C:\ms\misterchefnet\misterchefnet.ini"))
            AtribuiLicenca = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Nothing or a blank string yields 0 rather than an error.
    ''' </summary>
    Public Function CDbl2(ByVal Texto As String) As Double
        Try
            If Texto = Nothing Then
                CDbl2 = 0
                Exit Function
            End If
            If Texto.Trim = "" Then
                CDbl2 = 0
            Else
                CDbl2 = CDbl(Texto)
            End If

        Catch ex As Exception
            ' After the message the function still returns 0, the default Double, so callers
            ' cannot tell bad text from zero.
            MsgBox(ex.Message)
        End Try
    End Function

    Function TestaConexaoLocal() As Boolean
        TestaConexaoLocal = False
        ' Exact comparison with the current PC name, without the Trim applied when ServidorLocal
        ' was read.
        If ServidorLocal = ClassesMisterChefNet.Configuracoes.Config.ConsultaNomePC Then
            Try
                Dim ConPOS As New SqlConnection(ConexaoSemTimeOutLocal)
                ConPOS.Open()
                ConPOS.Close()
            Catch ex As Exception
                ' Recovery runs only when temBanco reports True; otherwise the test fails at once.
                If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.temBanco Then Return False

                Try
                    ' If this retry fails too, the MDF and LDF files are attached; a successful
                    ' attach returns True without reopening the connection.
                    Dim ConPOS As New SqlConnection(ConexaoSemTimeOutLocal)
                    ConPOS.Open()
                    ConPOS.Close()
                Catch
                    'tenta um anexar com o banco de dados antigo
                    If Not ClassesMisterChefNet.BancoDados.Util.DBUtil.AtacharSQL(Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") Then Return False
                End Try
            End Try


        Else
            ' For a server on another machine there is a single attempt and no recovery.
            Try
                Dim ConPOS As New SqlConnection(ConexaoSemTimeOutLocal)
                ConPOS.Open()
                ConPOS.Close()
            Catch ex As Exception
                Return False
            End Try
        End If
        Return True
    End Function

End Module
