Imports System.IO
Imports System.Reflection
Imports System.Threading.Tasks
Imports Xunit

Partial Public Class FerramentasTests

    ' The quick JKS mode names the keystore after the PFX the user picked, in its folder, also
    ' when the file has no extension and its folder's name has a dot
    <Fact>
    Public Sub JKSAoLadoDoPFXSemExtensao()
        Dim pasta = Path.Combine(Ambiente.Pasta, "certificados.a1")
        Assert.Equal(Path.Combine(pasta, "loja991.jks"), HelperJKS.DefinirOutputNamePadraoJKS(Path.Combine(pasta, "loja991")))
    End Sub

    ' The advanced JKS mode asks for the keystore's password when it is left blank
    <Fact>
    Public Sub JKSSemSenhaRecusado()
        Dim configuracao As New JKSConfiguracao With {.Alias = "loja991", .PathJava = Ambiente.Pasta, .PasswordPFX = "1234", .PasswordJKS = "",
                                                       .PathPFX = Path.Combine(Ambiente.Pasta, "certificado.pfx"), .Output = Path.Combine(Ambiente.Pasta, "certificado.jks")}
        Assert.Equal("Informe uma senha para o arquivo JKS.", Assert.ThrowsAny(Of Exception)(Sub() Call New GeradorJKS().GerarJKS(configuracao)).Message)
    End Sub

    ' NFC-e › Modo de Contingência: with no mode stored and none chosen, Alterar writes nothing
    ' into FiscalManager's properties
    <Fact>
    Public Sub ContingenciaSemModoNaoGravada()
        Dim arquivo = Path.Combine(Ambiente.Pasta, "C:/NFCE/app/fiscalManager.properties")
        Directory.CreateDirectory(Path.GetDirectoryName(arquivo))
        File.WriteAllLines(arquivo, {"# FiscalManager", "UF=SP"})
        Using tela As New Frm_Configuracao_Modo_Contingencia_FiscalManager
            Dim alterar = CType(tela.GetType().GetProperty("btnMenuAlterar", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), DevExpress.XtraBars.BarItem)
            Respondendo(Sub() alterar.PerformClick())
        End Using
        Assert.Equal({"# FiscalManager", "UF=SP"}, File.ReadAllLines(arquivo))
    End Sub

    ' A download that moves the files (arqDelete) takes each file the FTP folder holds and then
    ' ends, leaving the folder empty
    <Fact>
    Public Sub DownloadFTPMoveOsArquivosETermina()
        Dim site = Path.Combine(Ambiente.Pasta, "ftp019b")
        Directory.CreateDirectory(Path.Combine(site, "database/991"))
        File.WriteAllText(Path.Combine(site, "database/991/caixa991.zip"), "caixa 991")
        Dim destino = Path.Combine(Ambiente.Pasta, "C:/Ms/Recebidos991")
        Directory.CreateDirectory(destino)
        Dim ftp = Global.Ftp.Servidor.Iniciar(Path.Combine(Ambiente.Pasta, "ftp019"), 21, "loja", "loja", "usuarioftp", "SENHA_FTP", site)
        Try
            Dim baixa = Task.Run(Function() CBool(Funcoes.GetMethod("DownloadFileFTP").Invoke(Nothing, {"C:\Ms\Recebidos991", "991", "www.fornecedor.example", "usuarioftp", "SENHA_FTP", "*.zip", True})))
            Assert.True(baixa.Wait(60000), "o download não terminou")
            Assert.True(baixa.Result)
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
        End Try
        Assert.Equal("caixa 991", File.ReadAllText(Path.Combine(destino, "caixa991.zip")))
        Assert.Empty(Directory.GetFiles(Path.Combine(site, "database/991")))
    End Sub

End Class
