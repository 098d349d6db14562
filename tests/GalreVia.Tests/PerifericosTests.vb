Imports System.IO
Imports ClassesMisterChefNet.Configuracoes
Imports Xunit

Public Class PerifericosTests

    <Fact>
    Public Sub GavetaAbertaPeloControleSerial()
        Ambiente.Prepara()
        ' no Modelo under [IMPRESSORA CAIXA]: the drawer goes through the serial I/O control
        File.WriteAllText("C:/Ms/SelleRioNet/sellerionet.ini", "[GERENCIADOR IMPRESSAO]" & vbCrLf & "VelocidadeSerial=9600" & vbCrLf)
        Assert.True(GalreVia.GavetaDeDinheiro.AbrirGaveta("COM1"))
    End Sub

    ' A Bematech drawer whose port cannot be opened (the driver stand-in cannot make its port file)
    ' is not reported as opened; one whose port opens is
    <Fact>
    Public Sub GavetaBematechSemPortaNaoAbre()
        Ambiente.Prepara()
        File.WriteAllText("C:/Ms/SelleRioNet/sellerionet.ini", "[IMPRESSORA CAIXA]" & vbCrLf & "Modelo=BEMATECH 2500 TH" & vbCrLf)
        Directory.CreateDirectory("MP2032_COM5.txt")
        Assert.False(GalreVia.GavetaDeDinheiro.AbrirGaveta("COM5"))
        Assert.True(GalreVia.GavetaDeDinheiro.AbrirGaveta("COM6"))
    End Sub

    <Fact>
    Public Sub ImpressoraLptRespondeAoEsc()
        Ambiente.Prepara()
        Assert.Null(GalreVia.ImpressoraLPT.Verifica_Status_Impressora("LPT1"))
        Assert.Equal(Chr(27), File.ReadAllText("LPT1"))
        Assert.Equal("Problemas com a impressora.", GalreVia.ImpressoraLPT.Verifica_Status_Impressora("LPT9/nao/existe"))
    End Sub

    ' Through the serial read (HardwareCommunicator.ReadHardware): the scale of the
    ' settings (port, speed, protocol) asked for its weight answers 1250 g, read as 1,25
    <Fact>
    Public Sub PesoLidoDaBalanca()
        Ambiente.Prepara()
        Using balanca = Dispositivo("balanca", "COM7", "1250")
            Config.Config_Balanca_Porta = "COM7"
            Config.Config_Balanca_Bits_Segundos = "9600"
            Config.Config_Balanca_Paridade = "8"
            Config.Config_Balanca_Protocolo = "RS232 PADRAO"
            Assert.Equal("1,25", GalreVia.Balanca.LeituraBalanca())
        End Using
    End Sub

    ' Through the serial write (HardwareCommunicator.WriteOnHardware): the display of
    ' the settings (a Gradual on COM8) is cleared and shows the two lines after its own commands
    <Fact>
    Public Sub DisplayDoClienteRecebeAsLinhas()
        Ambiente.Prepara()
        Dim tela = Path.Combine(Ambiente.Pasta, "display.txt")
        File.Delete(tela)
        Using display = Dispositivo("display", "COM8", tela)
            Config.Config_Perifericos_Display_Torre = "Gradual"
            Config.Config_Perifericos_Display_Torre_Serial = "COM8"
            Assert.True(GalreVia.CustomerDisplay.EnviaDisplayCliente("TOTAL R$ 12,50      ", "OBRIGADO            "))
            Dim esperado = ChrW(27) & "P" & ChrW(1) & ChrW(1) & Space(40) & ChrW(27) & "P" & ChrW(1) & ChrW(1) & "TOTAL R$ 12,50      OBRIGADO            "
            Dim limite = Now.AddSeconds(5)
            While Not (File.Exists(tela) AndAlso File.ReadAllText(tela) = esperado) AndAlso Now < limite
                Threading.Thread.Sleep(100)
            End While
            Assert.Equal(esperado, File.ReadAllText(tela))
        End Using
    End Sub

    ''' <summary>
    ''' The device's stand-in (stubs/Serial) at the other end of a pseudo-terminal linked as the
    ''' port in the working folder; ended when disposed.
    ''' </summary>
    Private Shared Function Dispositivo(ByVal tipo As String, ByVal porta As String, ByVal argumento As String) As IDisposable
        Dim script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/Serial/serial.sh"))
        Dim processo = Process.Start(New ProcessStartInfo("bash", String.Join(" ", {script, tipo, porta, argumento}.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False})
        Dim limite = Now.AddSeconds(5)
        While Not File.Exists(porta) AndAlso Now < limite
            Threading.Thread.Sleep(50)
        End While
        Return New Encerra(processo)
    End Function

    Private Class Encerra
        Implements IDisposable
        Private ReadOnly _processo As Process
        Public Sub New(ByVal processo As Process)
            _processo = processo
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            _processo.Kill()
            _processo.WaitForExit()
            _processo.Dispose()
        End Sub
    End Class

End Class
