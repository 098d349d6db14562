' Reads and writes the OlhoNoImposto rate table and the settings in OlhoNoImpostoDownload, read
' from its first row, over a SqlConnection supplied by the caller. Deletar empties the rate table,
' Inserir adds one row per call, and GravarDataDownload sets the file name and the server's
' current time on the settings. The four Get methods open the connection when it is not open and
' read with CommandBehavior.CloseConnection, so they leave it closed. Deletar, Inserir and
' GravarDataDownload never open it, so a caller mixing them must reopen the connection before each
' write.
Imports System.Text
Imports System.Data.SqlClient

Namespace ClassesMisterChefNet
Public Class OlhoNoImpostoDAL
    ''' <summary>
    ''' Removes every row, with no filter. The connection must already be open, because
    ''' ExecuteNonQuery throws on a closed connection.
    ''' </summary>
    Public Sub Deletar(ByVal con As SqlConnection)
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        sqlStr = "DELETE FROM OlhoNoImposto"
        sqlCmm = New SqlCommand(sqlStr.ToString, con)
        sqlCmm.ExecuteNonQuery()
    End Sub

    Public Sub Inserir(ByVal pOlhoNoImposto As OlhoNoImposto, ByVal con As SqlConnection)
        Dim sqlCmm As SqlCommand
        Dim sqlStr As New StringBuilder

        sqlStr.AppendLine()
        sqlStr.AppendLine("INSERT INTO [OlhoNoImposto]")
        sqlStr.AppendLine("   ([Codigo]")
        sqlStr.AppendLine("   ,[Ex]")
        sqlStr.AppendLine("   ,[Tabela]")
        sqlStr.AppendLine("   ,[AliqNac]")
        sqlStr.AppendLine("   ,[AliqImp]")
        sqlStr.AppendLine("   ,[0.0.1])")
        sqlStr.AppendLine("VALUES(")
        ' The integer fields are spliced into the text as literals; only C001 travels as a
        ' parameter.
        sqlStr.AppendLine("    " + pOlhoNoImposto.Codigo.ToString())
        sqlStr.AppendLine("   ," + pOlhoNoImposto.EX.ToString())
        sqlStr.AppendLine("   ," + pOlhoNoImposto.Tabela.ToString())
        ' Decimal.ToString follows the current culture, so under a comma-decimal culture 12,5
        ' would be read by SQL as two separate values. The Replace turns it into 12.5.
        sqlStr.AppendLine("   ," + pOlhoNoImposto.AliqNac.ToString().Replace(",", "."))
        sqlStr.AppendLine("   ," + pOlhoNoImposto.AliqImp.ToString().Replace(",", "."))
        sqlStr.AppendLine("   ,@C001")
        sqlStr.AppendLine("   )")
        sqlCmm = New SqlCommand(sqlStr.ToString, con)
        ' A Nothing C001 is stored as an empty string rather than NULL.
        sqlCmm.Parameters.AddWithValue("@C001", If(pOlhoNoImposto.C001, ""))
        sqlCmm.ExecuteNonQuery()
    End Sub

    Public Function GetDataUltimoDownload(ByVal con As SqlConnection) As String
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        sqlStr = "SELECT TOP 1 ISNULL([DataDownload], '') AS DataDownload FROM OlhoNoImpostoDownload"

        Dim ret = ""
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        sqlCmm = New SqlCommand(sqlStr, con)
        ' TOP 1 yields at most one row; with none, the loop never runs and the empty string is
        ' returned. Closing the reader also closes the connection.
        Dim reader As SqlDataReader = sqlCmm.ExecuteReader(System.Data.CommandBehavior.CloseConnection)
        While reader.Read
            ret = reader.Item(0).ToString()
        End While
        reader.Close()

        Return ret
    End Function

    Public Function GetSiteDownload(ByVal con As SqlConnection) As String
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        sqlStr = "SELECT TOP 1 [Site] FROM OlhoNoImpostoDownload"

        Dim ret = ""
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        sqlCmm = New SqlCommand(sqlStr, con)
        Dim reader As SqlDataReader = sqlCmm.ExecuteReader(System.Data.CommandBehavior.CloseConnection)
        While reader.Read
            ' Site has no ISNULL, but a NULL still comes back as an empty string because
            ' DBNull.ToString returns one.
            ret = reader.Item(0).ToString()
        End While
        reader.Close()

        Return ret
    End Function

    Public Function GetNomeArquivoDownload(ByVal con As SqlConnection) As String
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        sqlStr = "SELECT TOP 1 ISNULL([NomeArquivo], '') AS NomeArquivo FROM OlhoNoImpostoDownload"

        Dim ret = ""
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        sqlCmm = New SqlCommand(sqlStr, con)
        Dim reader As SqlDataReader = sqlCmm.ExecuteReader(System.Data.CommandBehavior.CloseConnection)
        While reader.Read
            ret = reader.Item(0).ToString()
        End While
        reader.Close()

        Return ret
    End Function

    Public Function GetOlhoNoImpostoDownload(ByVal con As SqlConnection) As OlhoNoImpostoDownload
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        sqlStr = "SELECT TOP 1 [Site], ISNULL([NomeArquivo], '') AS NomeArquivo, ISNULL([DataDownload], '') AS DataDownload FROM OlhoNoImpostoDownload"

        Dim ret = New OlhoNoImpostoDownload
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        sqlCmm = New SqlCommand(sqlStr, con)
        Dim reader As SqlDataReader = sqlCmm.ExecuteReader(System.Data.CommandBehavior.CloseConnection)
        ' With no row, the returned object keeps all three properties as Nothing rather than empty
        ' strings.
        While reader.Read
            ret.Site = reader.Item(0).ToString()
            ret.NomeArquivo = reader.Item(1).ToString()
            ret.DataDownload = reader.Item(2).ToString()
        End While
        reader.Close()

        Return ret
    End Function

    Public Sub GravarDataDownload(ByVal obj As OlhoNoImpostoDownload, ByVal con As SqlConnection)
        Dim sqlCmm As SqlCommand
        Dim sqlStr As String = ""

        ' Updates every row of the table, and the date comes from the server clock, so obj.Site
        ' and obj.DataDownload are ignored.
        sqlStr = "UPDATE OlhoNoImpostoDownload SET [NomeArquivo] = @NomeArquivo, [DataDownload] = GETDATE()"
        sqlCmm = New SqlCommand(sqlStr.ToString, con)
        sqlCmm.Parameters.AddWithValue("@NomeArquivo", If(obj.NomeArquivo, ""))
        sqlCmm.ExecuteNonQuery()
    End Sub
End Class
End Namespace
