Public Class Texto
    ''' <summary>
    ''' Quoted text for SQL as Conversoes.C_strCampo makes it: tipoCase 1 upper case, 2 lower
    ''' case, 3 as typed, other values upper case; nulo gives null for empty text.
    ''' </summary>
    Public Shared Function banco(ByVal valor As String, Optional ByVal tipoCase As Integer = 1, Optional ByVal nulo As Boolean = False) As String
        Return Conversoes.C_strCampo(valor, nulo, tipoCase)
    End Function

    ''' <summary>
    ''' Removes . , - / \ and : so dates, times, amounts and registration numbers become bare
    ''' digits, e.g. "1.234,56" gives "123456". Nothing gives "".
    ''' </summary>
    Public Shared Function LimparTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        For Each c As String In New String() {".", "\", ",", "-", "/", ":"}
            valor = valor.Replace(c, "")
        Next
        Return valor
    End Function

    ''' <summary>
    ''' Two decimals, cut rather than rounded: "1,239" gives "1,23". Empty gives "0,00".
    ''' </summary>
    Public Shared Function FormataPreco(ByVal Preco As String) As String
        Dim Formatado As String = Nothing
        Try
            If Preco <> "" Then
                Formatado = FormatNumber(Preco, 11)
                Formatado = Mid(Formatado, 1, Formatado.Length - 9)
            Else
                Formatado = "0,00"
            End If
        Catch ex As Exception
            Log.GravaLogErro(ex, Nothing, "Parametro = " & Preco, True)
        End Try
        Return Formatado
    End Function

    Public Shared Function fixo(ByVal valor As String, ByVal tamanho As Integer, ByVal alinhamento As Integer) As String
        Return Conversoes.crtTextoFixo(valor, tamanho, alinhamento)
    End Function

    ''' <summary>
    ''' Number of lines in the text; a last line without a line break counts too.
    ''' </summary>
    Public Shared Function linhas(ByVal valor As String) As Integer
        Dim sr As New IO.StringReader(If(valor, ""))
        While sr.ReadLine() IsNot Nothing
            linhas += 1
        End While
    End Function

    ''' <summary>
    ''' Line number linha, counting from 1; "" past the end.
    ''' </summary>
    Public Shared Function le_linha(ByVal valor As String, ByVal linha As Integer) As String
        Dim sr As New IO.StringReader(If(valor, ""))
        For i As Integer = 1 To linha
            le_linha = sr.ReadLine()
        Next
        If le_linha Is Nothing Then le_linha = ""
    End Function
End Class
