Imports System.IO
Imports TorneVan
Imports Xunit

''' <summary>
''' Jobs of the ECF library on a Bematech MP4200 (the BemaFI32.dll stand-in), from behind the
''' start-up checks (serial against the licence, aux file): the back-end ClassesFiscais hands each
''' job to. The printer keeps its memory (BemaFI32.ecf) and its print log (BemaFI32.txt) in the
''' working folder, so each test reads the counters before and after its job.
''' </summary>
Public Class BematechTests
    Private ReadOnly ecf As ClassesBematech

    Public Sub New()
        Ambiente.Prepara()
        ecf = Singleton(Of ClassesBematech).Instance()
    End Sub

    ''' <summary>
    ''' The printer's memory: serial, CNPJ, IE, COO, CCF, CRZ, CRO, GNF, CER, GT (cents) ...
    ''' </summary>
    Private Function Memoria() As Long()
        If Not File.Exists("BemaFI32.ecf") Then Return New Long(9) {}
        Return File.ReadAllText("BemaFI32.ecf").Split(" "c).Take(10).Select(Function(x) If(IsNumeric(x), CLng(x), 0L)).ToArray()
    End Function

    Private Function Impresso() As String
        Return File.ReadAllText("BemaFI32.txt")
    End Function

    ''' <summary>
    ''' Runs the job, closing any message box it shows; a job that shows one has failed.
    ''' </summary>
    Private Sub Executa(ByVal job As Func(Of Boolean))
        Dim ok As Boolean
        Assert.Empty(Ambiente.FechandoMensagens(Sub() ok = job()))
        Assert.True(ok)
    End Sub

    <Fact>
    Public Sub CupomFiscalDeVenda()
        Dim antes As Long() = Memoria()
        Executa(Function() ecf.BematechAbreCupomECF("", "SP", "BE091010100011234567", "", False, False, False))
        Executa(Function() ecf.BematechImprimeItemECF("000123", "REFRIGERANTE LATA", "1800", "I", "2", "2", "4,50", "$", "0", False, "UN", False, "SP", "BE091010100011234567", False, False))
        Executa(Function() ecf.BematechTotalizaECF("0", False, False, False))
        Executa(Function() ecf.BematechFormaPagamentoECF("Dinheiro", "10,00"))
        Executa(Function() ecf.BematechFechaCupomECF("Obrigado, volte sempre"))
        Dim depois As Long() = Memoria()
        Assert.Equal(antes(3) + 1, depois(3))
        Assert.Equal(antes(4) + 1, depois(4))
        Assert.Equal(antes(9) + 900, depois(9))
        Assert.Contains("REFRIGERANTE LATA", Impresso())
    End Sub

    <Fact>
    Public Sub DescontoNoTotalBaixaOGrandeTotal()
        Dim antes As Long() = Memoria()
        Executa(Function() ecf.BematechAbreCupomECF("", "SP", "BE091010100011234567", "", False, False, False))
        Executa(Function() ecf.BematechImprimeItemECF("000123", "REFRIGERANTE LATA", "1800", "I", "2", "2", "4,50", "$", "0", False, "UN", False, "SP", "BE091010100011234567", False, False))
        ' arzAD False: "D", a discount of 1,00 on the receipt's total
        Executa(Function() ecf.BematechTotalizaECF("1,00", False, False, False))
        Executa(Function() ecf.BematechFormaPagamentoECF("Dinheiro", "8,00"))
        Executa(Function() ecf.BematechFechaCupomECF(""))
        Assert.Equal(antes(9) + 800, Memoria()(9))
        Assert.Contains("IniciaFechamento|D|$|1,00", Impresso())
    End Sub

    <Fact>
    Public Sub Sangria()
        Dim antes As Long() = Memoria()
        Executa(Function() ecf.BematechImprimeSangriaECF("50,00", "Retirada do caixa"))
        Dim depois As Long() = Memoria()
        Assert.Contains("Sangria|", Impresso())
        Assert.Equal(antes(7) + 1, depois(7))
        Assert.Equal(antes(9), depois(9))
    End Sub

    <Fact>
    Public Sub LeituraX()
        Dim antes As Long() = Memoria()
        Executa(Function() ecf.BematechLeituraXECF())
        Assert.Contains("LeituraX|", Impresso())
        Assert.Equal(antes(8) + 1, Memoria()(8))
    End Sub

    <Fact>
    Public Sub SerieDeOutraImpressoraNaoConfere()
        ' a configured serial that merely contains the printer's one is a different printer
        Dim serie As String = If(File.Exists("BemaFI32.ecf"), File.ReadAllText("BemaFI32.ecf").Split(" "c)(0), "BE091010100011234567")
        Dim ok As Boolean = True
        Assert.NotEmpty(Ambiente.FechandoMensagens(Sub() ok = ecf.BematechChecaSerieECF(serie & "9", "0", True, False)))
        Assert.False(ok)
    End Sub

End Class
