Imports System.Diagnostics.Trace
Imports System.Diagnostics
Imports System.Data.OleDb
Module App_Start
    Dim UsarCPTO As New ClassesMisterChefNet.ClasseSegurancaInterna
    Public arquivoRetaguarda As Integer

    Public Sub Main()

        Dim retorno As String

        ' Registered before the licence check so that a crash inside that check is also logged.
        AddHandler System.AppDomain.CurrentDomain.UnhandledException, New UnhandledExceptionEventHandler(AddressOf CurrentDomain_UnhandledException)
        retorno = UsarCPTO.VerificaSeguranca

        'Verifica a trava do arquivo para não execultar a rotina do menu novamente(área de validação) quando o sistema fecha e abre
        If terminalServer(retorno) = False Then
            ' Terminal servers skip this lock so each session can run its own copy. A False result
            ' ends the process before the backup or any form.
            If Util.File.tranca("c:\ms\misterchefnet\Retaguarda\Retaguarda.txt", arquivoRetaguarda) = False Then
                MsgBox("O aplicativo Pririro Retaguarda já está em execução. Verifique.", MsgBoxStyle.Information, "")
                End
            End If
        End If

        'Faz um backup do arquivo de ini para evitar perda de dados caso seja corrompido
        CriarBackupArquivoIni()

        Application.Run(New frmAbertura)

    End Sub

    Private Sub CurrentDomain_UnhandledException(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Try
            Dim erro As Exception = e.ExceptionObject

            ' Write to the event log.
            Dim textoExcecao As String = "Ocorreu um erro crítico e o sistema será fechado." & _
            "Detalhes:" & ControlChars.Lf & ControlChars.Lf
            ' Creating an event source needs administrator rights. If it fails, the catch below
            ' shows the error instead.
            If Not System.Diagnostics.EventLog.SourceExists("PririroChef") Then _
System.Diagnostics.EventLog.CreateEventSource("PririroChef", "Application")

            ' Create an EventLog instance and assign its source.
            Dim pririroChefLog As New System.Diagnostics.EventLog
            pririroChefLog.Source = "PririroChef"
            pririroChefLog.WriteEntry(textoExcecao & erro.Message & ControlChars.Lf & _
                ControlChars.Lf & "Detalhes da Exceção:" & ControlChars.Lf & _
                erro.ToString())

        Catch ex As Exception
            Try
                Dim msg As String = "Detalhes: " & ex.ToString
                MessageBox.Show(msg, "Erro crítico - RETAGUARDA", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' In Finally so the application closes even if the message box fails.
                Application.Exit()
            End Try
        End Try
    End Sub

    Public Sub CriarBackupArquivoIni()
        ' cria um backup caso seja corrompido
        Dim arquivo As String
        Dim novoArquivo As String
        arquivo = "C:\ms\misterchefnet\misterchefnet.ini"
        novoArquivo = "C:\Ms\Misterchefnet\Dados\Original\misterchefnet.bak"
        Try
            If System.IO.File.Exists(arquivo) Then
                If System.IO.File.Exists(novoArquivo) Then
                    System.IO.File.Delete(novoArquivo)
                End If
                System.IO.File.Copy(arquivo, novoArquivo, True)
            End If
        Catch ex As Exception
            ' A failed backup is only reported, and startup continues.
            MsgBox(ex.Message)
        End Try

    End Sub

    Public Function terminalServer(ByVal retorno As String) As Boolean
        'Verifica se é terminal server e faz o tratamento de login

        Try
            ' Mid is 1-based, so this reads characters 1801 to 1810 of the licence string. Any
            ' nonzero number there marks a terminal server. A zero value or an exception leaves
            ' the result False.
            If Util.Numero.c_double(Mid(retorno, 1801, 10).Trim) <> 0 Then
                terminalServer = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Module
