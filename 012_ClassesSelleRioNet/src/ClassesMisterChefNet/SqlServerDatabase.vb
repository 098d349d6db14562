' Holds a connection string and runs a query, turning each result row into a T with
' ObjectHelper.GetAsList. Each RunQuery call opens its own connection.
Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
    Public Class SqlServerDatabase

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Dim _connectionString As String

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>
        ''' The Using blocks dispose the reader, the command and the connection even when the query
        ''' or the mapping throws; Overridable lets subclasses replace how queries run.
        ''' </summary>
        Public Overridable Function RunQuery(Of T)(ByVal query As String) As List(Of T)
            Dim lista As New List(Of T)

            Using conn As New SqlConnection(ConnectionString)

                conn.Open()

                Using command As New SqlCommand(query, conn)

                    Using reader As SqlDataReader = command.ExecuteReader()

                        lista.AddRange(ObjectHelper.GetAsList(Of T)(reader))

                    End Using

                End Using

                conn.Close()

            End Using

            Return lista
        End Function

    End Class

End Namespace
