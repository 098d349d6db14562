Namespace ClassesMisterChefNet
''' <summary>
''' The purchase e-mails (order and quotation sent to the supplier): the purchasing SMTP account
''' of the configuration signs in, with port and SSL from the INI as the purchase order screen
''' reads them.
''' </summary>
Public Module FuncoesInternet

    Public Function EnviarEmail(ByVal strTO As String, ByVal strFrom As String, ByVal strSmtpServer As String, ByVal strSubject As String,
                                ByVal strPathAnexo As String, ByVal strBody As String) As Boolean
        Dim Porta As Integer = CInt(Configuracoes.Config.LeDadoArquivoIni("Email", "ServerPort", "25", "C:\ms\misterchefnet\misterchefnet.ini"))
        Dim SSL As Boolean = CBool(Configuracoes.Config.LeDadoArquivoIni("Email", "SMTPUseSSL", "0", "C:\ms\misterchefnet\misterchefnet.ini"))

        Return New ClassesInternet().EnviarEmail(strTO, strFrom, strSmtpServer, strSubject, strPathAnexo, strBody,
                                                 Configuracoes.Config.Config_Compras_Usuario_SMTP, Configuracoes.Config.Config_Compras_Senha_SMTP, Porta, SSL)
    End Function

End Module
End Namespace
