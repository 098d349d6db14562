' Reads a weight from a serial scale and returns it as text with a comma before the decimal
' digits, or "" when nothing usable arrives. The parameterless overload takes port, speed, parity
' and protocol from Config and passes them to the four-argument overload. That overload writes
' Chr(5), reads through HardwareCommunicator.ReadHardware, and hands the raw text to one of two
' parsers chosen by protocol name. Both parsers drop Chr(2), Chr(3) and Chr(5), gather digits,
' build the decimal string, and blank any value that c_double finds zero or below.
Imports ClassesSelleRioNet.Configuracoes


Public Module Balanca
    Public Function LeituraBalanca() As String
        Return LeituraBalanca(Config.Config_Balanca_Porta, _
                              Config.Config_Balanca_Bits_Segundos, _
                              Config.Config_Balanca_Paridade, _
                              Config.Config_Balanca_Protocolo)
    End Function

    Public Function LeituraBalanca(ByVal PortaBalanca As String, _
                                   ByVal BitsSegundos As String, _
                                   ByVal Paridade As String, _
                                   ByVal Protocolo As String) As String

        Dim resultRead As String = ""

        Try
            ' Asks for 50 characters at one stop bit; Paridade fills the parity slot, which
            ' ReadHardwareArgs parses as an integer.
            Dim parameters = New ReadHardwareArgs(50, PortaBalanca, BitsSegundos, Paridade, IO.Ports.StopBits.One)
            parameters.CommandBeforeRead = Chr(5)

            resultRead = HardwareCommunicator.ReadHardware(parameters)

            ' The name is trimmed and upper-cased before comparing, so " rs232 alternativo" also
            ' selects the alternative parser; any other name, an empty one included, uses the
            ' standard parser.
            Select Case Protocolo.Trim.ToUpper

                Case "RS232 ALTERNATIVO"
                    resultRead = TratarResultadoRS232Alternativo(resultRead)

                Case Else
                    resultRead = TratarResultadoRS232Padrao(resultRead)

            End Select

        Catch ex As Exception
            ' Any failure in the read or in parsing, such as a CDbl or Insert exception, ends as
            ' "".
            resultRead = ""
        End Try
        
        Return resultRead
        
    End Function

    Private Function TratarResultadoRS232Padrao(ByVal resultRead As String) As String

        resultRead = Replace(resultRead, Chr(2), "")
        resultRead = Replace(resultRead, Chr(3), "")
        resultRead = Replace(resultRead, Chr(5), "")
        resultRead = resultRead.Trim()

        Dim resultRead2 As String = ""

        ' Every digit is kept wherever it appears, so digits from separate fields are joined into
        ' one run.
        For i As Integer = 0 To resultRead.Length - 1
            If Char.IsDigit(resultRead.Chars(i)) Then
                resultRead2 += resultRead.Chars(i)
            End If
        Next

        Dim strRetorno As String = ""

        If resultRead2.Length > 0 Then
            ' CDbl parses the built text under the current culture, and the Double becomes text
            ' again on assignment; with a comma-decimal culture, "012345" gives "012,345", then
            ' 12.345, returned as "12,345".
            Select Case resultRead2.Length
                Case 4
                    strRetorno = CDbl(Left(resultRead2, 1) & "," & Right(resultRead2, 3))

                Case 5
                    strRetorno = CDbl(Left(resultRead2, 2) & "," & Right(resultRead2, 3))

                Case 6
                    strRetorno = CDbl(Left(resultRead2, 3) & "," & Right(resultRead2, 3))

                Case 7
                    ' Seven digits keep only the first four: "1234567" gives "1,234".
                    strRetorno = CDbl(Left(resultRead2, 1) & "," & Mid(resultRead2, 2, 3))

                Case Else
                    ' Case Else sees lengths of 1 to 3, or 8 and more; eight or more join the
                    ' first three digits with the last three.
                    If resultRead2.Length > 6 Then
                        strRetorno = CDbl(Left(resultRead2, 3) & "," & Right(resultRead2, 3))
                    Else
                        ' With three digits, "123" becomes "12,3".
                        strRetorno = CDbl(Left(resultRead2, 2) & "," & Mid(resultRead2, 3, 3))
                    End If



            End Select
        End If

        resultRead = ""
        If (Not strRetorno = "") Then
            resultRead = strRetorno
        End If

        If Util.Numero.c_double(resultRead.Trim()) <= 0 Then
            resultRead = ""
        End If

        Return resultRead

    End Function

    Private Function TratarResultadoRS232Alternativo(ByVal resultRead As String) As String

        resultRead = Replace(resultRead, Chr(2), "")
        resultRead = Replace(resultRead, Chr(3), "")
        resultRead = Replace(resultRead, Chr(5), "")
        resultRead = resultRead.Trim()

        Dim resultRead2 As String = ""

        For i As Integer = 0 To resultRead.Length - 1

            ' Only the first run of numeric characters is kept: characters before it are skipped
            ' and the first non-numeric one after it ends the loop, so "P 01250 kg" gives "01250".
            If IsNumeric(resultRead.Chars(i)) Then

                resultRead2 += resultRead.Chars(i)

            ElseIf Not String.IsNullOrWhiteSpace(resultRead2) Then

                Exit For

            End If

        Next

        Dim strRetorno As String = ""

        ' The comma goes before the last three digits, so "01250" becomes "01,250"; with fewer
        ' than three digits the index is negative, Insert throws, and LeituraBalanca returns "".
        strRetorno = resultRead2.Insert(resultRead2.Length - 3, ",")

        resultRead = ""
        If (Not strRetorno = "") Then
            resultRead = strRetorno
        End If

        If Util.Numero.c_double(resultRead.Trim()) <= 0 Then
            resultRead = ""
        End If

        Return resultRead

    End Function


End Module
