Imports System.IO
Imports Xunit

Partial Public Class FerramentasTests

    ' Importar › Excel › Produtos › Baixar Planilha downloads the blank product sheet from
    ' the supplier's FTP site (www.fornecedor.example, the FTP stand-in on this machine) into C:\Ms,
    ' and its message names the folder
    <Fact>
    Public Sub PlanilhaZeradaBaixadaEmCMs()
        Dim planilha = Path.Combine(Ambiente.Pasta, "C:/Ms/Planilha Estoque.xls")
        Dim site = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/Ftp/site")
        ' started and stopped off this thread, whose WinForms context the server's tasks would wait on
        Dim ftp = Global.Ftp.Servidor.Iniciar(Path.Combine(Ambiente.Pasta, "ftp019"), 21, "loja", "loja", "usuarioftp", "SENHA_FTP", site)
        Dim mensagens As List(Of String)
        Try
            Using tela = NovaTela()
                mensagens = Respondendo(Sub() Item(tela, "btnMenuExcelProdutoBaixaPlanilha").PerformClick())
            End Using
        Finally
            ftp.StopAsync(Threading.CancellationToken.None).Wait()
        End Try
        Assert.True(File.Exists(planilha), String.Join(" / ", mensagens))
        Assert.Equal(File.ReadAllBytes(Path.Combine(site, "database/96700001/MisterChef/Planilha Estoque.xls")), File.ReadAllBytes(planilha))
        Assert.Contains(mensagens, Function(m) m.Contains("A planilha foi baixada !" & vbCrLf & "Diretório: C:\Ms\Planilha Estoque.xls"))
    End Sub

End Class
