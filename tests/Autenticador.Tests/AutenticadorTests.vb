Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The Autenticador (006) as the licence refusals start it: the security file for a series and
''' computer (Coletar, Gerar), the online authentication (Autenticar), which the licence service
''' (its stand-in, stubs/TELSAREX) always refuses, and the local IP (Fulano).
''' </summary>
Public Class AutenticadorTests
    Implements IDisposable

    Private ReadOnly servico As Net.HttpListener

    Public Sub New()
        Ambiente.Prepara()
        servico = TELSAREX.Servico.Iniciar("http://127.0.0.1:8742/")
        ' the program's setting, as its .config (Autenticador.exe.config) gives it, on this stand-in
        Dim configuracao = GetType(Form1).Assembly.GetType("Autenticador.My.MySettings").GetProperty("Default").GetValue(Nothing)
        CType(configuracao, Configuration.ApplicationSettingsBase)("Autenticador_ServicoSiteTELSAREX_Service1") = "http://127.0.0.1:8742/TELSAREXService.asmx"
        For Each arquivo In {"C:/Ms/MisterChefNet/Licenca.seg", "C:/Ms/MisterChefNet/Seguranca.seg"}
            File.Delete(arquivo)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        servico.Close()
    End Sub

    ' The service refuses the series and computer of the security file; the program shows
    ' the refusal and writes neither the security file nor a licence
    <Fact>
    Public Sub AutenticacaoRecusadaPeloServico()
        Dim tela As New Form1
        Texto(tela, "txtArquivoUsado").Text = Path.GetFullPath("C:/Ms/MisterChefNet/Seguranca96701234PC05.seg")
        Texto(tela, "txtSerie").Text = "96701234"
        Texto(tela, "txtComputador").Text = "05"
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Clica(tela, "BtAutentica_Click"))
        Assert.Contains(mensagens, Function(m) m.Contains("Erro na autenticação") AndAlso m.Contains("96701234"))
        Assert.StartsWith("ERRO", Texto(tela, "txtRetorno").Text)
        Assert.False(File.Exists("C:/Ms/MisterChefNet/Licenca.seg"))
        Assert.False(File.Exists("C:/Ms/MisterChefNet/Seguranca.seg"))
        tela.Dispose()
    End Sub

    ' Without a security file, or with one whose series is not 9670/9671, the service is
    ' not asked
    <Fact>
    Public Sub SerieForaDaFaixaNaoConsultaServico()
        Dim tela As New Form1
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Clica(tela, "BtAutentica_Click"))
        Assert.Contains(mensagens, Function(m) m.Contains("Escolha um arquivo de segurança para autenticação"))
        Texto(tela, "txtSerie").Text = "12345678"
        mensagens = Ambiente.FechandoMensagens(Sub() Clica(tela, "BtAutentica_Click"))
        Assert.Contains(mensagens, Function(m) m.Contains("Escolha um arquivo de segurança válido"))
        Assert.Equal("", Texto(tela, "txtRetorno").Text)
        tela.Dispose()
    End Sub

    ' The security file for a series and computer number holds both, encrypted with the
    ' program's key, as Procurar reads them back
    <Fact>
    Public Sub ArquivoDeSegurancaDaSerieEComputador()
        Dim tela As New FrmGeraArquivoSeguranca
        Texto(tela, "txtSerie").Text = "96705555"
        Texto(tela, "txtComputador").Text = "07"
        Dim arquivo As String = "C:/Ms/MisterChefNet/Seguranca96705555PC07.seg"
        File.Delete(arquivo)
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Clica(tela, "BtAutentica_Click"))
        Assert.Contains(mensagens, Function(m) m.Contains("Arquivo Gerado: C:\Ms\MisterChefNet\Seguranca96705555PC07.seg"))
        Dim chave = CStr(GetType(Form1).Assembly.GetType("Autenticador.Licencas_Autenticador").GetField("Chave").GetValue(Nothing))
        Assert.Equal("9670555507", New SegurancaMisterChef.ClasseCriptografia().Criptografa(File.ReadAllText(arquivo).Trim(), False, chave))
        tela.Dispose()
    End Sub

    ' Fulano shows this machine's address
    <Fact>
    Public Sub FulanoMostraIpLocal()
        Dim tela As New Form1
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Clica(tela, "StiButton1_Click"))
        Assert.Contains(mensagens, Function(m) System.Text.RegularExpressions.Regex.IsMatch(m, "\d{1,3}(\.\d{1,3}){3}"))
        tela.Dispose()
    End Sub

    ' a text box of the form's designer (Friend)
    Private Shared Function Texto(ByVal tela As Object, ByVal nome As String) As Windows.Forms.Control
        Return CType(tela.GetType().GetProperty(nome, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(tela), Windows.Forms.Control)
    End Function

    ' a button's handler, as its click runs it
    Private Shared Sub Clica(ByVal tela As Object, ByVal metodo As String)
        tela.GetType().GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tela, {tela, EventArgs.Empty})
    End Sub

End Class
