' Starts the application: sets visual styles and text rendering, routes unhandled exceptions to
' one handler and runs Form1; the handler shows the error, logs it through ComCLS and ends the
' process with exit code -1.
Imports ClassesMisterChefNet.FuncoesFinanceiras
Imports System.Security.Principal
Imports ClassesMisterChefNet.Sistema

Module mInicio

    Sub Main()

        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        'Não exibir erros fatais
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)

        'Cada error será capturado no método abaixo
        With AppDomain.CurrentDomain
            AddHandler .UnhandledException, AddressOf CurrentDomain_UnhandledException
        End With

        Application.Run(New Form1())


    End Sub

    Private Sub CurrentDomain_UnhandledException(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        MsgBox(e.ExceptionObject.ToString)
        ' A new empty Exception is passed here; the real details travel as text.
        Licencas_Autenticador.ComCLS.cErro.GravaLogErro(New Exception, Nothing, e.ExceptionObject.ToString, False)
        Environment.Exit(-1)
    End Sub
End Module
