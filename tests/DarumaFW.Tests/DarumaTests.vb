Imports System.IO
Imports Xunit

''' <summary>
''' DarumaFW run as start runs it, in the working folder, beside the window manager's
''' stand-in (stubs/native/bin/ativador) that activates its window: for a DARUMA 600 the
''' framework's XML (stubs/native/daruma.c, in the working folder, where the program looks for it
''' as the system folder) gets ControleAutomatico set, the ECF's registry values and the
''' application message are written, and the program ends by itself.
''' </summary>
Public Class DarumaTests
    Private ReadOnly Xml As String = Path.Combine(Ambiente.Pasta, "DarumaFrameWork.xml")
    Private ReadOnly Registro As String = Path.Combine(Ambiente.Pasta, "Daruma32.reg")

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' the program with the ECF model seeded, until it ends by itself
    Private Sub Executa(ByVal modelo As String)
        File.Delete(Xml)
        File.Delete(Registro)
        Dim antes As Object = Ambiente.Consulta("SELECT [Modelo ECF] FROM [Configurações Periféricos]").Rows(0)(0)
        Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = '" & modelo & "'")
        Dim ativador = Process.Start(New ProcessStartInfo(Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/native/bin/ativador"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Assert.Equal("pronto", ativador.StandardOutput.ReadLine())
            Using programa = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DarumaFW.exe") & """") With {
                .UseShellExecute = False, .WorkingDirectory = Ambiente.Pasta})
                Dim terminou = programa.WaitForExit(60000)
                If Not terminou Then programa.Kill()
                Assert.True(terminou, "DarumaFW did not end")
            End Using
        Finally
            ativador.Kill()
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = " & If(IsDBNull(antes), "NULL", "'" & CStr(antes) & "'"))
        End Try
    End Sub

    <Fact>
    Public Sub Daruma600ConfiguraOFrameworkEORegistro()
        Executa("DARUMA 600")

        Dim texto = File.ReadAllText(Xml)
        Assert.Contains("<ControleAutomatico>1</ControleAutomatico>", texto)
        Assert.Contains("<TipoRegistro>0</TipoRegistro>", texto)
        Dim versao = CStr(Ambiente.Consulta("SELECT [Versão Sistema] FROM [Configurações Geral]").Rows(0)(0)).Trim()
        Assert.Equal({"ControlePorta=2", "ThreadNoStartup=0", "AplMensagem1=Mister Chef.net " & versao, "AplMensagem2="}, File.ReadAllLines(Registro))
    End Sub

    ' a temporary copy left by an earlier run that failed is written over, not added to
    <Fact>
    Public Sub CopiaDeixadaAntesNaoFicaNoXml()
        File.WriteAllText(Path.Combine(Ambiente.Pasta, "DarumaFrameWork2.xml"), "<DARUMAFRAMEWORK>" & vbLf)
        Executa("DARUMA 600")

        Dim texto = File.ReadAllText(Xml)
        Assert.StartsWith("<?xml", texto)
        Assert.Contains("<ControleAutomatico>1</ControleAutomatico>", texto)
    End Sub

    ' another model skips every step
    <Fact>
    Public Sub OutroModeloNaoGravaNada()
        Executa("DARUMA FS700")

        Assert.False(File.Exists(Xml))
        Assert.False(File.Exists(Registro))
    End Sub
End Class
