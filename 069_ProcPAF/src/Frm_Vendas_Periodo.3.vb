Option Strict Off
Option Explicit On
Imports ProcPAF.FuncoesAuxiliares
Imports ProcPAF.VariaveisGlobais
Imports ProcPAF.Util.Conexoes

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form


    Private Function BaseCalculo(ByVal Tributo As String, ByVal Calculo As String, ByVal ComST As Boolean) As String


        Dim ValorCampo As String = "0"
        Try
            ' Without ST only non-F codes carry the base. With ST only code F carries it, and
            ' every other code returns 0.
            If ComST = False Then

                Select Case UCase(Tributo)
                    Case "F"
                        ValorCampo = "0"
                    Case Else
                        ValorCampo = Calculo
                End Select
            Else

                Select Case UCase(Tributo)
                    Case "F"
                        ValorCampo = Calculo
                    Case Else
                        ValorCampo = "0"
                End Select

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function


    Private Function TributoCampo(ByVal Tributo As String, ByVal Aliquota As String, ByVal ComDEL As String) As String


        Dim ValorCampo As String = ""
        Try

            ' A deleted item is always reported as CANC, whatever its tax code. A tax code not
            ' listed below returns an empty string.
            If UCase(ComDEL) = "S" Then
                ValorCampo = "CANC"
                Return ValorCampo
            End If

            Select Case UCase(Tributo)

                Case "T"
                    ' With a comma decimal separator, a rate of 18 is formatted as 18,00 and
                    ' written as 1800. A rate of 100 or more produces more than four digits.
                    ValorCampo = Replace(C_dblCampo(Aliquota).ToString("00.00"), ",", "")

                Case "F"
                    ValorCampo = "F"

                Case "I"
                    ValorCampo = "I"

                Case "CANC"
                    ValorCampo = "CANC"

                Case "DESC"
                    ValorCampo = "DESC"

                Case "N"
                    ValorCampo = "N"

                Case "S"
                    ValorCampo = "ISS"

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function

    Private Function StringConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal Tamanho As Integer, Optional ByVal itemObrigado As Boolean = False, Optional ByVal TamanhoFixo As Boolean = False, Optional ByVal removerEspaco As Boolean = False) As String

        Dim ValorCampo As String = ""


        Try
            Dim quantidadeCampoNecessario As Integer = 0

            '| Aqui estamos removendo quebra de linha, pois não iria serem permitidas em um arquivo de texto |
            Campo = Replace(Campo, vbNullChar, "")
            ' The full Environment.NewLine sequence and any lone line feed or carriage return are removed here.
            Campo = Replace(Campo, Environment.NewLine, "")
            Campo = Replace(Campo, vbCr, "")
            Campo = Replace(Campo, vbLf, "")

            '| Caso exista algum espaço na frente ou no final do campo de texto, deverá ser retirado. |
            If Not IsNothing(Campo) Then
                Campo = Campo.Trim
            End If

            '| Caso o campo esteja vazio, iremos preenche-lo com uma string vazia. |
            If IsNothing(Campo) Then Campo = ""


            If TamanhoFixo Then
                ValorCampo = "|" & Strings.Left(Campo.Trim & Space(Tamanho), Tamanho)
                Return ValorCampo
            End If

            ' Longer values are cut to Tamanho. With removerEspaco, spaces exposed by the cut are
            ' trimmed afterwards, so the field can end up shorter than Tamanho.
            If Len(Campo) > Tamanho Then
                If removerEspaco Then
                    ValorCampo = "|" & Trim(Meio(Campo, 1, Tamanho))
                Else
                    ValorCampo = "|" & Meio(Campo, 1, Tamanho)
                End If
                Return ValorCampo
            End If
            ' Unless TamanhoFixo is set, fields that are not mandatory are not padded and are written as they are.
            If Len(Campo) = Tamanho Or itemObrigado = False Then
                ValorCampo = "|" & Campo
                Return ValorCampo
            End If

            ' A mandatory short value is right-padded with spaces, so AB with Tamanho 5 becomes
            ' |AB followed by three spaces.
            quantidadeCampoNecessario = Tamanho - Len(Campo)
            ValorCampo = "|" & Campo & Space(quantidadeCampoNecessario)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function


    Private Function NumeroConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal Tamanho As String, ByVal itemVirgula As Boolean, Optional ByVal itemObrigado As Boolean = False, Optional ByVal NumDec As Integer = 2) As String

        Dim ValorCampo As String = ""

        Try
            Dim I As Integer = 1
            Dim J As Integer = 1
            Dim tamInteiro As String = String.Empty
            Dim TamDec As String = String.Empty

            ' Tamanho arrives as a String and is converted implicitly under Option Strict Off. The
            ' resulting run of zeros is the custom format that left-pads the integer part to
            ' Tamanho digits.
            For I = 1 To Tamanho
                tamInteiro &= "0"
            Next

            For J = 1 To NumDec
                TamDec &= "0"
            Next

            If Trim(Campo) = "" Then
                If itemObrigado = False Then
                    ValorCampo = "|" & Campo
                Else
                    If itemVirgula = False Then
                        ValorCampo = "|" & C_dblCampo(0).ToString(tamInteiro)
                    Else
                        ' An empty mandatory decimal field is written as Tamanho zeros with the
                        ' comma inserted before the last NumDec digits.
                        ValorCampo = C_dblCampo(Replace(C_dblCampo(0).ToString("0." & TamDec), ",", "")).ToString(tamInteiro)
                        ValorCampo = "|" & Strings.Left(ValorCampo, Len(ValorCampo) - NumDec) & "," & Strings.Right(ValorCampo, NumDec)
                    End If
                End If
            Else
                If itemObrigado = False Then
                    If itemVirgula = False Then
                        ValorCampo = "|" & C_dblCampo(Campo).ToString("0")
                    Else
                        ValorCampo = "|" & C_dblCampo(Campo).ToString("0." & TamDec)
                    End If
                Else
                    If itemVirgula = False Then
                        ValorCampo = "|" & C_dblCampo(Campo).ToString(tamInteiro)
                    Else
                        ' The comma is removed so the decimals become integer digits, which are
                        ' zero-padded to Tamanho and then split again before the last NumDec
                        ' digits. With a comma decimal separator, 12.5 with Tamanho 8 and NumDec 2
                        ' becomes 12,50, then 1250, then 00001250, and is written as |000012,50.
                        ValorCampo = C_dblCampo(Replace(C_dblCampo(Campo).ToString("0." & TamDec), ",", "")).ToString(tamInteiro)
                        ValorCampo = "|" & Strings.Left(ValorCampo, Len(ValorCampo) - NumDec) & "," & Strings.Right(ValorCampo, NumDec)
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function

    Private Function EpoochConverteEFD(ByVal itemReg As String, ByVal NomeCampo As String, ByVal Campo As String, ByVal itemObrigado As Boolean) As String

        Dim ValorCampo As String = ""


        Try

            '| Caso o campo esteja nulo, iremos tratar o retorno conforme o valor de
            '| itemObrigado que define se o item deve obrigatóriamente ter conteúdo. |
            If Campo Is Nothing Or Trim(Campo) = "" Or Trim(Campo) = "null" Then

                '| Caso item não esteja marcado como obrigado, será "preenchido com string vazia". |
                If itemObrigado = False Then
                    ValorCampo = "|"
                Else

                    '| Caso item esteja OBRIGATÓRIO ele será "preenchido" com um espaço em branco de 8 caracteres. |
                    ValorCampo = "|" & Space(8)
                End If
                Return ValorCampo

            End If

            ' Text that is not a date is handled like an empty field, so a mandatory date becomes
            ' eight spaces.
            If IsDate(Campo) = False Then
                If itemObrigado = False Then
                    ValorCampo = "|"
                Else
                    ValorCampo = "|" & Space(8)
                End If
                ' The slicing that follows expects the dd/MM/yyyy layout, which it turns into
                ' ddMMyyyy with no separators.
                Return ValorCampo
            End If
            '| Aqui estamos aplicando a mascara para converter a data conforme solicitado pela especificaçõa do SPED Contrib |
            ValorCampo = "|" & Strings.Left(Campo, 2) & Meio(Campo, 4, 2) & Strings.Right(Campo, 4)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function

    Private Function StringClear(ByVal Campo As String, Optional ByVal IE As Boolean = False) As String

        Dim ValorCampo As String = ""
        Try

            If Campo = Nothing Then
                ValorCampo = ""
                Return ValorCampo

            End If
            If Trim(Campo) = "" Then
                ValorCampo = ""
                Return ValorCampo

            End If
            ' Separators are stripped from document numbers so that only the digits and letters
            ' remain.
            Campo = Replace(Campo, "/", "")
            Campo = Replace(Campo, "-", "")
            Campo = Replace(Campo, "=", "")
            Campo = Replace(Campo, ".", "")

            Campo = Replace(Campo, ",", "")
            ' With IE set, an exempt registration made of only ISENTA or ISENTO comes out empty.
            If Trim(Campo) <> "" And IE Then
                Campo = Replace(UCase(Campo), "ISENTA", "")
                Campo = Replace(UCase(Campo), "ISENTO", "")
            End If

            If Campo <> "" Then
                ValorCampo = UCase(Campo)
            Else
                ValorCampo = Campo
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCampo

    End Function

    Private Function itemCancelado(ByVal itemCancel As String, ByVal ValorCampo As String, Optional ByVal NovoCampo As String = "") As String

        Dim ValorCancelado As String = ""

        Try

            ' Only an upper-case S counts as cancelled here, because this comparison is not
            ' upper-cased like the one in TributoCampo.
            If itemCancel = "S" Then
                ValorCancelado = NovoCampo
            Else
                ValorCancelado = ValorCampo
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return ValorCancelado

    End Function

    ''' <summary>
    ''' Esta função passa para o formStatus os dados
    ''' para que seja atualizado ProgressBar do Item enquanto 
    ''' o SPED esta sendo gerado.
    ''' </summary>
    Private Sub atualizarProgressItem(percent As Decimal)

        RaiseEvent ProgressSPEDItem(percent)

    End Sub


    ''' <summary>
    ''' Esta função passa para o formStatus os dados
    ''' para que seja atualizado ProgressBar do Total enquanto 
    ''' o SPED esta sendo gerado.
    ''' </summary>
    Private Sub atualizarProgressTotal(ByVal message As String, registro As Integer)

        ' The / gives a Double, which is converted to Integer with banker's rounding, so record 3
        ' of 8 gives 37.5 and then 38. quantidadeRegistros must hold a nonzero count before this
        ' runs, because with zero the conversion to Integer throws.
        Dim percentual As Integer = (registro / quantidadeRegistros) * 100
        RaiseEvent ProgressSPEDTotal(message, percentual)

    End Sub

End Class
