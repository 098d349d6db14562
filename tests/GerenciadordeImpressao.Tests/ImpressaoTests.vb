Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The print manager's spooler (Gerenciador_Impressao.Imprime_Arquivo, which its timer calls for
''' each file in C:\Ms\Spool): a job the till queues prints on the port and model its header names.
''' </summary>
Public Class ImpressaoTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    Private Shared Function ImprimeArquivo(ByVal porta As Object, ByVal texto As String) As Boolean
        Dim rotulos = Enumerable.Range(0, 9).Select(Function(i) New Label()).ToArray()
        Dim modulo = GetType(Gerenciador_de_Impressao.Frm_Principal_Impressao).Assembly.GetType("Gerenciador_de_Impressao.Gerenciador_Impressao")
        Return CBool(modulo.GetMethod("Imprime_Arquivo").Invoke(Nothing, {Nothing, porta, Nothing, rotulos(0), rotulos(1), rotulos(2), rotulos(3), rotulos(4), rotulos(5), rotulos(6), rotulos(7), New TextBox With {.Text = texto}}))
    End Function

    ' J-046-1: a kitchen order the till queues for the kitchen printer (port LPT1, model MECAF 402,
    ' the INI's defaults) goes out on that port, header lines left out
    <Fact>
    Public Sub PedidoDaCozinhaSaiNaPortaDaImpressora()
        For Each f In Directory.GetFiles("C:/Ms/Spool", "*.txt") : File.Delete(f) : Next
        File.Delete("AxIO_LPT1.txt")
        Assert.True(Config.DefineModoSistema({"MisterChefNet.exe", "RETAGUARDA"})) ' a mode that prints to the production points
        Dim cls As New ClasseFuncoesGerais
        Assert.True(cls.ImprimeTextoPontoProducao("2 X FILE A PARMEGIANA", "COZINHA", "C:\Ms\Misterchefnet\Misterchefnet.ini", 12, "JOAO", "1"))
        Dim fila = Directory.GetFiles("C:/Ms/Spool", "*.txt").Single()

        Assert.True(ImprimeArquivo(New AxIOLib.AxIO, File.ReadAllText(fila, Text.Encoding.Default)))
        Dim impresso = File.ReadAllText("AxIO_LPT1.txt", Text.Encoding.Default)
        Assert.Contains("2 X FILE A PARMEGIANA", impresso)
        Assert.Contains("MESA: 12", impresso)
        Assert.DoesNotContain("MECAF 402", impresso)
    End Sub

    ' a port that cannot be opened fails the job, so the timer keeps it for another try
    <Fact>
    Public Sub PortaQueNaoAbreFalha()
        Dim cabecalho = String.Join(vbCrLf, {"CAIXA1", "CAIXA1", "", "MECAF 402", "1", "1", "Tela", "-", "-", "-", "0", "3", "0", "0", "0"})
        Assert.False(ImprimeArquivo(New AxIOLib.AxIO, cabecalho & vbCrLf & "TEXTO" & vbCrLf & "999"))
    End Sub
End Class
