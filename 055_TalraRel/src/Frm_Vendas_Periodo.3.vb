' Helpers that turn raw sale values into fields for a delimited text line, plus small mappings of
' tax codes and cancel flags. The Converte functions each return a field that starts with "|", so
' a caller can join the results in order to build one record. BaseCalculo, TributoCampo and
' itemCancelado choose a value from a code, and StringClear strips punctuation from document
' numbers. The functions share no state, and each one catches its own errors, shows the message
' and returns whatever value it held when the error occurred.
Imports TalraRel.FuncoesDados

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The ComST flag swaps which codes keep the base. Without it, code "F" gives "0" and any other
    ''' code gives Calculo. With it, only "F" gives Calculo. For example, Tributo "f" with ComST
    ''' True returns Calculo, because the code is upper-cased before the match.
    ''' </summary>
    Private Function BaseCalculo(ByVal Tributo As String, ByVal Calculo As String, ByVal ComST As Boolean) As String
        BaseCalculo = "0"
        Try
            If Not ComST Then
                Select Case UCase(Tributo)
                    Case "F"
                        BaseCalculo = "0"
                    Case Else
                        BaseCalculo = Calculo
                End Select
            Else
                Select Case UCase(Tributo)
                    Case "F"
                        BaseCalculo = Calculo
                    Case Else
                        BaseCalculo = "0"
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A ComDEL of "S" (any case) wins over every tax code and gives "CANC". A code that matches no
    ''' Case, or is empty, returns "".
    ''' </summary>
    Private Function TributoCampo(ByVal Tributo As String, ByVal Aliquota As String, ByVal ComDEL As String) As String
        TributoCampo = ""
        Dim dblAliquota As Double
        Try
            If UCase(ComDEL) = "S" Then
                TributoCampo = "CANC"
                Exit Function
            End If
            Select Case UCase(Tributo)
                Case "T"
                    dblAliquota = C_dblCampo(Aliquota)
                    ' The rate is formatted with two integer and two decimal digits, and any comma
                    ' is then removed. For example, 7 gives "07,00" and then "0700" under a
                    ' culture that uses a decimal comma. Under a culture that uses a decimal
                    ' point, "07.00" is returned unchanged.
                    TributoCampo = Replace(dblAliquota.ToString("00.00"), ",", "")
                Case "F"
                    TributoCampo = "F"
                Case "I"
                    TributoCampo = "I"
                Case "CANC"
                    TributoCampo = "CANC"
                Case "DESC"
                    TributoCampo = "DESC"
                Case "N"
                    TributoCampo = "N"
                Case "S"
                    TributoCampo = "ISS"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every result starts with the field separator "|". A text longer than Tamanho is cut. A text
    ''' that is exactly Tamanho long, or not mandatory, is kept as is. Only a shorter mandatory text,
    ''' or any text with TamanhoFixo, is padded with spaces.
    ''' </summary>
    Private Function StringConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal Tamanho As Integer, _
                                       Optional ByVal itemObrigado As Boolean = False, Optional ByVal TamanhoFixo As Boolean = False) As String
        StringConverteEFD = ""
        Try
            Dim itemEspa As Integer = 0
            ' Null characters and line breaks are removed first so that a field cannot split the
            ' output line.
            Campo = Replace(Campo, Chr(0), "")
            Campo = Replace(Campo, vbCr, "")
            Campo = Replace(Campo, vbLf, "")
            If Not IsNothing(Campo) Then
                Campo = Campo.Trim
            End If
            If IsNothing(Campo) Then
                Campo = ""
            End If
            If TamanhoFixo = True Then
                StringConverteEFD = "|" & Microsoft.VisualBasic.Left(Campo.Trim & Space(Tamanho), Tamanho)
                Exit Function
            End If

            If Len(Campo) > Tamanho Then
                StringConverteEFD = "|" & Meio(Campo, 1, Tamanho)
                Exit Function
            ElseIf ((Len(Campo) = Tamanho) Or (Not itemObrigado)) Then
                StringConverteEFD = "|" & Campo
                Exit Function
            End If
            ' Only a mandatory text shorter than Tamanho reaches this point. For example, "ABC"
            ' with Tamanho 5 becomes "|ABC  ".
            itemEspa = Tamanho - Len(Campo)
            StringConverteEFD = "|" & Campo & Space(itemEspa)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' sTam is a mask of Tamanho zeros and sDec is a mask of NumDec zeros. An empty optional field
    ''' returns "|" with the text unchanged. A filled optional field is only rounded, to an integer
    ''' or to NumDec decimals, with no padding. A mandatory field is zero-padded to Tamanho digits,
    ''' and those digits include the decimals.
    ''' </summary>
    Private Function NumeroConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal Tamanho As String, ByVal itemVirgula As Boolean, _
                                       Optional ByVal itemObrigado As Boolean = False, Optional ByVal NumDec As Integer = 2) As String
        Dim sTam, sDec As String
        Dim iTam, iDec As Integer
        Dim fCampo, vCampo As Double
        NumeroConverteEFD = ""

        Try
            iTam = 1
            iDec = 1
            ' Tamanho arrives as text. If it is not numeric, CInt throws and the function returns
            ' "".
            For iTam = 1 To CInt(Tamanho)
                sTam = sTam & "0"
            Next
            For iDec = 1 To NumDec
                sDec = sDec & "0"
            Next
            If Trim(Campo) = "" Then
                If Not itemObrigado Then
                    NumeroConverteEFD = "|" & Campo
                    Exit Function
                End If
                If Not itemVirgula Then
                    vCampo = C_dblCampo(0)
                    NumeroConverteEFD = "|" & vCampo.ToString(sTam)
                Else
                    vCampo = C_dblCampo(0)
                    ' A mandatory empty decimal field comes out as Tamanho zeros with the comma
                    ' put back before the last NumDec digits, as a filled one.
                    fCampo = C_dblCampo(Replace(vCampo.ToString("0." & sDec), ",", ""))
                    NumeroConverteEFD = fCampo.ToString(sTam)
                    NumeroConverteEFD = "|" & Microsoft.VisualBasic.Left(NumeroConverteEFD, Len(NumeroConverteEFD) - NumDec) & "," & Microsoft.VisualBasic.Right(NumeroConverteEFD, NumDec)
                End If
                Exit Function
            End If

            If Not itemObrigado Then
                If Not itemVirgula Then
                    fCampo = C_dblCampo(Campo)
                    NumeroConverteEFD = "|" & fCampo.ToString("0")
                Else
                    fCampo = C_dblCampo(Campo)
                    NumeroConverteEFD = "|" & fCampo.ToString("0." & sDec)
                End If

                Exit Function
            End If
            If Not itemVirgula Then
                fCampo = C_dblCampo(Campo)
                NumeroConverteEFD = "|" & fCampo.ToString(sTam)
            Else
                fCampo = C_dblCampo(Campo)
                ' Rounding to NumDec places and dropping the comma turns the value into a whole
                ' number of hundredths (when NumDec is 2). That number is then padded and the
                ' comma is put back. For example, 12.5 with Tamanho 8 and NumDec 2 gives "12,50",
                ' then 1250, then "00001250" and finally "|000012,50" under a culture with a
                ' decimal comma.
                vCampo = C_dblCampo(Replace(fCampo.ToString("0." & sDec), ",", ""))
                NumeroConverteEFD = vCampo.ToString(sTam)
                NumeroConverteEFD = "|" & Microsoft.VisualBasic.Left(NumeroConverteEFD, Len(NumeroConverteEFD) - NumDec) & "," & Microsoft.VisualBasic.Right(NumeroConverteEFD, NumDec)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' An empty, "null" or non-date text gives "|" when optional, or "|" plus eight spaces when
    ''' mandatory, so the mandatory field keeps its width. A valid date joins its first two
    ''' characters, a two-character middle piece and its last four characters, with no separators.
    ''' </summary>
    Private Function EpoochConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal itemObrigado As Boolean) As String
        EpoochConverteEFD = ""
        Try
            If (Campo Is Nothing) Or (Trim(Campo) = "") Or (Trim(Campo) = "null") Then
                If Not itemObrigado Then
                    EpoochConverteEFD = "|"
                    Exit Function
                End If
                EpoochConverteEFD = "|" & Space(8)

                Exit Function
            End If
            If Not IsDate(Campo) Then
                If Not itemObrigado Then
                    EpoochConverteEFD = "|"
                    Exit Function
                End If
                EpoochConverteEFD = "|" & Space(8)
                Exit Function
            End If
            EpoochConverteEFD = "|" & Microsoft.VisualBasic.Left(Campo, 2) & Meio(Campo, 4, 2) & Microsoft.VisualBasic.Right(Campo, 4)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Removes the characters / - = . and the comma, then upper-cases what is left; spaces inside
    ''' the text stay. For example, "12.345-6" gives "123456". With IE set, the words "ISENTA" and
    ''' "ISENTO" are also removed, so an exempt registration can come back empty.
    ''' </summary>
    Private Function StringClear(ByVal Campo As String, Optional ByVal IE As Boolean = False) As String
        StringClear = ""
        Try
            ' In VB an empty string compares equal to Nothing, so both empty and null input leave
            ' here.
            If Campo = Nothing Then
                StringClear = ""
                Exit Function
            End If
            If Trim(Campo) = "" Then
                StringClear = ""
                Exit Function
            End If
            Campo = Replace(Campo, "/", "")
            Campo = Replace(Campo, "-", "")
            Campo = Replace(Campo, "=", "")
            Campo = Replace(Campo, ".", "")
            Campo = Replace(Campo, ",", "")
            If (Trim(Campo) <> "") And IE Then
                Campo = Replace(UCase(Campo), "ISENTA", "")
                Campo = Replace(UCase(Campo), "ISENTO", "")
            End If


            If Campo <> "" Then
                StringClear = UCase(Campo)
                Exit Function
            End If
            StringClear = Campo
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Only an exact, upper-case "S" counts as cancelled. In that case NovoCampo, which defaults to
    ''' "", replaces the value, while any other flag keeps ValorCampo.
    ''' </summary>
    Private Function itemCancelado(ByVal itemCancel As String, ByVal ValorCampo As String, Optional ByVal NovoCampo As String = "") As String
        itemCancelado = ""
        Try
            If itemCancel = "S" Then
                itemCancelado = NovoCampo
                Exit Function
            End If
            itemCancelado = ValorCampo
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
