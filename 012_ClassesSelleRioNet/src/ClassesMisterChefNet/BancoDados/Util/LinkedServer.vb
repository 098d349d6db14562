' Creates, checks and removes SQL Server linked servers by running system stored procedures on the
' connection string the caller passes. linkedFind is the shared test, and it returns True only
' when the name is absent. The validation methods call linkedServer when that test is True, and
' linkedDelete returns early when it is True. Commands are built by concatenation with names
' passed through SqlTexto, and the multi-step methods stop at the first failing step.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet.Configuracoes

Namespace ClassesMisterChefNet.BancoDados.Util
Public Class LinkedServer

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a T-SQL string literal: a'b becomes
    ''' a''b. The callers supply the surrounding quotes.
    ''' </summary>
    Private Shared Function SqlTexto(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Nome is only compared with Config.ServidorDados, case-insensitively. The link created is
    ''' always to ServidorDados. The result of linkedServer is ignored, so True means only that no
    ''' exception reached this catch.
    ''' </summary>
    Public Shared Function linkedRemotoValida(ByVal Nome As String, ByVal Conexao As String) As Boolean

        Dim Retorno As Boolean = False

        Try
            'se eh servidor
            If UCase(Nome) = UCase(Config.ServidorDados) Then Return True

            ' A True from linkedFind means the name is not registered yet, so the link is created
            ' only when it is missing.
            If linkedFind(Config.ServidorDados, Conexao) Then
                linkedServer(Config.ServidorDados, Conexao)
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Same flow, but it links Nome itself. It returns True at once when Nome is the trimmed local
    ''' machine name from Config.ConsultaNomePC.
    ''' </summary>
    Public Shared Function linkedValida(ByVal Nome As String, ByVal Conexao As String) As Boolean

        Dim Retorno As Boolean = False

        Try
            'se eh servidor
            If UCase(Nome) = UCase(Config.ConsultaNomePC.Trim) Then Return True

            If linkedFind(Nome, Conexao) Then
                linkedServer(Nome, Conexao)
            End If

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' The catch has no Return, so after an exception the function ends with the Boolean default,
    ''' False.
    ''' </summary>
    Public Shared Function linkedValidaRemoto(ByVal NomeLocal As String, ByVal NomeRemoto As String, ByVal Conexao As String) As Boolean

        Try
            'se eh servidor
            If (UCase(NomeLocal) = UCase(NomeRemoto)) Then Return True

            If linkedFind(NomeLocal, Conexao) Then
                linkedServer(NomeLocal, Conexao)
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' The server must be added before its login mapping and options can refer to it. Any step
    ''' returning False ends the sequence with False, and the steps already run stay applied.
    ''' </summary>
    Public Shared Function linkedServer(ByVal Nome As String, ByVal Conexao As String) As Boolean

        Dim Retorno As Boolean = False
        Dim sSQL As String

        Try

            sSQL = "Execute sp_addlinkedserver @server= '" & SqlTexto(Nome) & "', @srvproduct='', @provider='SQLOLEDB', @datasrc='" & SqlTexto(Nome) & "'"

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Conexao, sSQL, False) Then Return False
            ' Maps every local login (@locallogin NULL) to the Config.UsuarioDados account instead
            ' of the caller's own credentials (@useself false).
            sSQL = "sp_addlinkedsrvlogin @rmtsrvname='" & SqlTexto(Nome) & "', @useself='false', @locallogin=NULL, @rmtuser= '" & SqlTexto(Config.UsuarioDados) & "', @rmtpassword='" & SqlTexto(Config.SenhaDados) & "'"

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Conexao, sSQL, False) Then Return False

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Conexao, "exec sp_serveroption @server= '" & SqlTexto(Nome) & "', @optname='rpc', @optvalue='true'", False) Then Return False
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(Conexao, "exec sp_serveroption @server= '" & SqlTexto(Nome) & "', @optname='rpc out', @optvalue='true'", False) Then Return False

            Retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Retorno

    End Function

    ''' <summary>
    ''' Registers a linked server named by file with nome as its data source, using
    ''' Config.ProviderLSMDB as both product and provider. Errors are logged through claErro rather
    ''' than shown.
    ''' </summary>
    Public Shared Function linkedMdbInsert(ByVal conn As String, ByVal file As String, ByVal nome As String) As Boolean

        Dim Retorno As Boolean = False
        Dim strSQL As String

        Try
            strSQL = "Execute sp_addlinkedserver '" & SqlTexto(file) & "','" & Config.ProviderLSMDB & "','" & Config.ProviderLSMDB & "','" & SqlTexto(nome) & "'"

            If DBUtil.QueryExecuteBD(conn, strSQL, False, True, False) = False Then Return False

            strSQL = "EXEC  sp_addlinkedsrvlogin "
            strSQL += "@rmtsrvname = '" & SqlTexto(file) & "',"
            strSQL += "@useself = false,"
            strSQL += "@locallogin = NULL,"
            ' Every local login reaches the remote side as admin with no password.
            strSQL += "@rmtuser = 'admin',"
            strSQL += "@rmtpassword = NULL"

            If DBUtil.QueryExecuteBD(conn, strSQL, False, True, False) = True Then
                Retorno = True
            Else
                Retorno = False
            End If
        Catch ex As Exception
            Dim Err As New claErro
            Err.GravaLogErro(ex, Nothing, "", False)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' When linkedFind reports the name absent, this returns True without dropping anything. Each
    ''' drop runs on its own connection and is logged before it runs, with its elapsed time logged
    ''' after.
    ''' </summary>
    Public Shared Function linkedDelete(ByVal nome As String, ByVal conn As String, ByVal alerta As Boolean) As Boolean

        Dim cn As SqlConnection
        Dim cn1 As SqlConnection
        ' A failed drop is logged and the caller gets False.
        Dim Retorno As Boolean = True
        Dim tempo As Date

        Dim sSQL As String
        Dim cms1 As SqlCommand
        Dim cms2 As SqlCommand

        Try


            cn = New SqlClient.SqlConnection(conn)
            cn1 = New SqlClient.SqlConnection(conn)

            If linkedFind(nome, conn) = True Then Return True

            ' The login mapping is dropped first, then sp_dropserver with droplogins removes the
            ' server and any remaining mappings.
            sSQL = "EXEC sp_droplinkedsrvlogin '" & SqlTexto(nome) & "',NULL"

            cms1 = New SqlClient.SqlCommand(sSQL, cn)
            cms1.Connection.Open()
            ClasseFuncoesGerais.GravaLog(sSQL, True, False)
            tempo = Now
            cms1.ExecuteNonQuery()
            ClasseFuncoesGerais.GravaLog(";Tempo:" & Now.Subtract(tempo).ToString & ";OK", False, True)

            sSQL = "Execute sp_dropserver '" & SqlTexto(nome) & "','droplogins'"
            cms2 = New SqlClient.SqlCommand(sSQL, cn1)
            cms2.Connection.Open()
            ClasseFuncoesGerais.GravaLog(sSQL, True, False)
            tempo = Now
            cms2.ExecuteNonQuery()
            ClasseFuncoesGerais.GravaLog("Tempo:" & Now.Subtract(tempo).ToString & ";OK;ACCESS", False, True)

            cms1.Connection.Close()
            cms2.Connection.Close()

            Return True

        Catch ex As Exception
            ClasseFuncoesGerais.GravaLog("Tempo:" & Now.Subtract(tempo).ToString & ";ERRO;ACCESS", False, True)
            Dim err As New claErro
            err.GravaLogErro(ex, Nothing, "", False)
            Retorno = False
        Finally
            ' Close errors are swallowed, including on a connection that was never created, so
            ' Retorno stays as set above.
            Try
                cn.Close()
                cn1.Close()
            Catch ex As Exception
            End Try
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Returns True when no row of sp_linkedservers has Nome in its first column. It returns False
    ''' on a match, or after showing any error.
    ''' </summary>
    Public Shared Function linkedFind(ByVal Nome As String, ByVal Conexao As String) As Boolean

        Dim SQL As String
        Dim Retorno As Boolean = False
        Dim cms As SqlCommand
        Dim rdr As SqlDataReader

        Try

            Dim cn As New SqlClient.SqlConnection(Conexao)

            cms = New SqlClient.SqlCommand("sp_linkedservers", cn)
            cn.Open()
            rdr = cms.ExecuteReader
            While rdr.Read
                ' Example: Nome srv01 matches a row SRV01, so the connection closes and the
                ' function returns False at once.
                If UCase(rdr.Item(0).ToString) = UCase(Nome) Then
                    cn.Close()
                    Return False
                End If
            End While

            Try
                cn.Close()
            Catch ex As Exception

            End Try

            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

    ''' <summary>
    ''' Both names are trimmed before the case-insensitive compare, so " PC1" and "pc1 " count as
    ''' the same machine and no link is made.
    ''' </summary>
    Public Shared Function linkedValida_Remoto(ByVal Pc_Origem As String, ByVal Pc_Destino As String, ByVal Conexao_Origem As String) As Boolean

        Dim Retorno As Boolean = False

        Try

            If UCase(Pc_Origem).Trim = UCase(Pc_Destino).Trim Then Return True

            If linkedFind(Pc_Destino, Conexao_Origem) = True Then
                linkedServer(Pc_Destino, Conexao_Origem)
            End If

            Retorno = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno

    End Function

End Class
End Namespace
