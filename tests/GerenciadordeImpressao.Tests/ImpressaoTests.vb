Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization
Imports System.Windows.Forms
Imports ElroTor.XML.Venda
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

    ' A kitchen order the till queues for the kitchen printer (port LPT1, model MECAF 402,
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

    ' The extract's print job spooled by the library's CupomFiscalSAT.GerarArquivoImpressao
    ' The extract of a SAT sale, spooled by the till as CupomFiscalSAT writes it (the
    ' receipt printer's header and ***EXTRATO_VENDA with the authorised CF-e's XML), is printed from
    ' that XML on the receipt printer of the header (a Bematech on COM7: the MP2032 driver's file)
    <Fact>
    Public Sub ExtratoSatDoXmlNaFilaImpresso()
        File.AppendAllLines("C:/Ms/MisterChefNet/Misterchefnet.ini", {"[IMPRESSORA CAIXA]", "Modelo=BEMATECH 4200 TH", "Porta=COM7"})
        Ambiente.Consulta("DELETE FROM [ImpressorasCodigos] WHERE [Modelo Impressora] = 'BEMATECH 4200 TH'; " &
                          "INSERT INTO [ImpressorasCodigos] ([Modelo Impressora], [Expandido], [Normal], [Corte Total], [Corte Parcial], [Centralizado], [CentralizadoFim], [Negrito], [NegritoFim], [ExpandidoFim]) " &
                          "VALUES ('BEMATECH 4200 TH', '', '', 0, '', '', '', '', '', '')")
        For Each f In Directory.GetFiles("C:/Ms/Spool", "*.txt") : File.Delete(f) : Next
        File.Delete("MP2032_COM7.txt")
        ' the CF-e as the SAT authorised it
        Dim venda As New CFe With {.InfCFe = New InformacoesCFe With {.Id = "CFe35240111222333000181599000000010000011234567", .VersaoDadosEnt = "0.07"}}
        venda.InfCFe.Ide = New IdentificacaoCFe With {.NumeroSerieSat = "900000001", .NumeroCFe = "000001", .DataEmissao = "20240105", .HoraEmissao = "101010", .AssinaturaQRCode = "QRCODE046"}
        venda.InfCFe.Emitente = New IdentificacaoEmitente With {.CNPJ = "11222333000181", .IE = "111111111111", .NomeFantasia = "LOJA TESTE"}
        venda.InfCFe.Detalhes = New List(Of DetalhamentoProduto) From {New DetalhamentoProduto With {.NumeroItem = 1, .Produto = New Produto With {.CodigoProduto = "1234", .DescricaoProduto = "REFRIGERANTE LATA", .UnidadeComercial = "UN", .QuantidadeComercial = 2, .ValorUnitarioComercializacao = 5, .ValorLiquidoItem = 10}}}
        venda.InfCFe.Total = New ValoresTotaisCFe With {.ValorTotalCFe = 10}
        venda.InfCFe.Pgto = New InformacoesPagamentos With {.MeiosPagamentos = New List(Of MeioPagamento) From {New MeioPagamento With {.CodigoMeioPagamento = "01", .ValorMeioPagamento = 10}}}
        Dim xml = Path.Combine(Ambiente.Pasta, "AD046.xml")
        ElroTor.Helper.XmlHelper.SerializarXml(venda, xml)
        Dim caixa As New ClasseFuncoesGerais
        caixa.LerConfiguracoesSat(Config.ConexaoDadosLocal, "BEMATECH 4200 TH")
        Call New CupomFiscalSAT(caixa).GerarArquivoImpressao(xml, False, False, Config.ConsultaNomePC(), True)
        Dim fila = Directory.GetFiles("C:/Ms/Spool", "*.txt").Single()

        Assert.True(ImprimeArquivo(New AxIOLib.AxIO, File.ReadAllText(fila, Text.Encoding.Default)))
        Dim impresso = File.ReadAllText("MP2032_COM7.txt", Text.Encoding.Default)
        Assert.Contains("REFRIGERANTE LATA", impresso)
        Assert.Contains("TOTAL R$ 10,00", impresso)
        Assert.Contains("QRCODE046", impresso)
    End Sub

    ' The manager's test button (Button4) queues a test page of five lines for the printer
    ' on LPT1 in the spool share of the computer typed as destination, and the spooler sends it to
    ' that port (the page keeps an older, shorter header: its lines fall in the fields of the
    ' present one, so only its last codes come out)
    <Fact>
    Public Sub BotaoDeTesteImprimePaginaDeTeste()
        Dim pc = Config.ConsultaNomePC()
        ' the share \\<computer>\Spool as Mono takes it: the folder <computer>/Spool of the working folder
        Directory.CreateDirectory(Path.Combine(pc, "Spool"))
        For Each f In Directory.GetFiles(Path.Combine(pc, "Spool")) : File.Delete(f) : Next
        File.Delete("AxIO_LPT1.txt")
        ' the window as its start leaves it (its designer), this computer typed as destination
        Dim tela = CType(FormatterServices.GetUninitializedObject(GetType(Gerenciador_de_Impressao.Frm_Principal_Impressao)), Gerenciador_de_Impressao.Frm_Principal_Impressao)
        GetType(Form).GetConstructor(Type.EmptyTypes).Invoke(tela, Nothing)
        Dim tipo = tela.GetType()
        tipo.GetMethod("InitializeComponent", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, Nothing)
        Dim campo = Function(nome As String) CType(tipo.GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), Control)
        campo("txtOrigem").Text = pc
        campo("txtDestino").Text = pc
        tipo.GetMethod("Button4_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {campo("Button4"), EventArgs.Empty})
        tela.Dispose()
        Dim fila = Directory.GetFiles(Path.Combine(pc, "Spool"), "*.txt").Single()

        Dim pagina = File.ReadAllLines(fila, Text.Encoding.Default)
        Assert.Equal({pc, pc, "LPT1", "MECAF TERMICA"}, pagina.Take(4))
        Assert.Equal(ChrW(27) & "BLINHA 5", pagina(14))
        Assert.True(ImprimeArquivo(New AxIOLib.AxIO, String.Join(vbCrLf, pagina)))
        Assert.True(File.Exists("AxIO_LPT1.txt"))
    End Sub

    ' A job moved to its auxiliary destination has its counter line (11) rewritten, as the
    ' timer does; the receipt's blank line after it and the lines past it, with the 999 ending, stay
    <Fact>
    Public Sub LinhaAlteradaMantemLinhasAposLinhaEmBranco()
        Dim modulo = GetType(Gerenciador_de_Impressao.Frm_Principal_Impressao).Assembly.GetType("Gerenciador_de_Impressao.Gerenciador_Impressao")
        Dim cabecalho = String.Join(vbCrLf, {"CAIXA1", "CAIXA1", "LPT1", "MECAF 402", "1", "1", "Tela", "-", "-", "-", "2", "3", "0", "0", "0"})
        Dim arquivo = Path.Combine(Ambiente.Pasta, "AlteraLinha.txt")
        modulo.GetMethod("Altera_Linha").Invoke(Nothing, {cabecalho & vbCrLf & "MESA: 12" & vbCrLf & "" & vbCrLf & "TOTAL 10,00" & vbCrLf & "999", "0", CShort(11), arquivo})

        Dim texto = CStr(modulo.GetMethod("Le_Arquivo_Texto").Invoke(Nothing, {arquivo}))
        Assert.Contains("TOTAL 10,00", texto)
        Assert.Equal("0", File.ReadAllLines(arquivo)(10))
    End Sub
End Class
