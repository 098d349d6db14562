Imports System.IO
Imports SegurancaMisterChef
Imports SegurancaSelleRio
Imports Xunit

Public Class SegurancaTests

    <Fact>
    Public Sub TextoCifradoVoltaComAMesmaChaveENaoComOutra()
        Dim cripto As New ClasseCriptografia
        Dim cifrado As String = cripto.Criptografa("Licença 0001 Loja 1", True, "chave-da-loja")
        Assert.NotEqual("Licença 0001 Loja 1", cifrado)
        Assert.Equal("Licen?a 0001 Loja 1", cripto.Criptografa(cifrado, False, "chave-da-loja"))

        Dim decifrado As String = Nothing
        Dim mensagens = PastaMs.FechandoMensagens(Sub() decifrado = cripto.Criptografa(cifrado, False, "outra-chave"))
        Assert.Equal("", decifrado)
        Assert.Contains(mensagens, Function(m) m.Contains("Segurança"))
    End Sub

    <Fact>
    Public Sub ImpressaoDaMaquinaVemDaDllEEhSempreAMesma()
        Using t As New PastaMs()
            Dim cripto As New ClasseCriptografia
            Dim disco As String = cripto.RetornaSerialHD()
            Assert.NotEqual("", disco)
            Assert.Equal(New Firmware().GetSerialNumber(0, "").Trim, disco)
            Assert.Equal(disco, cripto.RetornaSerialHD())

            t.Ini("[Seguranca]", "Chave1=1")
            Dim hardware As String = cripto.RetornaSerialHD()
            Assert.Matches("^[0-9A-F]{8}$", hardware)
            Assert.Equal(hardware, cripto.RetornaSerialHD())
        End Using
    End Sub

    <Fact>
    Public Sub DataDoArquivoMudada()
        Using t As New PastaMs()
            Dim arquivo As String = "C:\Ms\MisterChefNet\Licenca.seg"
            IO.File.WriteAllText(Path.Combine(t.Pasta, "C:/Ms/MisterChefNet/Licenca.seg"), "x")
            Assert.True(New ClasseCriptografia().SetFileDate(arquivo, "05/03/2024 14:07:09"))
            Assert.Equal(New Date(2024, 3, 5, 14, 7, 9), IO.File.GetLastWriteTime(Path.Combine(t.Pasta, "C:/Ms/MisterChefNet/Licenca.seg")))
            Assert.True(New Firmware().MudaDataArquivo(arquivo, "06/03/2024 08:00:00"))
            Assert.Equal(New Date(2024, 3, 6, 8, 0, 0), IO.File.GetLastWriteTime(Path.Combine(t.Pasta, "C:/Ms/MisterChefNet/Licenca.seg")))
        End Using
    End Sub

    <Fact>
    Public Sub IniTextoETextoDeLarguraFixa()
        Using t As New PastaMs()
            t.Ini("[Geral]", "Loja=12")
            Dim firmware As New Firmware
            Assert.Equal("12", firmware.LeDadoArquivoIni("Geral", "Loja", "1", "C:\Ms\MisterChefNet\misterchefnet.ini"))
            Assert.Equal("1", firmware.LeDadoArquivoIni("Geral", "Caixa", "1", "C:\Ms\MisterChefNet\misterchefnet.ini"))
            Assert.True(firmware.GravaArquivoTexto("c:\ms\sellerionet\serial.txt", "ABC"))
            Assert.Equal("ABC", IO.File.ReadAllText(Path.Combine(t.Pasta, "C:/Ms/SelleRioNet/serial.txt")).TrimEnd())

            Dim cripto As New ClasseCriptografia
            Assert.Equal("AB   ", cripto.Formata_Texto_Espacos("AB", 5))
            Assert.Equal("Loja 1", cripto.SeparaTexto("0001  Loja 1    X", 5, 10))
        End Using
    End Sub

    <Fact>
    Public Sub LogDeErroSoComGravaLogErroLigado()
        Using t As New PastaMs()
            Dim log As String = Path.Combine(t.Pasta, "C:/Ms/MisterChefNet/MChefErr.log")
            Dim erro As Exception
            Try
                Throw New InvalidOperationException("Falha ao ler o ECF")
            Catch ex As Exception
                erro = ex
            End Try

            t.Ini("[Geral]", "GravaLogErro=0")
            Call New claErro().GravaLogErro(erro, Me, "Caixa 1")
            Assert.False(IO.File.Exists(log))

            t.Ini("[Geral]", "GravaLogErro=1")
            Call New claErro().GravaLogErro(erro, Me, "Caixa 1")
            Dim texto As String = IO.File.ReadAllText(log)
            Assert.Contains("Mensagem: Falha ao ler o ECF;", texto)
            Assert.Contains("Objeto: SegurancaTests;", texto)
            Assert.Contains("Adicional: Caixa 1;", texto)

            ' an exception that was never thrown (no stack trace) is logged as well
            Call New claErro().GravaLogErro(New InvalidOperationException("Gaveta sem resposta"), Me, "Caixa 1")
            texto = IO.File.ReadAllText(log)
            Assert.Contains("Mensagem: Gaveta sem resposta;", texto)
            Assert.Contains("Adicional: Caixa 1;", texto)
        End Using
    End Sub

End Class
