' Checks whether a printer on a COM or LPT port responds. It returns the text "Problemas com a
' impressora." on a problem and Nothing otherwise. A COM port is checked by reading a status code.
' An LPT port is opened, a background thread writes ESC through ImprimeLPT.Imp and sets the shared
' flag ImpressoraLPTLigada, and the caller polls that flag for about a second before aborting the
' thread and closing the port.
Imports System.Threading
Imports System.Windows.Forms
Imports Util.Mensagem
Imports Util.Uteis
Imports ClassesSelleRioNet.Configuracoes.Locais
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.FTPFlexivel.ComCLS

Friend Class PortaException
    Inherits Exception

#Region "PortaException()"

    ''' <summary>
    ''' Construtor
    ''' </summary>
    ''' <remarks>Com a criação desta classe específica de erro podemos efetuar um tratamento melhor excecão</remarks>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

End Class

Public Module ImpressoraLPT

    ''' <summary>
    ''' Shared instance that Verifica_Status_Impressora opens and closes on each LPT check.
    ''' </summary>
    Public ImprimeLPT As New AcessaLPT

    ''' <summary>
    ''' Written by the background thread and read by the polling loop.
    ''' </summary>
    Private ImpressoraLPTLigada As Boolean

    Public Function Verifica_Status_Impressora(Porta As String) As String

        Try

            ' Matches "COM" anywhere in the name. Every branch here exits, so a COM name never
            ' reaches the LPT check.
            If InStr(Porta, "COM") > 0 Then

                Dim retorno As String

                retorno = HardwareCommunicator.ReadHardwareImpressora(Porta)

                ' Status "1", "16", "17", "18" or a blank value counts as working, and Exit
                ' Function then returns Nothing.
                If retorno = "1" Or retorno = "16" Or retorno = "17" Or retorno = "18" Or Trim(retorno) = "" Then
                    Exit Function
                Else
                    Return ("Problemas com a impressora.")
                End If

            End If

            If InStr(Porta, "LPT") > 0 Then

                If Not ImprimeLPT.AbrePorta(Porta) Then
                    Return ("Problemas com a impressora.")
                End If

                ImpressoraLPTLigada = False
                ' A background thread does not keep the process alive if Imp stays blocked.
                Dim t As New Thread(AddressOf ImprLPTLigada) With {.IsBackground = True}
                t.Start()

                ' Up to 20 rounds of 50 ms, about one second. DoEvents keeps the form responsive
                ' while it waits.
                For cont As Int32 = 1 To 20
                    If ImpressoraLPTLigada Then Exit For
                    Application.DoEvents()
                    ClasseFuncoesGerais.Sleep(50)
                Next

                ' Ends the thread if it is still blocked in Imp.
                t.Abort()

                If Not ImpressoraLPTLigada Then
                    ' Closing flushes what Imp could not send and may throw; the problem is
                    ' still reported.
                    Try
                        ImprimeLPT.FechaPorta()
                    Catch ex As Exception
                    End Try
                    Return ("Problemas com a impressora.")
                Else
                    ' An exception here is caught below and logged.
                    ImprimeLPT.FechaPorta()
                End If

            End If

        Catch ex As Exception
            ' The exception text is logged, and no message is returned.
            FTPFlexivel.ComCLS.cErro.GravaLogErro(ex, Nothing, ex.ToString, False)
        End Try

    End Function

    Private Sub ImprLPTLigada()

        ' Writes a single ESC character as a probe.
        ImprimeLPT.Imp(Chr(27))
        ' Set True here once Imp returns; cleared before each LPT check.
        ImpressoraLPTLigada = True

    End Sub

End Module
