' Waits for the SEFAZ return file for an access key. When a progress bar is requested, the base
' class wait runs through an async manager that shows a waiting message; otherwise the base wait
' is called directly.
Imports EmissorEletronico.NFCeCommunicator
Imports EmissorEletronico.Utils
Imports System.Windows.Forms
Imports EmissorEletronico
Imports EmissorEletronico.Common
Imports EmissorEletronico.Enum

Namespace ClassesMisterChefNet
Public Class FMCommunicator
    Inherits FiscalManagerCommunicator

    ''' <summary>
    ''' One manager per instance, reused by every wait that shows progress; its message is the text
    ''' displayed while waiting.
    ''' </summary>
    Private _async As New Util.AsyncManager() With {.MessageProgressBar = "Aguarde, comunicando com o servidor do SEFAZ."}

    Protected Overrides Function aguardarArquivoRetorno(ByVal chaveAcesso As String, ByVal exibirBarraProgresso As Boolean) As Boolean
        Dim retorno As Boolean
        If exibirBarraProgresso Then
            ' The lambda writes the base result into retorno, which is then returned.
            _async.InvokeAsync(Sub()
                                   retorno = MyBase.aguardarArquivoRetorno(chaveAcesso, True)
                               End Sub, True)
        Else
            retorno = MyBase.aguardarArquivoRetorno(chaveAcesso, True)
        End If
        Return retorno
    End Function
End Class
End Namespace
