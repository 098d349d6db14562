Module App_Start
    Dim UsarCPTO As New ClassesMisterChefNet.ClasseSegurancaInterna
    Public arquivoPDV As Integer

    Public Sub Main()

        Dim retorno As String
        Dim abertura As New frmAbertura

        retorno = UsarCPTO.VerificaSeguranca

        'Verifica a trava do arquivo para não executar o PDV novamente na mesma estação; a abertura a libera antes de chamar o PDV
        If abertura.terminalServer(retorno) = False Then
            If Util.File.tranca("c:\ms\misterchefnet\PDV\PDV.txt", arquivoPDV) = False Then
                MsgBox("O aplicativo PDV já está em execução. Verifique.", MsgBoxStyle.Information, "")
                End
            End If
        End If

        Application.Run(abertura)

    End Sub

End Module
