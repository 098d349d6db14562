Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' EnviaCaixasNet (018) behind its licence check (Licenca_DiretorioSite and the settings as a
''' passed check leaves them): the pending closing zips go to the FTP stand-in (stubs/Ftp, on the
''' default FTP port the sending checks on) and move to Enviados.
''' </summary>
Public Class EnvioTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    Private Shared Function Pasta(ByVal caminho As String) As String
        Return Path.Combine(Ambiente.Pasta, caminho)
    End Function

    ' J-018-1: a pending zip reaches the licence's folder on the FTP and moves to Enviados
    <Fact>
    Public Sub FechamentoPendenteVaiAoFtpEPassaAEnviados()
        ' the head office's server keeps the stores' folders under database/
        Dim raiz = Path.Combine(Ambiente.Pasta, "ftp")
        Directory.CreateDirectory(Path.Combine(raiz, "database"))
        Dim ftp = Global.Ftp.Servidor.Iniciar(raiz, 21, "loja", "s3nha")
        Try
            File.AppendAllLines(Pasta("C:/Ms/dravedex/dravedex.ini"), {"[FTP]", "Site=127.0.0.1", "Usuario=loja", "Senha=s3nha"})
            Directory.CreateDirectory(Pasta("C:/Ms/SelleRioNet/PDV/Dados/Fechamentos/Pendentes"))
            Directory.CreateDirectory(Pasta("C:/Ms/SelleRioNet/PDV/Dados/Fechamentos/Enviados"))
            Dim nome = "LJ0001CX001DT01022026No0007Per01.zip"
            Dim conteudo = Enumerable.Range(0, 5000).Select(Function(i) CByte(i Mod 251)).ToArray()
            File.WriteAllBytes(Pasta("C:/Ms/SelleRioNet/PDV/Dados/Fechamentos/Pendentes/" & nome), conteudo)

            Dim processo = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EnviaCaixasNet.Tests.exe") & """ EnviaArquivoMDB 96700001") With {
                .UseShellExecute = False, .WorkingDirectory = Ambiente.Pasta})
            Assert.True(processo.WaitForExit(120000))

            Assert.Equal(conteudo, File.ReadAllBytes(Path.Combine(raiz, "database/96700001/" & nome)))
            Assert.False(File.Exists(Pasta("C:/Ms/SelleRioNet/PDV/Dados/Fechamentos/Pendentes/" & nome)))
            Assert.Equal(conteudo, File.ReadAllBytes(Pasta("C:/Ms/SelleRioNet/PDV/Dados/Fechamentos/Enviados/" & nome)))
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
        End Try
    End Sub

End Class

''' <summary>
''' The second process: the sending as the form's timer starts it once the licence check passed
''' (Licenca_DiretorioSite from the licence, the settings loaded); it ends the process itself.
''' </summary>
Public Module Envio
    Public Sub Main(ByVal args As String())
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        If args.Length < 2 OrElse args(0) <> "EnviaArquivoMDB" Then Return
        Licenca_DiretorioSite = args(1)
        ComCLS.ConfiguracaoMrCHEF(False, False)
        Dim tela As New EnviaCaixasNet.Frm_Envia_Caixas
        GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetMethod("EnviaArquivoMDB", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
    End Sub
End Module
