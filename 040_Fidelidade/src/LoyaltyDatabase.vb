' Reads from and writes to a SQL Server customer database through ADO.NET, and turns user-typed
' numbers and dates into SQL literal text. ConsultaPt uses crtNumero to check a customer code
' before it looks up that customer's points, and stores the result in the public field
' clPontoFidelidade. RetornaDataSet fills a DataSet from a query, and ComandoExcuta runs a
' statement that returns no rows. Every method catches its own exceptions and shows them in a
' message box, so a caller only sees the default return value.
Imports System.Data.SqlClient

Public Class LoyaltyDatabase

    Public clPontoFidelidade As String
    Public dtSource As String
    Public dtBase As String
    Public userID As String
    Public pwdID As String
    Public ConexaoBD As String
    Public RemotoBD As Boolean

    Public Function ConsultaPt(ByVal ConnBD As String, ByVal Codigo As String, ByVal Remoto As Boolean) As Boolean

        ConsultaPt = False
        ' Resets the field so that a failed lookup leaves "0" (the String form of 0) rather than
        ' the previous customer's points.
        clPontoFidelidade = 0
        Try
            Dim codigoNumero As String = crtNumero(Codigo)
            Dim valorCodigo As Double
            ' Only text that parses as an invariant-culture number gets concatenated into the
            ' query below.
            If Not Double.TryParse(codigoNumero, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, valorCodigo) Then
                Return False
            End If
            If ComCLS.ProcuraCampoBD1("Pontos", ConnBD, "SELECT [Pontos] FROM [Clientes] WHERE [Código] = " & codigoNumero, False, True) = False Then
                Return False
            End If
            ' Retorno1 is read straight after ProcuraCampoBD1 returns True, so it holds the value
            ' from that lookup.
            clPontoFidelidade = ComCLS.Retorno1
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Public Function RetornaDataSet(ByVal StringConnR As String, ByVal Comando As String, ByVal Remoto As Boolean) As DataSet
        Try
            Dim varDataSetM As DataSet

            Dim varConnM As SqlConnection

            Dim varComandM As SqlCommand

            Dim varSqlDataM As SqlDataAdapter

            varConnM = New SqlConnection
            varComandM = New SqlCommand
            varSqlDataM = New SqlDataAdapter
            varDataSetM = New DataSet

            varConnM.ConnectionString = StringConnR

            varComandM.Connection = varConnM
            varComandM.CommandText = Comando
            ' A timeout of 0 lets the query run with no time limit.
            varComandM.CommandTimeout = 0

            varSqlDataM.SelectCommand = varComandM
            ' Fill opens the closed connection itself and closes it again once it has read the
            ' data.
            varSqlDataM.Fill(varDataSetM)
            varConnM.Dispose()
            varComandM.Dispose()
            varSqlDataM.Dispose()
            varConnM.Close()
            RetornaDataSet = varDataSetM
            varDataSetM.Dispose()

        Catch ex As Exception
            ' On an exception the function returns Nothing.
            MsgBox(ex.Message)
        End Try
    End Function

    Public Function ComandoExcuta(ByVal ConnBD As String, ByVal Comando As String, ByVal Remoto As Boolean) As Boolean

        Dim cConnexao As SqlConnection = Nothing
        Dim cComando As SqlCommand
        Dim Retornocomando As Integer

        ComandoExcuta = False

        Try
            cConnexao = New SqlConnection(ConnBD)
            cComando = New SqlCommand(Comando, cConnexao)
            cComando.CommandTimeout = 0
            cComando.Connection.Open()
            ' The count of affected rows is not checked, so a statement that changes zero rows
            ' still returns True.
            Retornocomando = cComando.ExecuteNonQuery
            cComando.Connection.Close()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs on both success and failure, so the connection is released either way.
            If cConnexao IsNot Nothing Then cConnexao.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Treats periods as thousands separators and the comma as the decimal mark: "1.234,56" becomes
    ''' "1234.56", "12.5" becomes "125", and null or blank text becomes "0".
    ''' </summary>
    Public Function crtNumero(ByVal Texto As String) As String
        Try
            If Texto = vbNullString Then
                crtNumero = "0"
                Exit Function
            End If
            If Texto.Trim = "" Then
                crtNumero = "0"
            Else
                Texto = Replace(Texto, ".", "")
                Texto = Replace(Texto, ",", ".")
                crtNumero = Texto
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns a quoted yyyy-MM-dd HH:mm:ss literal, or the unquoted word null when the text is
    ''' empty, is not a date, or is earlier than 1900.
    ''' </summary>
    Public Function crtHrData(ByVal Texto As String) As String
        Try
            If Texto = vbNullString Then
                crtHrData = "null"
                Exit Function
            End If
            If Not IsDate(Texto) Then
                crtHrData = "null"
                Exit Function
            End If
            If CDate(Texto) < DateValue("01/01/1900") Then
                crtHrData = "null"
                Exit Function
            End If
            ' Text of up to 10 characters is taken to be a date only, so the current time is
            ' appended in the culture's long time format.
            If Texto.Length <= 10 Then
                crtHrData = "'" & CDate(Texto).Year & "-" & CDate(Texto).Month.ToString("00") & "-" & CDate(Texto).Day.ToString("00") & Space(1) & _
                Now.ToLongTimeString & "'"
            Else
                crtHrData = "'" & CDate(Texto).Year & "-" & CDate(Texto).Month.ToString("00") & "-" & CDate(Texto).Day.ToString("00") & Space(1) & _
                CDate(Texto).Hour.ToString("00") & ":" & CDate(Texto).Minute.ToString("00") & ":" & CDate(Texto).Second.ToString("00") & "'"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
