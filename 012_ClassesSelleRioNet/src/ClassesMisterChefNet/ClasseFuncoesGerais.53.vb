' Looks up one row by running a SQL command and copies named columns of its first row into result
' values. The command runs either through the remote service method Retorna_Selecao_1_18, which
' returns a DataSet, or directly against SQL Server through a data reader. ProcuraCampos1 and
' ProcuraCampos first clear the shared Retorno fields, write the values found into them and return
' whether a row existed. ProcuraCampos1a keeps no shared state and hands its value back in a
' GenericReturn. On the direct path, GravaLog records the SQL text before execution and the
' elapsed time afterwards.
Imports System.Data.SqlTypes
Imports ClassesMisterChefNet.Configuracoes.Config
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Web
Imports System.Security.Cryptography
Imports System.DirectoryServices
Imports Microsoft.Win32
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraEditors
Imports DevExpress.Data
Imports ClassesMisterChefNet.IntegracaoNFe

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais


        ''' <summary>
        ''' Returns True only when the command yields at least one row. Retorno1 then holds column
        ''' Campo1 of that first row, or keeps the value ZeraRetorno1 set when the column is DBNull.
        ''' Callers must read Retorno1 before the next lookup clears it. Exceptions are caught and
        ''' logged here, so a failure also returns False.
        ''' </summary>
        Public Function ProcuraCampos1(ByVal Campo1 As String, ByVal Conexao As String, ByVal Comando As String, Optional ByVal TemWEB As Boolean = False) As Boolean

            Dim cConn As SqlClient.SqlConnection
            Dim cComm As SqlClient.SqlCommand
            Dim cRead As SqlClient.SqlDataReader

            Dim serviceWeb As ClassesMisterChefNet.ServicoWebRemoto1.Servico2
            Dim dsCampos As DataSet

            Dim Sucesso As Boolean = False
            Dim TempoExecucao1 As Date

            ' Clears Retorno1 first so that a miss, a null column or an error never leaves the
            ' value from an earlier call behind.
            ZeraRetorno1()

            Try

                If TemWEB = True Then

                    serviceWeb = New ClassesMisterChefNet.ServicoWebRemoto1.Servico2

                    dsCampos = New DataSet

                    ' The configured web user, password and store are sent along with the raw SQL
                    ' text. Only the first table of the returned DataSet is read, so the empty
                    ' DataSet created just above is simply replaced.
                    dsCampos = serviceWeb.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)

                    ' With zero rows Sucesso stays False and Retorno1 keeps its cleared value.
                    If dsCampos.Tables(0).Rows.Count = 0 Then

                    Else

                        ' An empty column name skips the read but still counts as success, so the
                        ' call can serve as a plain existence test.
                        If Not Campo1 = "" Then
                            ' A DBNull column is not copied, yet the row still counts as found and
                            ' the method returns True.
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo1)) Then
                                Retorno1 = dsCampos.Tables(0).Rows(0).Item(Campo1)
                            End If
                        End If

                        Sucesso = True

                    End If

                    If Not dsCampos Is Nothing Then
                        dsCampos.Dispose()
                    End If

                Else

                    'Cria conn e command com os dados da conexão e o comando SQL
                    cConn = New SqlClient.SqlConnection(Conexao)
                    cComm = New SqlClient.SqlCommand(Comando, cConn)
                    ' A timeout of 0 makes the command wait without limit for the server.
                    cComm.CommandTimeout = 0

                    'Abre a conexão
                    cConn.Open()

                    ' The SQL text is logged before execution, and the start time is taken right
                    ' after, so the logged duration covers only ExecuteReader.
                    GravaLog(Comando, True, False)
                    TempoExecucao1 = Now()

                    'Executa o comando Sql
                    cRead = cComm.ExecuteReader

                    ' The ";OK" suffix marks a normal finish. The catch block writes the same line
                    ' ending in ";ERRO".
                    GravaLog("Tempo:" & Date.Now.Subtract(TempoExecucao1).ToString & ";OK", False, True)

                    'Faz a leitura dos dados
                    If cRead.Read() = False Then
                    Else

                        If Not Campo1 = "" Then
                            If Not IsDBNull(cRead.Item(Campo1)) Then
                                Retorno1 = cRead.Item(Campo1)
                            End If
                        End If

                        Sucesso = True

                    End If

                    ' Only the first row is consumed. Any further rows are discarded when the
                    ' reader closes.
                    If Not cRead.IsClosed Then cRead.Close()
                    If cConn.State = ConnectionState.Open Then cConn.Close()

                End If

            Catch Exc As System.Exception

                ' The catch block calls KeyBloqueado(False) before and after it logs the elapsed
                ' time, and only then reports the error.
                KeyBloqueado(False)

                GravaLog("Tempo:" & Date.Now.Subtract(TempoExecucao1).ToString & ";ERRO", False, True)

                KeyBloqueado(False)

                ' Network failures reaching the web service get a message box for the user and are
                ' logged with the last argument False. Any other exception is logged with True. In
                ' both cases Sucesso stays False.
                If TypeOf Exc Is System.Net.WebException Then
                    cErro.GravaLogErro(Exc, Me, "Comando: " & Comando, False)
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Else
                    cErro.GravaLogErro(Exc, Me, "Comando: " & Comando, True)
                End If

            End Try

            ' The result is assigned through the function name, so the value set above is returned
            ' even after a caught exception.
            ProcuraCampos1 = Sucesso

        End Function

        ''' <summary>
        ''' Unlike ProcuraCampos1, this has no Try block, so exceptions reach the caller. An empty
        ''' campo1 returns at once without running the command. A missing row and a DBNull column
        ''' both leave result.Retorno1 as GenericReturn constructed it, and nothing tells the two
        ''' cases apart.
        ''' </summary>
        Public Function ProcuraCampos1a(ByVal campo1 As String, ByVal connString As String, ByVal comandoSql As String, ByVal TemWEB As Boolean) As Helpers.GenericReturn

            Dim result As New Helpers.GenericReturn
            Dim TempoExecucao1 As Date

            If campo1 = "" Then
                Return result
            End If

            If TemWEB = True Then

                Dim serviceWeb As ClassesMisterChefNet.ServicoWebRemoto1.Servico2 = New ClassesMisterChefNet.ServicoWebRemoto1.Servico2
                Dim ds As DataSet = serviceWeb.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, comandoSql, ConfigLojaWEB)

                ' AndAlso stops the check when there are no rows, so Rows(0) is never read on an
                ' empty table.
                If ds.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(0).Rows(0).Item(campo1)) Then
                    result.Retorno1 = ds.Tables(0).Rows(0).Item(campo1)
                End If

            Else

                ' The Using blocks dispose the command and connection, which closes the
                ' connection, even when an exception propagates out.
                Using conn As New SqlClient.SqlConnection(connString)

                    Using Comm As New SqlClient.SqlCommand(comandoSql, conn)
                        Comm.CommandTimeout = 0

                        conn.Open()

                        ' The SQL text and the execution time are logged the same way as in
                        ' ProcuraCampos1.
                        GravaLog(comandoSql, True, False)
                        TempoExecucao1 = Now()

                        'Executa o comando Sql
                        Dim sqldr As SqlDataReader = Comm.ExecuteReader

                        GravaLog("Tempo:" & Date.Now.Subtract(TempoExecucao1).ToString & ";OK", False, True)

                        'Faz a leitura dos dados
                        If sqldr.Read() Then
                            If Not IsDBNull(sqldr.Item(campo1)) Then
                                result.Retorno1 = sqldr.Item(campo1)
                            End If
                        End If

                    End Using

                End Using

            End If

            Return result

        End Function

        ''' <summary>
        ''' Column names map by position to Retorno1 through Retorno10, and an empty name skips that
        ''' slot. Conexao and Comando are optional only in signature, so callers pass them by name.
        ''' For example, with Campo1 set to "Nome", the other names empty, TemWEB set to True and
        ''' one matching row, Retorno1 receives that row's Nome value, Retorno2 through Retorno10
        ''' stay cleared, and the method returns True.
        ''' </summary>
        Public Function ProcuraCampos(ByVal Campo1 As String, ByVal Campo2 As String, ByVal Campo3 As String, ByVal Campo4 As String, ByVal Campo5 As String, ByVal Campo6 As String, Optional ByVal Campo7 As String = "", Optional ByVal Campo8 As String = "", Optional ByVal Campo9 As String = "", Optional ByVal Campo10 As String = "", Optional ByVal Conexao As String = "", Optional ByVal Comando As String = "", Optional ByVal TemWEB As Boolean = False) As Boolean

            Dim cConn As SqlClient.SqlConnection
            Dim cComm As SqlClient.SqlCommand
            Dim cRead As SqlClient.SqlDataReader

            Dim serviceWeb As ClassesMisterChefNet.ServicoWebRemoto1.Servico2
            Dim dsCampos As DataSet

            Dim Sucesso As Boolean = False
            Dim TempoExecucao1 As Date

            ' All ten result slots are cleared up front, so slots not requested in this call never
            ' carry values from an earlier lookup.
            ZeraRetornos10()
            ' FTPFlexivel.ExisteRegistro starts as True and becomes False only when the query
            ' returns no row. An exception therefore leaves it True while the method returns
            ' False.
            FTPFlexivel.ExisteRegistro = True

            Try

                If TemWEB = True Then

                    serviceWeb = New ClassesMisterChefNet.ServicoWebRemoto1.Servico2

                    dsCampos = New DataSet

                    dsCampos = serviceWeb.Retorna_Selecao_1_18(ConfigUserWEB, ConfigSenhaWEB, Comando, ConfigLojaWEB)

                    If dsCampos.Tables(0).Rows.Count = 0 Then
                        ' No row on the web path: the flag is cleared and Sucesso stays False.
                        FTPFlexivel.ExisteRegistro = False
                    Else

                        If Not Campo1 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo1)) Then
                                Retorno1 = dsCampos.Tables(0).Rows(0).Item(Campo1)
                            End If
                        End If

                        If Not Campo2 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo2)) Then
                                Retorno2 = dsCampos.Tables(0).Rows(0).Item(Campo2)
                            End If
                        End If

                        If Not Campo3 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo3)) Then
                                Retorno3 = dsCampos.Tables(0).Rows(0).Item(Campo3)
                            End If
                        End If

                        If Not Campo4 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo4)) Then
                                Retorno4 = dsCampos.Tables(0).Rows(0).Item(Campo4)
                            End If
                        End If

                        If Not Campo5 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo5)) Then
                                Retorno5 = dsCampos.Tables(0).Rows(0).Item(Campo5)
                            End If
                        End If

                        If Not Campo6 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo6)) Then
                                Retorno6 = dsCampos.Tables(0).Rows(0).Item(Campo6)
                            End If
                        End If

                        If Not Campo7 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo7)) Then
                                Retorno7 = dsCampos.Tables(0).Rows(0).Item(Campo7)
                            End If
                        End If

                        If Not Campo8 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo8)) Then
                                Retorno8 = dsCampos.Tables(0).Rows(0).Item(Campo8)
                            End If
                        End If

                        If Not Campo9 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo9)) Then
                                Retorno9 = dsCampos.Tables(0).Rows(0).Item(Campo9)
                            End If
                        End If

                        If Not Campo10 = "" Then
                            If Not IsDBNull(dsCampos.Tables(0).Rows(0).Item(Campo10)) Then
                                Retorno10 = dsCampos.Tables(0).Rows(0).Item(Campo10)
                            End If
                        End If

                        ' Success and the existence flag are set only after every requested column
                        ' has been copied. A missing column name throws before this point and goes
                        ' to the catch block.
                        Sucesso = True
                        FTPFlexivel.ExisteRegistro = True

                    End If

                    If Not dsCampos Is Nothing Then
                        dsCampos.Dispose()
                    End If

                Else

                    'Cria conn e command com os dados da conexão e o comando SQL
                    cConn = New SqlClient.SqlConnection(Conexao)
                    cComm = New SqlClient.SqlCommand(Comando, cConn)
                    ' As in ProcuraCampos1, the command may run without time limit.
                    cComm.CommandTimeout = 0

                    'Abre a conexão
                    cConn.Open()

                    GravaLog(Comando, True, False)
                    TempoExecucao1 = Now()

                    'Executa o comando Sql
                    cRead = cComm.ExecuteReader

                    GravaLog("Tempo:" & Date.Now.Subtract(TempoExecucao1).ToString & ";OK", False, True)

                    'Faz a leitura dos dados
                    If cRead.Read() = False Then
                        ' No row on the direct path: same outcome as the empty DataSet case above.
                        FTPFlexivel.ExisteRegistro = False
                    Else

                        If Not Campo1 = "" Then
                            If Not IsDBNull(cRead.Item(Campo1)) Then
                                Retorno1 = cRead.Item(Campo1)
                            End If
                        End If

                        If Not Campo2 = "" Then
                            If Not IsDBNull(cRead.Item(Campo2)) Then
                                Retorno2 = cRead.Item(Campo2)
                            End If
                        End If

                        If Not Campo3 = "" Then
                            If Not IsDBNull(cRead.Item(Campo3)) Then
                                Retorno3 = cRead.Item(Campo3)
                            End If
                        End If

                        If Not Campo4 = "" Then
                            If Not IsDBNull(cRead.Item(Campo4)) Then
                                Retorno4 = cRead.Item(Campo4)
                            End If
                        End If

                        If Not Campo5 = "" Then
                            If Not IsDBNull(cRead.Item(Campo5)) Then
                                Retorno5 = cRead.Item(Campo5)
                            End If
                        End If

                        If Not Campo6 = "" Then
                            If Not IsDBNull(cRead.Item(Campo6)) Then
                                Retorno6 = cRead.Item(Campo6)
                            End If
                        End If

                        If Not Campo7 = "" Then
                            If Not IsDBNull(cRead.Item(Campo7)) Then
                                Retorno7 = cRead.Item(Campo7)
                            End If
                        End If

                        If Not Campo8 = "" Then
                            If Not IsDBNull(cRead.Item(Campo8)) Then
                                Retorno8 = cRead.Item(Campo8)
                            End If
                        End If

                        If Not Campo9 = "" Then
                            If Not IsDBNull(cRead.Item(Campo9)) Then
                                Retorno9 = cRead.Item(Campo9)
                            End If
                        End If

                        If Not Campo10 = "" Then
                            If Not IsDBNull(cRead.Item(Campo10)) Then
                                Retorno10 = cRead.Item(Campo10)
                            End If
                        End If

                        Sucesso = True
                        FTPFlexivel.ExisteRegistro = True

                    End If

                    ' The connection is closed only when it is still open after the row has been
                    ' read.
                    If Not cRead.IsClosed Then cRead.Close()
                    If cConn.State = ConnectionState.Open Then cConn.Close()

                End If

            Catch Exc As System.Exception

                ' The elapsed time is logged with ";ERRO" for failures, matching the ";OK" line
                ' written after a normal execution.
                GravaLog("Tempo:" & Date.Now.Subtract(TempoExecucao1).ToString & ";ERRO", False, True)

                KeyBloqueado(False)

                ' Error handling matches ProcuraCampos1, except that KeyBloqueado(False) is called
                ' only once.
                If TypeOf Exc Is System.Net.WebException Then
                    cErro.GravaLogErro(Exc, Me, "Comando: " & Comando, False)
                    MsgBox("Sem comunicação com o Web Service. Verifique as configurações da rede!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Else
                    cErro.GravaLogErro(Exc, Me, "Comando: " & Comando, True)
                End If

            End Try

            ' Returns False for a missing row or any caught exception. FTPFlexivel.ExisteRegistro
            ' tells the two cases apart only when a query actually completed.
            ProcuraCampos = Sucesso

        End Function

    End Class

End Namespace
