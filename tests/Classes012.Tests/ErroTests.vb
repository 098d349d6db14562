Imports System.IO
Imports Xunit

Public Class ErroTests

    <Fact>
    Public Sub ErroGravadoNoArquivoDeLog()
        Ambiente.Prepara() ' the INI's [Geral] GravaLogErro=1
        Dim texto As String = "falha de teste " & Guid.NewGuid().ToString("N")
        Call New ClassesMisterChefNet.claErro().GravaLogErro(New InvalidOperationException(texto), Me, "Comando: SELECT 1")
        ' Logs\<assembly>.Erro.log beside the library, as My.Application.Info gives it
        Dim arquivo As String = Path.Combine(Path.GetDirectoryName(GetType(ClassesMisterChefNet.claErro).Assembly.Location), "Logs", "ClassesMisterChefNet.Erro.log")
        Dim log As String = File.ReadAllText(arquivo)
        Assert.Contains("Mensagem: " & texto, log)
        Assert.Contains("Objeto: ErroTests", log)
        Assert.Contains("Adicional: Comando: SELECT 1", log)
    End Sub

End Class
