Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The sending window's debug buttons, on the FTP stand-in as the window's settings name it.
''' </summary>
Public Class FtpTesteTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    Private Shared Function Pasta(ByVal caminho As String) As String
        Return Path.Combine(Ambiente.Pasta, caminho)
    End Function

    ' "FTP Envia" (Button2) sends its fixed test closing to the test store's folder of the
    ' FTP and says so; "FTP Recebe" (Button1) takes every zip of the folder it names into C:\ and
    ' off the server, and says so
    <Fact>
    Public Sub BotoesDeTesteEnviamERecebemDoFtp()
        Dim raiz = Path.Combine(Ambiente.Pasta, "ftp-teste")
        Directory.CreateDirectory(Path.Combine(raiz, "database/database/96700001"))
        Dim ftp = Global.Ftp.Servidor.Iniciar(raiz, 21, "loja", "s3nha")
        Try
            If Not File.ReadAllText(Pasta("C:/Ms/dravedex/dravedex.ini")).Contains("[FTP]") Then File.AppendAllLines(Pasta("C:/Ms/dravedex/dravedex.ini"), {"[FTP]", "Site=127.0.0.1", "Usuario=loja", "Senha=s3nha"})
            Directory.CreateDirectory(Pasta("C:/Ms/SelleRioNet/Dados/Fechamentos/Pendentes"))
            Dim teste = Enumerable.Range(0, 3000).Select(Function(i) CByte(i Mod 241)).ToArray()
            File.WriteAllBytes(Pasta("C:/Ms/SelleRioNet/Dados/Fechamentos/Pendentes/LJ01CX01DT1209No0002.zip"), teste)
            Dim recebido = Enumerable.Range(0, 2000).Select(Function(i) CByte(i Mod 239)).ToArray()
            File.WriteAllBytes(Path.Combine(raiz, "database/database/96700001/LJ0001CX001DT02022026No0008Per01.zip"), recebido)
            File.Delete(Pasta("C:/LJ0001CX001DT02022026No0008Per01.zip"))

            ' the window as its constructor leaves it (its lock is the sending's, which another test runs)
            Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(EnviaCaixasNet.Frm_Envia_Caixas)), EnviaCaixasNet.Frm_Envia_Caixas)
            GetType(Windows.Forms.Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
            GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetField("OpenInternet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, New ClassesInternet)
            GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
            Dim clica = Function(botao As String) Ambiente.FechandoMensagens(Sub() GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetMethod(botao & "_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {Nothing, EventArgs.Empty}))

            Assert.Contains("Enviado !!!", Assert.Single(clica("Button2")))
            Assert.Equal(teste, File.ReadAllBytes(Path.Combine(raiz, "database/96700001/LJ01CX01DT1209No0002.zip")))
            Assert.Contains("Recebido !!!", Assert.Single(clica("Button1")))
            Assert.Equal(recebido, File.ReadAllBytes(Pasta("C:/LJ0001CX001DT02022026No0008Per01.zip")))
            Assert.Empty(Directory.GetFiles(Path.Combine(raiz, "database/database/96700001")))
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
        End Try
    End Sub

End Class
