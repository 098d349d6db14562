' Holds one SqlConnection built from a connection string and runs SQL text through it, logging
' each command and its elapsed time through Log. dr opens the connection and hands back a live
' reader, leaving the connection open for the caller to close with fecha. ds fills a DataSet and
' execute runs a non-query; both close the connection in Finally. Errors are logged by all three,
' but only execute rethrows them.
Imports System.Data.SqlClient
Public Class Banco

    Dim cn As SqlConnection
    Public Shared fileConfig As String = "c:\ms\dravedex\dravedex.ini"
    ' Connection strings, server and database names of the program's bases (central, local
    ' offline, Access copy), set by the program's configuration when it starts.
    Public Shared redeServer, redeLocal, redeAccess As String
    Public Shared nameServer, nameOffline, nameAccess, dataServer, dataOffline As String
    Sub New(ByVal cnStr As String)
        abre(cnStr)
    End Sub

    ''' <summary>
    ''' Only sets the connection string, without opening it; because cn is built once, a later call
    ''' cannot change the string.
    ''' </summary>
    Private Sub abre(ByVal cnStr As String)
        Try
            If cn Is Nothing Then
                cn = New SqlConnection
                cn.ConnectionString = cnStr
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Sub fecha()
        Try
            ' Closing only an open connection makes repeated fecha calls harmless.
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Public Function dr(ByVal cmd As String) As SqlDataReader
        Dim sqlCmd As SqlCommand
        Dim reader As SqlDataReader
        Dim tempo As Date
        Try
            sqlCmd = New SqlCommand(cmd, cn)
            ' A timeout of 0 lets the command wait without limit.
            sqlCmd.CommandTimeout = 0
            ' Open throws if the connection is already open, for example while a reader from an
            ' earlier dr is still unclosed; fecha must come first.
            sqlCmd.Connection.Open()

            Log.GravaLog(cmd, True, False)
            tempo = Now
            reader = sqlCmd.ExecuteReader
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";OK", False, True)
            dr = reader
        Catch ex As Exception
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";ERRO", False, True)
            Log.GravaLogErro(ex, Me, "", True)
        End Try
    End Function

    Public Function ds(ByVal cmd As String, Optional ByVal web As Boolean = False) As DataSet
        Dim sqlCmd As New SqlCommand
        Dim sqlAdapt As New SqlDataAdapter
        Dim sqlDS As New DataSet
        Dim tempo As Date
        Try
            sqlCmd.Connection = cn
            sqlCmd.CommandText = cmd
            sqlCmd.CommandTimeout = 0
            sqlAdapt.SelectCommand = sqlCmd

            Log.GravaLog(cmd, True, False)
            tempo = Now
            ' Fill opens the closed connection itself and closes it again afterwards.
            sqlAdapt.Fill(sqlDS)
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";OK", False, True)
            ds = sqlDS
        Catch ex As Exception
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";ERRO", False, True)
            Log.GravaLogErro(ex, Me, "", True)
        Finally
            sqlAdapt.Dispose()
            sqlDS.Dispose()
            fecha()
        End Try
    End Function

    Public Function execute(ByVal cmd As String, Optional ByVal web As Boolean = False) As Boolean
        Dim sqlCmd As SqlCommand
        Dim tempo As Date
        Try
            sqlCmd = New SqlCommand(cmd, cn)
            sqlCmd.CommandTimeout = 0
            sqlCmd.Connection.Open()
            Log.GravaLog(cmd, True, False)
            tempo = Now
            sqlCmd.ExecuteNonQuery()
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";OK", False, True)
            execute = True
        Catch ex As Exception
            Log.GravaLog("Tempo:" & DateTime.Now.Subtract(tempo).ToString & ";ERRO", False, True)
            Log.GravaLogErro(ex, Me, "", True)
            ' Unlike dr and ds, execute rethrows, and Finally still closes the connection; True is
            ' returned only when ExecuteNonQuery completed.
            Throw ex
        Finally
            fecha()

        End Try
    End Function
End Class
