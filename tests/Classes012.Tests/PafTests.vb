Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports ClassesMisterChefNet
Imports Xunit

Public Class PafTests

    <Fact>
    Public Sub ArquivoPafComEadQueConfere()
        Ambiente.Prepara()
        ' the store's PAF-ECF key pair, as the program's installation leaves it
        Dim rsa As New RSACryptoServiceProvider(1024)
        Dim chave As RSAParameters = rsa.ExportParameters(True)
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePublicaPAF.txt", BitConverter.ToString(chave.Modulus).Replace("-", ""))
        File.WriteAllText("C:/Ms/MisterChefNet/ChavePrivadaPAF.txt", BitConverter.ToString(chave.D).Replace("-", ""))

        Dim arquivo As String = "C:/Ms/MisterChefNet/PAF.txt"
        File.WriteAllText(arquivo, New A2("14/12/2026", "DINHEIRO", "1", 1234.5D).GerarTextoFormatado() & vbCrLf &
                                   New A2("14/12/2026", "CARTAO CREDITO", "1", 80D).GerarTextoFormatado() & vbCrLf)
        Dim seg As New ClasseSegurancaInterna
        Assert.Equal("", seg.PAFGeraEAD(arquivo))

        Dim linhas As String() = File.ReadAllText(arquivo).Split({vbCrLf}, StringSplitOptions.None)
        Assert.StartsWith("A214122026DINHEIRO ", linhas(0))
        Assert.StartsWith("EAD", linhas(2))
        Dim assinatura As Byte() = Enumerable.Range(0, (linhas(2).Length - 3) \ 2).Select(Function(i) Convert.ToByte(linhas(2).Substring(3 + 2 * i, 2), 16)).ToArray()
        Dim conteudo As Byte() = Encoding.Default.GetBytes(linhas(0) & vbCrLf & linhas(1) & vbCrLf)
        Dim publica As New RSACryptoServiceProvider
        publica.ImportParameters(New RSAParameters With {.Modulus = chave.Modulus, .Exponent = chave.Exponent})
        Assert.True(publica.VerifyData(conteudo, New MD5CryptoServiceProvider, assinatura))
        ' a changed line no longer matches the EAD
        Assert.False(publica.VerifyData(Encoding.Default.GetBytes(linhas(0).Replace("1234", "9234") & vbCrLf & linhas(1) & vbCrLf), New MD5CryptoServiceProvider, assinatura))
    End Sub

End Class
