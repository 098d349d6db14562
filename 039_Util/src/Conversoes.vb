Imports System.Runtime.CompilerServices

Namespace Conversoes

    ''' <summary>
    ''' Turns typed values into the literals that the callers concatenate into T-SQL, and pads text
    ''' and numbers to fixed widths for printed and exported lines. Callers reach the members both
    ''' as Util.Conversoes.Converters.X and as Util.Conversoes.X; the C# callers write crtNumero,
    ''' C_numCampo and C_fixoCampo after the text.
    ''' </summary>
    Public Module Converters

#Region "Numeros"

        ''' <summary>
        ''' "1.234,56" becomes 1234.56. Nothing or blank gives 0.
        ''' </summary>
        <Extension()>
        Public Function crtNumero(ByVal Texto As String) As String
            Try
                If Texto = Nothing Then Return "0"
                If Trim(Texto) = "" Then Return "0"
                Texto = Replace(Texto, ".", "")
                Texto = Replace(Texto, ",", ".")
                crtNumero = Numero_Sql(Texto)
            Catch ex As Exception
                Log.GravaLogErro(ex, Nothing, "Parametro = " & Texto, True)
            End Try
        End Function

        Public Function Formata_Numerico_Dados(ByVal Texto As String) As String
            Return crtNumero(Texto)
        End Function

        ''' <summary>
        ''' As crtNumero, but Nothing or blank gives null.
        ''' </summary>
        Public Function crtNumeroNullo(ByVal Texto As String) As String
            If Texto = Nothing OrElse Texto.Trim = "" Then Return "null"
            Return crtNumero(Texto)
        End Function

        Public Function Formata_Numerico_Nulo_Dados(ByVal Texto As String) As String
            Return crtNumeroNullo(Texto)
        End Function

        ''' <summary>
        ''' Lets through only a sign, digits and a dot, so nothing else reaches the SQL text.
        ''' </summary>
        Private Function Numero_Sql(ByVal Texto As String) As String
            Dim Valor As Decimal
            Dim Estilo As Globalization.NumberStyles = Globalization.NumberStyles.AllowLeadingWhite Or Globalization.NumberStyles.AllowTrailingWhite Or Globalization.NumberStyles.AllowLeadingSign Or Globalization.NumberStyles.AllowDecimalPoint
            If Not Decimal.TryParse(Texto, Estilo, Globalization.CultureInfo.InvariantCulture, Valor) Then
                Throw New FormatException("Valor numérico inválido.")
            End If
            Return Texto
        End Function

        ''' <summary>
        ''' Comma-decimal text for SQL without a check: "1.234,56" becomes "1234.56". Nothing or
        ''' blank gives "0", or null with ComNull.
        ''' </summary>
        <Extension()>
        Public Function C_numCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False) As String
            Try
                If Campo = Nothing OrElse Trim(Campo) = "" Then
                    If ComNull Then Return "null"
                    Return "0"
                End If
                Campo = Replace(Campo, ".", "")
                Campo = Replace(Campo, ",", ".")
                Return Campo
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Nothing or blank gives 0; other text is read by CDbl in the current culture.
        ''' </summary>
        Public Function CDbl2(ByVal Texto As String) As Double
            Try
                If Texto = Nothing Then Return 0
                If Texto.Trim = "" Then Return 0
                Return CDbl(Texto)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function CDblMister(ByVal Texto As String) As Double
            Return CDbl2(Texto)
        End Function

        ''' <summary>
        ''' True when the number has a fractional part: "1,5" gives True, "2" and "2,000" False.
        ''' </summary>
        Public Function VerificaDecimais(ByVal Texto As String) As Boolean
            Return CDbl2(Texto) <> Int(CDbl2(Texto))
        End Function

        Public Function C_dblCampo(ByVal Campo As String) As Double
            Try
                If Campo = Nothing Then Return 0
                If Trim(Campo) = "" Then Return 0
                Return CDbl(Campo)
            Catch ex As Exception
                Log.GravaLogErro(ex, Nothing, "Parametro = " & Campo, True)
            End Try
        End Function

        Public Function C_decCampo(ByVal Campo As String) As Decimal
            Try
                If Campo = Nothing Then Return 0
                If Trim(Campo) = "" Then Return 0
                Return Convert.ToDecimal(Campo)
            Catch ex As Exception
                Log.GravaLogErro(ex, Nothing, "Parametro = " & Campo, True)
            End Try
        End Function

        ''' <summary>
        ''' Three decimals in the current culture, e.g. "1,5" gives "1,500".
        ''' </summary>
        Public Function FormataDecimal3(ByVal Valor As String) As String
            Try
                If Trim(Valor) = "" Then Return "0,000"
                Return FormatNumber(Valor, 3)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

#End Region

#Region "Textos"

        ''' <summary>
        ''' Quoted text for SQL: single quotes and NUL are removed and, unless ComCRH34, double
        ''' quotes too. TipoCase 1 upper case, 2 lower case, 3 as typed, any other upper case.
        ''' Nothing or empty gives '' or, with ComNull, null.
        ''' </summary>
        Public Function C_strCampo(ByVal Campo As String, Optional ByVal ComNull As Boolean = False, Optional ByVal TipoCase As Integer = 1, Optional ByVal ComCRH34 As Boolean = False) As String
            Try
                If Campo = Nothing Then
                    If ComNull Then Return "null"
                    Return "''"
                End If
                Campo = Replace(Campo, "'", "")
                Campo = Replace(Campo, Chr(0), "")
                If Not ComCRH34 Then Campo = Replace(Campo, Chr(34), "")
                Select Case TipoCase
                    Case 2
                        Return "'" + Campo.ToLower + "'"
                    Case 3
                        Return "'" + Campo + "'"
                    Case Else
                        Return "'" + Campo.ToUpper + "'"
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function crtTexto(ByVal Texto As String) As String
            Return C_strCampo(Texto)
        End Function

        Public Function crtTextoNullo(ByVal Texto As String) As String
            Return C_strCampo(Texto, True)
        End Function

        Public Function Formata_Texto_Dados(ByVal Texto As String, Optional ByVal ComNull As Boolean = False, Optional ByVal TipoCase As Integer = 1) As String
            Return C_strCampo(Texto, ComNull, TipoCase)
        End Function

        Public Function Formata_Texto_Dados_Minusculo(ByVal Texto As String) As String
            Return C_strCampo(Texto, False, 2)
        End Function

        Public Function Formata_Texto_Nulo(ByVal Texto As String) As String
            Return C_strCampo(Texto, True)
        End Function

        ''' <summary>
        ''' C_strCampo with the case rule first: crtTextoTP(Texto, 3) keeps the text as typed.
        ''' </summary>
        Public Function crtTextoTP(ByVal Texto As String, ByVal TipoCase As Integer, Optional ByVal ComNull As Boolean = False) As String
            Return C_strCampo(Texto, ComNull, TipoCase)
        End Function

        ''' <summary>
        ''' A number when the value is one, otherwise quoted text; empty gives null with ComNull.
        ''' </summary>
        Public Function Formata_Variant_Dados(ByVal Valor As String, Optional ByVal ComNull As Boolean = False) As String
            If Valor = Nothing OrElse Trim(Valor) = "" Then Return If(ComNull, "null", "''")
            If IsNumeric(Valor) Then Return crtNumero(Valor)
            Return crtTexto(Valor)
        End Function

        ''' <summary>
        ''' A field of a data row as text (Nothing for DBNull) or, with C_Sql, as the SQL literal of
        ''' its column type: BIT, DATETIME, SMALLDATETIME, the text types, any other as a number.
        ''' </summary>
        Public Function C_dsNullCampo(ByVal Dr As DataRow, ByVal Campo As String, Optional ByVal C_Sql As Boolean = False, Optional ByVal TipoCampo As String = "") As String
            Try
                Dim Sequencia As String = Nothing
                If Not IsDBNull(Dr(Campo)) Then Sequencia = Dr(Campo)
                If Not C_Sql Then Return Sequencia
                Select Case UCase(TipoCampo)
                    Case "BIT"
                        If IsDBNull(Dr(Campo)) Then Return crtBooleano(False)
                        Return crtBooleano(Sequencia)
                    Case "DATETIME"
                        Return crtdtHora(Sequencia)
                    Case "SMALLDATETIME"
                        Return crtData(Sequencia)
                    Case "NVARCHAR", "CHAR", "NCHAR", "NTEXT", "TEXT", "VARCHAR"
                        Return crtTextoNullo(Sequencia)
                End Select
                Return crtNumeroNullo(Sequencia)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

#End Region

#Region "Booleanos"

        Public Function crtBooleano(ByVal Valor As Boolean) As Integer
            If Valor Then Return 1
            Return 0
        End Function

        Public Function Formata_Booelano_Dados(ByVal Valor As Boolean) As Integer
            Return crtBooleano(Valor)
        End Function

        ''' <summary>
        ''' 1 or 0 for a bit column. Nothing, DBNull or blank gives 0, or null with ComNull.
        ''' </summary>
        Public Function C_boolCampo(ByVal Campo As Object, Optional ByVal ComNull As Boolean = False) As String
            Try
                If Campo Is Nothing OrElse IsDBNull(Campo) OrElse Trim(Campo.ToString) = "" Then
                    If ComNull Then Return "null"
                    Return "0"
                End If
                Return CStr(crtBooleano(CBool(Campo)))
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Nothing or blank gives False; other text goes through CBool.
        ''' </summary>
        Public Function CBool2(ByVal Texto As String) As Boolean
            Try
                If Texto = Nothing Then Return False
                If Texto.Trim = "" Then Return False
                Return CBool(Texto)
            Catch ex As Exception
                Log.GravaLogErro(ex, Nothing, "Parametro = " & Texto, True)
            End Try
        End Function

        Public Function CBoolMister(ByVal Texto As String) As Boolean
            Return CBool2(Texto)
        End Function

#End Region

#Region "Datas"

        ''' <summary>
        ''' True for text that is a date from 01/01/1900 on.
        ''' </summary>
        Private Function DataValida(ByVal Texto As String) As Boolean
            If Texto = Nothing Then Return False
            If Not IsDate(Texto) Then Return False
            Return CDate(Texto) >= DateValue("01/01/1900")
        End Function

        ''' <summary>
        ''' 'yyyy-M-d' for SQL, or null for no date or a date before 1900.
        ''' </summary>
        Public Function crtData(ByVal Texto As String) As String
            Try
                If Not DataValida(Texto) Then Return "null"
                Return "'" & CDate(Texto).Year & "-" & CDate(Texto).Month & "-" & CDate(Texto).Day & "'"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function C_dateCampo(Optional ByVal Campo As String = Nothing) As String
            Return crtData(Campo)
        End Function

        ''' <summary>
        ''' '' for empty text, otherwise as crtData.
        ''' </summary>
        Public Function Formata_Data_Dados(ByVal texto As String) As String
            If texto = "" Then Return "''"
            Return crtData(texto)
        End Function

        Public Function Formata_Data_Dados_ST(ByVal Texto As String, Optional ByVal Delimitador As String = "-", Optional ByVal ZerosEsquerda As Boolean = False) As String
            Try
                If Not DataValida(Texto) Then Return "null"
                Delimitador = Replace(Delimitador, "'", "''")
                If Not ZerosEsquerda Then
                    Return "'" & CDate(Texto).Year & Delimitador & CDate(Texto).Month & Delimitador & CDate(Texto).Day & "'"
                End If
                Return "'" & CDate(Texto).Year & Delimitador & CDate(Texto).Month.ToString("00") & Delimitador & CDate(Texto).Day.ToString("00") & "'"
            Catch ex As Exception
                Log.GravaLogErro(ex, Nothing, "Parametro = " & Texto, True)
            End Try
        End Function

        ''' <summary>
        ''' 'yyyy-MM-dd HH:mm:ss' for SQL. Text of up to 10 characters holds no time and gets the
        ''' current one. No date or a date before 1900 gives null.
        ''' </summary>
        Public Function crtdtHora(ByVal Texto As String) As String
            Return Formata_DataHora_Dados_ST(Texto)
        End Function

        Public Function C_hourCampo(ByVal Campo As String) As String
            Return Formata_DataHora_Dados_ST(Campo)
        End Function

        Public Function Formata_Data_Hora_Dados(ByVal Texto As String) As String
            Return Formata_DataHora_Dados_ST(Texto)
        End Function

        Public Function Formata_DataHora_Dados_ST(ByVal Texto As String, Optional ByVal Delimitador As String = "-") As String
            Try
                If Not DataValida(Texto) Then Return "null"
                Delimitador = Replace(Delimitador, "'", "''")
                Dim Data As Date = CDate(Texto)
                Dim Dia As String = Data.Year & Delimitador & Data.Month.ToString("00") & Delimitador & Data.Day.ToString("00")
                If Texto.Length > 10 Then
                    Return "'" & Dia & " " & Data.Hour.ToString("00") & ":" & Data.Minute.ToString("00") & ":" & Data.Second.ToString("00") & "'"
                End If
                Return "'" & Dia & " " & Now.ToLongTimeString & "'"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' For values copied from a datetime column: with a time of day as crtdtHora, without as
        ''' crtData.
        ''' </summary>
        Public Function crtOptionalData(ByVal Texto As String) As String
            If DataValida(Texto) AndAlso CDate(Texto).TimeOfDay.Ticks <> 0 Then Return crtdtHora(Texto)
            Return crtData(Texto)
        End Function

        Public Function Formata_DataRelatorios_Dados_ST(ByVal texto As String, ByVal Hora As String) As String
            Try
                If Not IsDate(texto) Then Return "null"
                If CDate(texto) < DateValue("01/01/1900") Then Return "null"
                Return "'" & CDate(texto).Year & "-" & CDate(texto).Month & "-" & CDate(texto).Day & " " & Replace(Hora, "'", "''") & "'"
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' dd/MM/yyyy, or yyyy-MM-dd when Invertido; "" for no date or a date up to 01/01/1900.
        ''' </summary>
        Public Function CDate2(ByVal Texto As String, Optional ByVal Invertido As Boolean = False) As String
            Try
                If Texto = Nothing Then Return ""
                If Not IsDate(Texto) Then Return ""
                If CDate(Texto) <= DateValue("01/01/1900") Then Return ""
                If Invertido Then Return CDate(Texto).Year & "-" & CDate(Texto).Month.ToString("00") & "-" & CDate(Texto).Day.ToString("00")
                Return CDate(Texto).Day.ToString("00") & "/" & CDate(Texto).Month.ToString("00") & "/" & CDate(Texto).Year
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function C_Date(ByVal Texto As String, Optional ByVal Invertido As Boolean = False) As String
            Return CDate2(Texto, Invertido)
        End Function

        ''' <summary>
        ''' The time in the culture's long form, or the word null for no date.
        ''' </summary>
        Public Function CHora2(ByVal Texto As String) As String
            Try
                If Texto = Nothing Then Return "null"
                If Not IsDate(Texto) Then Return "null"
                If CDate(Texto) <= DateValue("01/01/1900") Then Return "null"
                Return CDate(Texto).ToLongTimeString
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function C_Hora(ByVal Texto As String) As String
            Return CHora2(Texto)
        End Function

        ''' <summary>
        ''' A SQL date literal such as '2024-03-05 14:00:00' back as dd/MM/yyyy, with ComHora
        ''' followed by HH:mm:ss; "" for no date.
        ''' </summary>
        Public Function Formata_Data_US_To_BR(ByVal Texto As String, Optional ByVal ComHora As Boolean = False) As String
            Texto = Replace(Texto, "'", "")
            If Not IsDate(Texto) Then Return ""
            Return CDate(Texto).ToString(If(ComHora, "dd\/MM\/yyyy HH:mm:ss", "dd\/MM\/yyyy"))
        End Function

#End Region

#Region "Tamanho fixo"

        ''' <summary>
        ''' Cuts or pads Texto to exactly Tamanho characters. Alinhamento 1 left, 2 centred,
        ''' 3 right; any other value left.
        ''' </summary>
        Public Function crtTextoFixo(ByVal Texto As String, ByVal Tamanho As Integer, Optional ByVal Alinhamento As Integer = 1) As String
            Try
                If Texto Is Nothing Then Texto = ""
                If Tamanho <= 0 Then Return ""
                If Texto.Length >= Tamanho Then Return Texto.Substring(0, Tamanho)
                Select Case Alinhamento
                    Case 2
                        Dim Esquerda As Integer = (Tamanho - Texto.Length) \ 2
                        Return (Space(Esquerda) & Texto).PadRight(Tamanho)
                    Case 3
                        Return Texto.PadLeft(Tamanho)
                    Case Else
                        Return Texto.PadRight(Tamanho)
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function Formata_Texto_Fixo(ByVal Texto As String, ByVal Tamanho As Integer, Optional ByVal Alinhamento As Integer = 1) As String
            Return crtTextoFixo(Texto, Tamanho, Alinhamento)
        End Function

        <Extension()>
        Public Function C_fixoCampo(ByVal Texto As String, ByVal Tamanho As Integer, ByVal Alinhamento As Integer) As String
            Return crtTextoFixo(Texto, Tamanho, Alinhamento)
        End Function

        ''' <summary>
        ''' The number with Inteiros digits before the decimal separator, zeros in front, and
        ''' Decimais digits after it: ("3", 2, 0) gives "03", ("18", 2, 2) gives "18,00".
        ''' </summary>
        Public Function crtNumeroFixo(ByVal Valor As String, ByVal Inteiros As Integer, ByVal Decimais As Integer) As String
            Try
                Dim Formato As String = New String("0"c, Math.Max(Inteiros, 1))
                If Decimais > 0 Then Formato &= "." & New String("0"c, Decimais)
                Return Format(CDbl2(Valor), Formato)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End Function

        Public Function Formata_Numero_Fixo(ByVal Valor As String, ByVal Inteiros As Integer, ByVal Decimais As Integer) As String
            Return crtNumeroFixo(Valor, Inteiros, Decimais)
        End Function

#End Region

    End Module

End Namespace
