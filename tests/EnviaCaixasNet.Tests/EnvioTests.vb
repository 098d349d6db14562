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

    ' The upload through the library's ClassesInternet FTP (UploadArquivoFTP, ValidaFileOK)
    ' A pending zip reaches the licence's folder on the FTP and moves to Enviados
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

    ' The library's SOAP client of the franchise sales service (ReportDailySales, through CaixaEnviaDayXML)
    ' The day's sales (sales count and total from [Produto]) go as XML to the franchise
    ' sales service stand-in, which keeps the report; the day is recorded as sent
    <Fact>
    Public Sub VendasDoDiaVaoAoServicoDaFranquia()
        Const Loja As Integer = 9917
        Dim ontem = Date.Today.AddDays(-1)
        Dim pastaRelatorios = Path.Combine(Ambiente.Pasta, "vendas-franquia")
        Dim porta = 28000 + New Random().Next(3000)
        Dim servico = Global.VendasFranquia.Servico.Iniciar("http://127.0.0.1:" & porta & "/", pastaRelatorios)
        Try
            ' the sales XML folder (the library's folder check takes every Windows path for the
            ' Windows system folder here, whose name Mono leaves empty, and creates none)
            Directory.CreateDirectory(Pasta("C:/Ms/SelleRioNet/Dados/XML/Enviados"))
            File.WriteAllLines(Pasta("C:/Ms/SelleRioNet/Sellerionet.ini"), {"[Envio XML]", "Url=http://127.0.0.1:" & porta & "/webservices/misterchefsales/service.asmx", "[Dados do Cliente]", "Loja=" & Loja})
            Ambiente.Consulta("DELETE FROM [Caixa XML Enviado] WHERE [Loja] = " & Loja & "; DELETE FROM [Produto] WHERE [Loja] = " & Loja & "; DELETE FROM [Descontos] WHERE [Loja] = " & Loja)
            Dim data = "'" & ontem.ToString("yyyy-MM-dd") & "'"
            Ambiente.Consulta("INSERT INTO [Produto] ([Nº Cupom], [Data Caixa], [Loja], [Composição], [Quantidade], [Preço]) VALUES (501, " & data & ", " & Loja & ", 0, 2, 10.5); " &
                              "INSERT INTO [Produto] ([Nº Cupom], [Data Caixa], [Loja], [Composição], [Quantidade], [Preço]) VALUES (501, " & data & ", " & Loja & ", 0, 1, 3); " &
                              "INSERT INTO [Produto] ([Nº Cupom], [Data Caixa], [Loja], [Composição], [Quantidade], [Preço]) VALUES (502, " & data & ", " & Loja & ", 0, 1, 6); " &
                              "INSERT INTO [Produto] ([Nº Cupom], [Data Caixa], [Loja], [Composição], [Quantidade], [Preço]) VALUES (502, " & data & ", " & Loja & ", 1, 5, 100)")
            ComCLS.ConfiguracaoMrCHEF(False, False)
            ClasseFuncoesGerais.ConfigLoja = CStr(Loja)
            Config.Config_MultiLojas_Grupo_Franquia = "SALAD CREATIONS"

            ' the window as its constructor leaves it (its lock is the sending's, which the other test runs)
            Dim tela = CType(Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(EnviaCaixasNet.Frm_Envia_Caixas)), EnviaCaixasNet.Frm_Envia_Caixas)
            GetType(Windows.Forms.Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
            GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetField("OpenInternet", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(tela, New ClassesInternet)
            GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
            Dim mensagens = Ambiente.FechandoMensagens(Sub() GetType(EnviaCaixasNet.Frm_Envia_Caixas).GetMethod("CaixaTextoDayXML", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing))

            Assert.True(mensagens.Count = 0, String.Join(" / ", mensagens))
            Dim relatorio = XDocument.Load(Path.Combine(pastaRelatorios, "Daily-LJ" & Loja & "-" & ontem.ToString("yyyy-MM-dd") & ".xml")).Descendants("SalesDetail").Single()
            Assert.Equal(2, CInt(relatorio.Element("NoOfSales").Value))
            Assert.Equal(30.0, Double.Parse(relatorio.Element("TotalSales").Value, Globalization.CultureInfo.InvariantCulture))
            Assert.Equal(15.0, Double.Parse(relatorio.Element("AverageTicketAmount").Value, Globalization.CultureInfo.InvariantCulture))
            Assert.Equal(ontem, CDate(Ambiente.Consulta("SELECT MAX([Data]) FROM [Caixa XML Enviado] WHERE [Loja] = " & Loja & " AND [Weekly] = 0").Rows(0)(0)).Date)
        Finally
            servico.Stop()
            Ambiente.Consulta("DELETE FROM [Caixa XML Enviado] WHERE [Loja] = " & Loja & "; DELETE FROM [Produto] WHERE [Loja] = " & Loja)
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
