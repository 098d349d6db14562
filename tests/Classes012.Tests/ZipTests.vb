Imports System.IO
Imports ClassesMisterChefNet
Imports Xunit

Public Class ZipTests

    <Fact>
    Public Sub ArquivoZipadoComSenhaEExtraido()
        Ambiente.Prepara()
        Directory.CreateDirectory("C:/Ms/MisterChefNet/Envio")
        File.WriteAllText("C:/Ms/MisterChefNet/Envio/vendas.txt", "COO 000123;TOTAL 45,90")
        Assert.True(ZipHelper.ZipaArquivo("C:\Ms\MisterChefNet\", "vendas.zip", "C:\Ms\MisterChefNet\Envio\", "vendas.txt", "s3nh@"))
        File.Delete("C:/Ms/MisterChefNet/Envio/vendas.txt")

        Assert.True(ZipHelper.ZipExtrairArquivo("C:\Ms\MisterChefNet\", "vendas.zip", "C:\Ms\MisterChefNet\Recebido\", "vendas.txt", "s3nh@", False))
        Assert.Equal("COO 000123;TOTAL 45,90", File.ReadAllText("C:/Ms/MisterChefNet/Recebido/vendas.txt"))
    End Sub

End Class
