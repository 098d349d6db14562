' Attaches, detaches and checks SQL Server databases on the local server, and runs single SQL
' commands either directly or through the remote web service. TestaConexaoLocal drives the
' recovery path: when the configured server is this PC and a connection fails, temBanco restores
' the data files from the Original folder and calls AtacharSQL, then AtacharSQL is tried once
' more. AtacharSQL deletes the novainstalacao.txt marker after a successful attach, and temBanco
' only runs BDnet.exe while that marker still exists. DefineProviderLSMDB relies on
' SQLServer64bits, which reads @@VERSION over the master connection. QueryExecuteBD stores its row
' count in the shared RowsAffected.
Imports System.Data.SqlClient
Imports System.Management
Imports System.Guid

Namespace ClassesMisterChefNet.BancoDados.Util
    Public Class DBUtil

        ''' <summary>
        ''' Row count from the most recent QueryExecuteBD, shared by every caller in the process; it
        ''' is reset to 0 on each call and stays 0 for the web branch or on failure.
        ''' </summary>
        Public Shared RowsAffected As Integer

        ''' <summary>
        ''' A value under key ProviderLS in section "Rede MDB" of the ini file always wins; only
        ''' when it is empty does the server's bitness choose ACE 12.0 (x64) or Jet 4.0, which is
        ''' 32-bit only.
        ''' </summary>
        Public Shared Function DefineProviderLSMDB() As String
            Dim retorno As String = Configuracoes.Config.LeDadoArquivoIni("Rede MDB", "ProviderLS", "", "C:\ms\misterchefnet\misterchefnet.ini")
            If retorno = "" Then
                If SQLServer64bits() Then
                    retorno = "Microsoft.ACE.OLEDB.12.0"
                Else
                    retorno = "Microsoft.Jet.OLEDB.4.0"
                End If
            End If
            Return retorno
        End Function

        Public Shared Function AtacharSQL(ByVal NomeBanco As String, ByVal CaminhoMDF As String, ByVal CaminhoLOG As String) As Boolean
            Dim cn As SqlConnection
            Dim cmd As SqlCommand

            Try

                ' Connects to master because sp_attach_db registers a new database there;
                ' Pooling=false makes Close actually end the session instead of returning it to a
                ' pool.
                cn = New SqlConnection("data source=" & Configuracoes.Config.ServidorDadosLocal & ";Database=master; UID=" & Configuracoes.Config.UsuarioDadosLocal & "; pwd=" & Configuracoes.Config.SenhaDadosLocal & ";Pooling = false;")
                cmd = New SqlCommand("EXEC sp_attach_db @dbname, @filename1, @filename2", cn)
                cmd.Parameters.AddWithValue("@dbname", NomeBanco)
                cmd.Parameters.AddWithValue("@filename1", CaminhoMDF)
                cmd.Parameters.AddWithValue("@filename2", CaminhoLOG)
                ' Zero means no timeout, so attaching a large file waits as long as it needs.
                cmd.CommandTimeout = 0
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cn.Close()

                ' The name comparison ignores case, so "misterchefnet" matches the configured
                ' dtBaseMDB regardless of how it is written.
                If UCase(NomeBanco) = UCase(Configuracoes.Config.dtBaseMDB) Then
                    FTPFlexivel.ComCLS.rodandoGereciador()
                End If

                ' The marker is removed only after a successful attach, so temBanco will not run
                ' BDnet.exe for it afterwards.
                If System.IO.File.Exists("C:\Ms\MisterChefNet\novainstalacao.txt") Then
                    Kill("C:\Ms\MisterChefNet\novainstalacao.txt")
                End If

                AtacharSQL = True

            Catch ex As Exception
                ' On any failure the function returns its default, False; network errors get a
                ' specific message, and all other errors go to GravaLogErro with its final flag
                ' set.
                If cn IsNot Nothing Then cn.Close()
                Dim Erro As New claErro
                ClasseFuncoesGerais.KeyBloqueado(False)
                If TypeOf ex Is System.Net.WebException Then
                    Erro.GravaLogErro(ex, Nothing, "", False)
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", vbCritical, Configuracoes.Config.paf_nome)
                Else
                    Erro.GravaLogErro(ex, Nothing, "", True)
                End If
            End Try

        End Function

        ''' <summary>
        ''' Desatacha o banco do servidor local (Rede Local), como AtacharSQL o atacha.
        ''' </summary>
        Public Shared Function DesatacharSQL(ByVal NomeBanco As String, ByVal TemWEB As Boolean) As Boolean
            ' Detaches with the local server credentials from Configuracoes.Config, so this is the
            ' local counterpart of DesatacharSQL2.
            Return DesatacharSQL2(Configuracoes.Config.ServidorDadosLocal, Configuracoes.Config.UsuarioDadosLocal, Configuracoes.Config.SenhaDadosLocal, NomeBanco)
        End Function

        Public Shared Function DesatacharSQL2(ByVal ServidorBD As String, ByVal UsuarioBD As String, ByVal SenhaBD As String, ByVal NomeBanco As String) As Boolean
            Dim cn As SqlConnection
            Dim cmd As SqlCommand

            Try
                cn = New SqlConnection("data source=" & ServidorBD & ";Database=master; UID=" & UsuarioBD & "; pwd=" & SenhaBD & ";Pooling = false;")

                ' The second argument of sp_detach_db is @skipchecks; 'TRUE' skips the statistics
                ' update before the detach.
                cmd = New SqlCommand("EXEC sp_detach_db @dbname, 'TRUE'", cn)
                cmd.Parameters.AddWithValue("@dbname", NomeBanco)
                cmd.CommandTimeout = 0
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()

                DesatacharSQL2 = True

            Catch ex As Exception
                ' Any error message containing "not exist", in any case, counts as success because
                ' the goal is a database that is not attached.
                If InStr(UCase(ex.Message), UCase("NOT EXIST")) > 0 Then
                    'caso registre que a database não existe no servidor não tem problema não foi para isso que o anexou
                    DesatacharSQL2 = True
                Else
                    DesatacharSQL2 = False
                    MsgBox(ex.Message, vbCritical, Configuracoes.Config.paf_nome)
                End If
            Finally
                If cn IsNot Nothing Then cn.Close()
            End Try

        End Function

        Public Shared Function temBanco() As Boolean
            ' Starts as True and only a failed attach sets it to False, so an exception caught
            ' below still returns True and lets the caller keep testing the connection.
            temBanco = True
            Try

                ' Restores the pristine MDF and LDF from the Original subfolder only when the
                ' working MDF is missing; an existing file is never overwritten.
                If Not System.IO.File.Exists("C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF") Then

                    FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF")
                    FileCopy("C:\Ms\MisterChefNet\Dados\Original\MISTERCHEFNET_log.LDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF")

                    If Not AtacharSQL(Configuracoes.Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") Then
                        temBanco = False
                    End If

                End If

                ' The marker is checked after any attach in this call; a successful attach has
                ' already deleted it, so BDnet.exe runs only when no attach was needed or the
                ' attach failed.
                If System.IO.File.Exists("C:\Ms\MisterChefNet\novainstalacao.txt") Then
                    If System.IO.File.Exists("C:\Ms\MisterChefNet\BDnet.exe") Then
                        ' The True argument makes Shell wait until BDnet.exe exits before
                        ' continuing.
                        Call Shell("C:\Ms\MisterChefNet\BDnet.exe", AppWinStyle.NormalFocus, True)
                    Else
                        MsgBox("O arquivo BDnet.exe não foi encontrado, uma instalação de upgrade é recomendada !", vbInformation, Configuracoes.Config.paf_nome)
                    End If
                End If
            Catch ex As Exception
                Dim Erro As New claErro
                ClasseFuncoesGerais.KeyBloqueado(False)
                If TypeOf ex Is System.Net.WebException Then
                    Erro.GravaLogErro(ex, Nothing, "", False)
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", vbCritical, Configuracoes.Config.paf_nome)
                Else
                    Erro.GravaLogErro(ex, Nothing, "", True)
                End If
            End Try
        End Function

        ''' <summary>
        ''' Same as AtacharSQL, but with the server and credentials passed in; it does not run the
        ''' post-attach steps for dtBaseMDB or for the marker file.
        ''' </summary>
        Public Shared Function AtacharSQL2(ByVal ServidorBD As String, ByVal UsuarioBD As String, ByVal SenhaBD As String, ByVal NomeBanco As String, ByVal CaminhoMDF As String, ByVal CaminhoLOG As String) As Boolean
            Dim cn As SqlConnection
            Dim cmd As SqlCommand

            Try

                cn = New SqlConnection("data source=" & ServidorBD & ";Database=master; UID=" & UsuarioBD & "; pwd=" & SenhaBD & ";Pooling = false;")
                cmd = New SqlCommand("EXEC sp_attach_db @dbname, @filename1, @filename2", cn)
                cmd.Parameters.AddWithValue("@dbname", NomeBanco)
                cmd.Parameters.AddWithValue("@filename1", CaminhoMDF)
                cmd.Parameters.AddWithValue("@filename2", CaminhoLOG)
                cmd.CommandTimeout = 0
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
                cn.Close()

                AtacharSQL2 = True

            Catch ex As Exception
                If cn IsNot Nothing Then cn.Close()
                Dim Erro As New claErro
                ClasseFuncoesGerais.KeyBloqueado(False)
                If TypeOf ex Is System.Net.WebException Then
                    Erro.GravaLogErro(ex, Nothing, "", False)
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", vbCritical, Configuracoes.Config.paf_nome)
                Else
                    Erro.GravaLogErro(ex, Nothing, "", True)
                End If
            End Try

        End Function

        Public Shared Function TestaConexaoLocal() As Boolean

            'INICIO ALTERACAO 29/05/2017 MELHORIAS DO LINK SERVER
            ' LINK - MELHORIAS DO LINK SERVER - USADO PARA IDENTIFICAR DO CORE

            Dim dadosFilial() As String = Configuracoes.Config.ServidorDadosLocal.Split("-"c)

            ' For "PC01-2" the split yields two parts and vLocalServer becomes "PC01"; a name with
            ' no hyphen stays whole.
            Dim vLocalServer As String = Configuracoes.Config.ServidorDadosLocal

            If dadosFilial.Length > 1 Then vLocalServer = dadosFilial(0)

            ' Repair is only attempted when the configured server is this computer; for any other
            ' server a failed connection is reported and the method returns False without touching
            ' files.
            If Configuracoes.Config.ServidorDadosLocal = Configuracoes.Config.ConsultaNomePC() Then
                'FIM ALTERACAO 29/05/2017 MELHORIAS DO LINK SERVER

                Try
                    Dim con As SqlConnection = New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
                    con.Open()
                    con.Close()
                Catch ex As Exception

                    'temBanco criar, anexar banco e caso falhe por outro motivo continua testando a conexao
                    If temBanco() = False Then
                        MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                        Return False
                    End If

                    ' After temBanco, the connection is retried once; if that fails, an explicit
                    ' attach of the existing files is the last attempt before giving up.
                    Try
                        Dim con As SqlConnection = New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
                        con.Open()
                        con.Close()
                    Catch ex2 As Exception

                        If AtacharSQL(Configuracoes.Config.dtBaseMDB, "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET.MDF", "C:\Ms\MisterChefNet\Dados\MISTERCHEFNET_log.LDF") = False Then
                            MsgBox("Não foi possível anexar o banco de dados. Reinicie o Windows e tente novamente.", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                            Return False
                        End If
                    End Try
                End Try
            Else
                Try
                    Dim con As SqlConnection = New SqlConnection(Configuracoes.Config.ConexaoDadosLocal)
                    con.Open()
                    con.Close()
                Catch ex As Exception
                    MsgBox("Servidor local fora do ar. Este programa sera encerrado.", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    Return False
                End Try
            End If

            Return True

        End Function

        ''' <summary>
        ''' TemWEB sends Comando to the web service instead of the local connection; lancarException
        ''' rethrows after logging, and ComMsgErro controls whether the user sees a message.
        ''' </summary>
        Public Shared Function QueryExecuteBD(ByVal Conexao As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False, Optional ByVal ComMsgErro As Boolean = True, Optional ByVal lancarException As Boolean = False) As Boolean

            Dim cn As SqlConnection
            Dim cmd As SqlCommand
            Dim dt As Date
            QueryExecuteBD = False

            'para retornar a última operação em linhas afetadas
            RowsAffected = 0

            Try

                If TemWEB Then

                    Dim ws As New ServicoWebRemoto1.Servico2
                    ClasseFuncoesGerais.ConfiguraProxy(ws)
                    ws.Retorna_Selecao_1_18(Configuracoes.Config.ConfigUserWEB, Configuracoes.Config.ConfigSenhaWEB, Comando, Configuracoes.Config.ConfigLojaWEB)

                Else

                    cn = New SqlConnection(Conexao)
                    ' A local temporary table lives only for this connection's session, so it must
                    ' be created on the same open connection that then runs Comando.
                    cmd = New SqlCommand("CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1))", cn)
                    cmd.CommandTimeout = 0
                    cmd.Connection.Open()
                    cmd.ExecuteNonQuery()

                    ' The command object is reused, keeping its connection and the zero timeout
                    ' for Comando.
                    cmd.CommandText = Comando

                    ClasseFuncoesGerais.GravaLog(Comando, True, False)
                    dt = Now

                    ' ExecuteNonQuery returns the rows touched by INSERT, UPDATE or DELETE and -1
                    ' for other statements, so a plain DDL command leaves RowsAffected at -1.
                    RowsAffected = cmd.ExecuteNonQuery()

                    ' Logs the elapsed time since just before execution, for example
                    ' "Tempo:00:00:01.2500000;Rows=3;OK".
                    ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(dt).ToString & ";Rows=" & RowsAffected & ";OK", False, True)

                    cmd.Connection.Close()

                End If

                QueryExecuteBD = True

            Catch ex As Exception
                If cn IsNot Nothing Then cn.Close()
                Dim Erro As New claErro

                ClasseFuncoesGerais.GravaLog("Tempo:" & DateTime.Now.Subtract(dt).ToString & ";ERRO", False, True)

                ClasseFuncoesGerais.KeyBloqueado(False)
                If TypeOf ex Is System.Net.WebException Then
                    Erro.GravaLogErro(ex, Nothing, "Comando: " & Comando, False)
                    If ComMsgErro Then MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", vbCritical, Configuracoes.Config.paf_nome)
                Else
                    Erro.GravaLogErro(ex, Nothing, "Comando: " & Comando, ComMsgErro)
                End If

                ' Rethrowing after logging lets callers that need the failure handle it
                ' themselves, while the default keeps returning False.
                If lancarException Then Throw ex

            End Try

        End Function

        'function que serve para determinar se o sql server eh 64bits ---
        '                                                                |
        '                                                                v
        Public Shared Function SQLServer64bits() As Boolean

            Dim Ret As Boolean = False
            Dim objUtil As ClasseFuncoesGerais = New ClasseFuncoesGerais

            Try

                ' Reads @@VERSION through the master connection; only a successful read with a
                ' non-empty result can return True.
                If objUtil.RetornaDados("@@VERSION", "", "", Configuracoes.Config.ConexaoMasterTable, False) Then

                    If Not objUtil.Retorno Is Nothing Then

                        Dim RetornoBd As String = objUtil.Retorno(1)

                        ' A version string containing "(X64)", in any case, returns True; any
                        ' other string, or a failure, leaves the result False.
                        If InStr(UCase(RetornoBd), "X64") > 0 Then
                            Ret = True
                            Return Ret
                        Else
                            Ret = False
                            Return Ret
                        End If

                    End If

                End If


            Catch ex As Exception
                ClasseFuncoesGerais.KeyBloqueado(False)
                Dim Erro As New claErro
                ' Errors are logged without a user message and the method falls through to return
                ' False.
                Erro.GravaLogErro(ex, Nothing, "", False)

            End Try

            Return Ret

        End Function

    End Class
End Namespace
