Imports System.Runtime.InteropServices
Imports Xunit

''' <summary>
''' The peripherals' test of a cash drawer on a non-fiscal printer.
''' </summary>
Public Class GavetaTests

    <DllImport("libc")>
    Private Shared Function symlink(ByVal alvo As String, ByVal link As String) As Integer
    End Function

    Public Sub New()
        Tela.Prepara()
        ' the spelling of the INI's name the drawer's port is read under, linked as start links it
        If Not IO.File.Exists("C:/Ms/SelleRioNet/Sellerionet.ini") Then symlink("sellerionet.ini", "C:/Ms/SelleRioNet/Sellerionet.ini")
    End Sub

    ' The drawer of a Bematech non-fiscal printer on the network (port ETH, the printer's
    ' address from the INI) is opened by the library's ImpressoraNaoFiscal: the port opened at that
    ' address, the drawer's command sent (the MP2032 driver's file of that port keeps it), the port
    ' closed
    <Fact>
    Public Sub GavetaDaImpressoraNaoFiscalAbre()
        Const Ini As String = "C:\ms\sellerionet\sellerionet.ini"
        Dim cls As ClasseFuncoesGerais = CType(Tela.DoModulo("ComCLS"), ClasseFuncoesGerais)
        Dim porta = cls.ReadConfig("IMPRESSORA CAIXA", "Porta", "", Ini), ip = cls.ReadConfig("IMPRESSORA CAIXA", "IP", "", Ini)
        IO.File.Delete("MP2032_localhost.txt")
        Try
            cls.EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Porta", "ETH", Ini)
            cls.EscreveDadoArquivoIni("IMPRESSORA CAIXA", "IP", "localhost", Ini)
            Dim abre = Tela.Modulo.GetMethod("abreGaveta")
            Dim aberta As Boolean
            Dim mensagens = Tela.Respondendo("OK", Sub() aberta = CBool(abre.Invoke(Nothing, {"BEMATECH NAO FISCAL", False})))
            Assert.True(aberta, String.Join(" / ", mensagens))
        Finally
            cls.EscreveDadoArquivoIni("IMPRESSORA CAIXA", "Porta", porta, Ini)
            cls.EscreveDadoArquivoIni("IMPRESSORA CAIXA", "IP", ip, Ini)
        End Try
        Assert.Equal(Chr(27) & "v" & Chr(140), IO.File.ReadAllText("MP2032_localhost.txt", Text.Encoding.UTF8))
    End Sub

End Class
