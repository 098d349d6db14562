' Holds the program's shared state and helpers: one Live service client, the license flags, the
' Live credentials, and functions that turn field values into SQL literal text. ValidaLicense
' reads a fixed-width license string by character position through Meio. It checks that string
' against the machine's disk serial, an expiry date and an execution count. On success it fills
' Config and the Live user, password and interval used by later calls. The conversion helpers log
' any exception through ComCLS and then return their type's default value.
Imports System.Data.SqlClient
Imports ClassesSelleRioNet.Configuracoes
Imports SegurancaSelleRio

Module Modulo
    ''' <summary>
    ''' Win32 Sleep pauses the calling thread for the given number of milliseconds, which freezes
    ''' the UI if it is called from that thread.
    ''' </summary>
    Declare Sub Sleep Lib "Kernel32" (ByVal dwMilliseconds As Integer)


    Public ComCLS As New ClassesSelleRioNet.ClasseFuncoesGerais
    ''' <summary>
    ''' Created when the module is first used, through the configuration-based constructor, so a
    ''' missing or ambiguous endpoint configuration fails at that moment.
    ''' </summary>
    Public ComLive As New Global.Live.Live.Service.LiveSoapClient
    Public Licenca_Live As Boolean
    Public Licenca_Revenda As Boolean
    ''' <summary>
    ''' Filled by ValidaLicense, and Tempo_Live holds an interval in milliseconds as text.
    ''' </summary>
    Public User_Live As String, Pass_Live As String, Tempo_Live As String

    ''' <summary>
    ''' Empty or blank text gives 0. Text that CDbl cannot parse is logged and also gives 0, the
    ''' default Double returned when the Try block ends without a Return.
    ''' </summary>
    Function C_dblCampo(ByVal Campo As String) As Double
        Try
            If Campo = Nothing Then Return 0
            If Trim(Campo) = "" Then Return 0
            Return CDbl(Campo)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Each failed check shows a message and leaves the result False, so only a string that passes
    ''' every check in order returns True. The Config fields set before the expiry check stay set
    ''' even when a later check fails.
    ''' </summary>
    Function ValidaLicense(ByVal iRET As String) As Boolean

        ValidaLicense = False

        Try

            Dim dcriptografia As New ClasseCriptografia
            Dim chave1 As String

            chave1 = dcriptografia.RetornaSerialHD()

            ' Characters 1131 to 1230 must match the disk serial, compared without regard to case
            ' or surrounding spaces.
            If UCase(chave1) <> Trim(UCase(Modulo.Meio(iRET, 1131, 100))) Then
                MsgBox("A chave de segurança 1 (" & chave1 & ")  encontrada no seu computador não confere com a da sua licença (" & Trim(UCase(Mid(iRET, 1131, 100))) & "), entre em contato com seu revendedor !", MsgBoxStyle.Critical, "Live")
                Exit Function
            End If

            Config.ConfigLicenca = Modulo.Meio(iRET, 1, 10).Trim
            Config.CaixaNumero = C_dblCampo(Modulo.Meio(iRET, 11, 2).Trim)
            ' The terminal number is the cashier number plus 31, so a field of 02 gives cashier 2
            ' and terminal 33.
            Config.TerminalNumero = C_dblCampo(Modulo.Meio(iRET, 11, 2).Trim) + 31

            ' The date at position 1331 is parsed by CDate under the current culture. Text that is
            ' not a date throws, is logged, and the function returns False.
            If Now.Date > CDate(Trim(Modulo.Meio(iRET, 1331, 10))) Then
                MsgBox("Data de execução expirada !" & vbCr & "É necessário autenticar novamente !", MsgBoxStyle.Critical, "Live")
                Exit Function
            End If

            ' Rejects the license once the count at 1351 has reached the limit at 1361; for
            ' example, 10 runs against a limit of 10 is rejected.
            If C_dblCampo(Modulo.Meio(iRET, 1351, 10).Trim) >= C_dblCampo(Modulo.Meio(iRET, 1361, 10).Trim) Then
                MsgBox("Numero máximo de execuções expirado !" & vbCr & "É necessário autenticar novamente !", MsgBoxStyle.Critical, "Live")
                Exit Function
            End If

            If Trim(Modulo.Meio(iRET, 1881, 10)) = "" Then
                Licenca_Revenda = False
            Else
                Licenca_Revenda = Trim(Modulo.Meio(iRET, 1881, 10))
            End If

            ' The text is converted to Boolean on assignment, so it must read as a Boolean value
            ' such as True or False. Any other text makes the conversion throw, and the catch
            ' leaves the result False.
            If Trim(Modulo.Meio(iRET, 2791, 10)) <> "" Then
                Licenca_Live = Trim(Modulo.Meio(iRET, 2791, 10))
            Else
                MsgBox("Licença de live não encontrada !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Not Licenca_Live Then
                MsgBox("Licença de live não encontrada !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Trim(Modulo.Meio(iRET, 2801, 10)) <> "" Then
                User_Live = Trim(Modulo.Meio(iRET, 2801, 10))
            Else
                MsgBox("O usuário do Live não foi configurado !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Trim(Modulo.Meio(iRET, 2811, 10)) <> "" Then
                Pass_Live = Trim(Modulo.Meio(iRET, 2811, 10))
            Else
                MsgBox("A senha do Live não foi configurada !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            If Trim(Modulo.Meio(iRET, 2821, 10)) = "" Then
                Tempo_Live = "300000" ' 5 Minutos
            Else
                ' Minutes become milliseconds: a field of 5 gives 5 * 60 * 1000 = 300000, which is
                ' stored as text.
                Tempo_Live = (C_dblCampo(Trim(Modulo.Meio(iRET, 2821, 10))) * 60 * 1000)
            End If


            ValidaLicense = True


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Produces a quoted, upper-cased SQL string literal after removing single quotes, NUL
    ''' characters and double quotes. Nothing or empty input gives two single quotes, which is an
    ''' empty literal.
    ''' </summary>
    Function C_strCampo(ByVal Campo As String) As String
        Try
            If Campo = Nothing Then
                Return "''"
            ElseIf Campo = "" Then
                Return "''"
            Else
                Campo = Replace(Campo, "'", "")
                Campo = Replace(Campo, Chr(0), "")
                Campo = Replace(Campo, Chr(34), "")
                Return "'" & Convert.ToString(Campo).ToUpper & "'"
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Converts a number written with dot thousands separators and a comma decimal into SQL form,
    ''' so 1.234,56 becomes 1234.56.
    ''' </summary>
    Function C_numCampo(ByVal Campo As String) As String
        Try
            If Campo = Nothing Then
                Return "0"
            ElseIf Trim(Campo) = "" Then
                Return "0"
            Else
                Campo = Replace(Campo, ".", "")
                Campo = Replace(Campo, ",", ".")
                Return Campo
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Maps True to 1 and False to 0 for use in SQL text.
    ''' </summary>
    Function C_boolCampo(ByVal Campo As Boolean) As Integer
        Try
            If Campo = False Then
                Return 0
            ElseIf Campo = True Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns an unquoted null for missing, unparseable or pre-1900 dates. Otherwise it returns
    ''' year-month-day without zero padding, so 5 March 2021 becomes '2021-3-5'.
    ''' </summary>
    Function C_dateCampo(ByVal Campo As String) As String
        Try
            If Campo = Nothing Then
                Return "null"
            ElseIf Not IsDate(Campo) Then
                Return "null"
            ElseIf CDate(Campo) < DateValue("01/01/1900") Then
                Return "null"
            Else
                Return "'" & CDate(Campo).Year & "-" & CDate(Campo).Month & "-" & CDate(Campo).Day & "'"
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    Function C_hourCampo(ByVal Campo As String) As String
        Try
            If Campo = Nothing Then Return "null"
            If Not IsDate(Campo) Then Return "null"
            If CDate(Campo) < DateValue("01/01/1900") Then Return "null"

            ' Text longer than ten characters is taken to contain a time. Shorter text is treated
            ' as a date alone, and the current time of day is appended in the culture's long time
            ' format.
            If Campo.Length > 10 Then
                Return "'" & CDate(Campo).Year & "-" & CDate(Campo).Month.ToString("00") & "-" & CDate(Campo).Day.ToString("00") & Space(1) & CDate(Campo).Hour.ToString("00") & ":" & CDate(Campo).Minute.ToString("00") & ":" & CDate(Campo).Second.ToString("00") & "'"
            Else

                Return "'" & CDate(Campo).Year & "-" & CDate(Campo).Month.ToString("00") & "-" & CDate(Campo).Day.ToString("00") & Space(1) & Now.ToLongTimeString & "'"
            End If


        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Mid returns an empty string when Start is past the end of the text and throws when Start is
    ''' below 1. That error is logged and the empty result is kept.
    ''' </summary>
    Function Meio(ByVal Target As String, ByVal Start As Integer, ByVal Length As Integer) As String
        Meio = ""
        Try
            Meio = Mid(Target, Start, Length)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Any failure to open the connection, including a malformed connection string, is caught
    ''' silently and reported only as False.
    ''' </summary>
    Function ValidaConexao(ByVal StringConexao As String) As Boolean
        ValidaConexao = False
        Try
            Dim conexao As New SqlConnection(StringConexao)
            conexao.Open()
            conexao.Close()

            ValidaConexao = True
        Catch ex As Exception

        End Try
    End Function
End Module
