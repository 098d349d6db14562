' Wraps one SQL Server connection that is opened on first use and kept open across calls, so
' several statements can share one session and, optionally, one transaction. Every query method
' starts with AbreConexao; CriaComando builds the shared command from strSQL and, when
' OpenTransection is set, starts the transaction, which each query method then attaches before
' running. ExecutaComando and ExecutaEscalar first create the session temp table #PAFECF_BLOCOVII
' if it is absent, then run the caller's SQL. CommitTransection and RoolbackTransection end the
' transaction and close the connection through FechaConexao. Failures are logged rather than
' thrown, except in TemIdentidade and GetCampos, which rethrow.
Imports System.Data.SqlClient
Imports Util.Texto

Namespace ClassesMisterChefNet
    Public Class claConnection

        ''' <summary>
        ''' Public, and replaced by a new SqlConnection on every reopen after FechaConexao, so a
        ''' reference held outside goes stale once the connection is closed.
        ''' </summary>
        Public sqlConexao As SqlConnection

        Private sqlComando As SqlCommand
        Private sqlTransection As SqlTransaction
        Private sqlDataReader As SqlDataReader
        Private clsGeral As New ClasseFuncoesGerais
        ''' <summary>
        ''' Set only by AbreConexao and cleared only by FechaConexao; while it is True, every call
        ''' reuses the same open connection and its session.
        ''' </summary>
        Private blnOpen As Boolean
        ''' <summary>
        ''' True from CriaTransacao until commit, rollback or close; the query methods read it to
        ''' decide whether to attach sqlTransection to their command.
        ''' </summary>
        Private blnTransectionOpen As Boolean
        Private strSQL As String
        Private ReadOnly strConexao As String

        ''' <summary>
        ''' Read by CriaComando on every command, so it must be set before the first statement for
        ''' that statement to join a transaction.
        ''' </summary>
        Public OpenTransection As Boolean

        Public Sub New()
            strConexao = ClassesMisterChefNet.Configuracoes.Config.ConexaoMDB
        End Sub


        Public Sub New(pStrConexao As String)
            strConexao = pStrConexao
        End Sub

        Public Function AbreConexao() As Boolean

            Try

                ' Returns True both when the connection is opened here and when it was already
                ' open.
                If Not blnOpen Then
                    sqlConexao = New SqlConnection(strConexao)
                    sqlConexao.Open()
                    blnOpen = True
                End If
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                Return False
            End Try
        End Function
        Private Function CriaTransacao() As Boolean

            Try

                ' Guarded so repeated commands within one unit of work share a single transaction
                ' instead of nesting a new one.
                If Not blnTransectionOpen Then
                    sqlTransection = sqlConexao.BeginTransaction
                    blnTransectionOpen = True
                End If
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                Return False
            End Try
        End Function
        Public Function CriaComando() As Boolean
            Try

                ' The command is still built whatever CriaTransacao returns.
                If OpenTransection Then
                    CriaTransacao()
                End If
                ' Uses whatever strSQL holds, so callers assign strSQL before calling.
                sqlComando = New SqlCommand(strSQL, sqlConexao)
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                Return False
            End Try
        End Function
        Public Function ExecutaComando(SQL As String) As Boolean
            Dim dataini As Date
            Dim RowsAffected As Integer
            Try
                If AbreConexao() Then
                    ' Temp tables live per session, and the connection stays open between calls,
                    ' so the table is created once and stays visible to later statements until the
                    ' connection closes.
                    strSQL = " IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL "
                    strSQL &= " CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1)) "
                    If CriaComando() Then
                        If blnTransectionOpen Then sqlComando.Transaction = sqlTransection
                        ClasseFuncoesGerais.GravaLog(SQL, True, False)
                        dataini = Now
                        ' A timeout of 0 lets the command wait without limit.
                        sqlComando.CommandTimeout = 0
                        RowsAffected = sqlComando.ExecuteNonQuery()
                        ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";Rows=" & RowsAffected & ";OK", False, True)
                    End If
                    ' Only this second statement decides the result: True once its command is
                    ' built and it runs without error. If the connection cannot be opened, the
                    ' function ends and returns the default False.
                    strSQL = SQL
                    If CriaComando() Then
                        If blnTransectionOpen Then sqlComando.Transaction = sqlTransection
                        ClasseFuncoesGerais.GravaLog(SQL, True, False)
                        dataini = Now
                        sqlComando.CommandTimeout = 0
                        RowsAffected = sqlComando.ExecuteNonQuery()
                        ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";Rows=" & RowsAffected & ";OK", False, True)
                        Return True
                    End If
                End If
            Catch ex As Exception
                ClasseFuncoesGerais.KeyBloqueado(False)
                ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";ERRO", False, True)
                clsGeral.cErro.GravaLogErro(ex, Me, SQL, False)
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Same two-step flow as ExecutaComando, but the caller's SQL runs with ExecuteScalar and
        ''' its first column of the first row is returned as an Integer.
        ''' </summary>
        Public Function ExecutaEscalar(SQL As String) As Integer
            Dim dataini As Date
            Dim RowsAffected As Integer = 0
            Try
                If AbreConexao() Then
                    strSQL = " IF OBJECT_ID('tempdb..#PAFECF_BLOCOVII') IS NULL "
                    strSQL &= " CREATE TABLE #PAFECF_BLOCOVII (CAMPO1 CHAR(1)) "
                    If CriaComando() Then
                        If blnTransectionOpen Then sqlComando.Transaction = sqlTransection
                        ClasseFuncoesGerais.GravaLog(SQL, True, False)
                        dataini = Now
                        sqlComando.CommandTimeout = 0
                        RowsAffected = sqlComando.ExecuteNonQuery
                        ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";Rows=" & RowsAffected & ";OK", False, True)
                    End If
                    strSQL = SQL
                    If CriaComando() Then
                        If blnTransectionOpen Then sqlComando.Transaction = sqlTransection
                        ClasseFuncoesGerais.GravaLog(SQL, True, False)
                        dataini = Now
                        sqlComando.CommandTimeout = 0
                        ' When the query returns no rows, ExecuteScalar yields Nothing and CInt
                        ' gives 0. A non-numeric value throws and lands in the catch, which also
                        ' returns 0, so 0 does not tell success from failure.
                        RowsAffected = CInt(sqlComando.ExecuteScalar)
                        ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";Rows=" & RowsAffected & ";OK", False, True)
                        Return RowsAffected
                    End If
                End If
            Catch ex As Exception
                ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now.Subtract(dataini).ToString() & ";ERRO", False, True)
                clsGeral.cErro.GravaLogErro(ex, Me, SQL, False)
                Return 0
            End Try
        End Function
        Public Function FechaConexao() As Boolean
            Try

                ' Resetting both flags makes the next AbreConexao build a fresh connection, which
                ' no longer has the temp table or any transaction. Closing a connection with a
                ' pending transaction rolls that transaction back.
                If blnOpen Then
                    sqlConexao.Close()
                    sqlConexao.Dispose()
                    blnOpen = False
                    blnTransectionOpen = False
                End If
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                Return False
            End Try
        End Function

        Public Function CommitTransection() As Boolean
            Try

                If blnTransectionOpen Then
                    ' The connection is closed right after commit, so the next statement opens a
                    ' new session. If OpenTransection is still True, that statement also starts a
                    ' new transaction.
                    sqlTransection.Commit()
                    blnTransectionOpen = False
                    FechaConexao()

                End If
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
            End Try
        End Function

        Public Function RoolbackTransection() As Boolean
            Try

                If blnTransectionOpen Then
                    sqlTransection.Rollback()
                    blnTransectionOpen = False
                    FechaConexao()
                End If
                Return True
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
            End Try
        End Function

        Public Function TemIdentidade(tabela As String) As Boolean
            Dim dt As DataTable
            Try
                ' Matches syscolumns rows whose status has bit 128 (the identity flag) set, joined
                ' to sysobjects by id and filtered by the table name after it passes through
                ' banco. The result is True when at least one such column exists.
                dt = GetDataTable("select c.name from syscolumns c, sysobjects o where c.status & 128 = 128 and o.id = c.id and o.name=" & banco(tabela, 0, False))
                Return dt.Rows.Count > 0
            Catch ex As Exception
                Throw
            End Try
        End Function

        Public Function GetCampos(tabela As String, Optional apelido As String = "") As String
            Dim dtCampos As DataTable
            Dim campos As String
            Dim SQL As String
            Try
                SQL = "SELECT * FROM INFORMATION_SCHEMA.Columns WHERE TABLE_NAME = " & banco(tabela, 0, False) & " ORDER BY COLUMN_NAME"
                dtCampos = GetDataTable(SQL)
                For Each linha As DataRow In dtCampos.Rows
                    If apelido.Length > 0 Then
                        ' Each column gets a leading comma. With apelido "c" and columns ID and
                        ' Nome, the string becomes ",c.[ID] ,c.[Nome] ".
                        campos &= "," & apelido & ".[" & linha("COLUMN_NAME").ToString & "] "
                    Else
                        campos &= ", [" & linha("COLUMN_NAME").ToString & "] "
                    End If
                Next
                ' Drops only the first character, the leading comma. The example above becomes
                ' "c.[ID] ,c.[Nome] ". Without an alias, ", [ID] , [Nome] " becomes " [ID] ,
                ' [Nome] ".
                Return campos.Substring(1, campos.Length - 1)
            Catch ex As Exception
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Returns Nothing when the connection or command cannot be created. On a query error the
        ''' error is shown and Nothing is returned.
        ''' </summary>
        Public Function GetDataTable(SQL As String) As DataTable
            Dim datIni As Date
            Dim Dt As New DataTable()
            Try
                If AbreConexao() Then
                    strSQL = SQL
                    If CriaComando() Then

                        If blnTransectionOpen Then
                            sqlComando.Transaction = sqlTransection
                        End If
                        ClasseFuncoesGerais.GravaLog(SQL, True, False)
                        datIni = Date.Now()
                        Dim pAdapter As New SqlClient.SqlDataAdapter(sqlComando)
                        pAdapter.Fill(Dt)
                        ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now().Subtract(datIni).ToString & ";OK", False, True)
                        Return Dt
                    End If
                End If
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now().Subtract(datIni).ToString & ";Erro" & ex.Message.ToString, False, True)
                Return Nothing
            End Try
        End Function

        Public Function DataReader(SQL As String) As SqlDataReader
            Dim datIni As Date
            Try
                If AbreConexao() Then
                    strSQL = SQL
                    sqlDataReader = Nothing

                    ' Uses its own command instead of CriaComando, so it never starts a
                    ' transaction itself. It only joins one that is already open.
                    Dim Command As New SqlClient.SqlCommand(SQL, sqlConexao)
                    Command.CommandType = CommandType.Text
                    If blnTransectionOpen Then
                        Command.Transaction = sqlTransection
                    End If
                    ClasseFuncoesGerais.GravaLog(SQL, True, False)
                    datIni = Date.Now()
                    ' The open reader is stored and returned to the caller, who must close it
                    ' before other commands run on this shared connection, unless the connection
                    ' string enables multiple active result sets.
                    sqlDataReader = Command.ExecuteReader()
                    ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now().Subtract(datIni).ToString & ";OK", False, True)
                    Return sqlDataReader
                End If
            Catch ex As Exception
                clsGeral.cErro.GravaLogErro(ex, Me, "", True)
                ClasseFuncoesGerais.GravaLog("Tempo:" & Date.Now().Subtract(datIni).ToString & ";Erro" & ex.Message.ToString, False, True)
                Return sqlDataReader
            End Try
        End Function

    End Class

End Namespace
