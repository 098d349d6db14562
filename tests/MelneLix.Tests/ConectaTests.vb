Imports System.Net
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The Conecta portal opens in an Internet Explorer window; with a user and a password
''' it asks the portal for a session token and opens the user's profile page with it. The portal
''' is its stand-in on this machine, reached as the HTTP proxy (the setting a run points at it).
''' </summary>
Public Class ConectaTests
    Implements IDisposable

    Private Const Porta As Integer = 19012
    Private ReadOnly portal As Conecta.Portal

    Public Sub New()
        Ambiente.Prepara()
        ' the program leaves its responses open, and a proxy gets two connections at a time by default
        ServicePointManager.DefaultConnectionLimit = 20
        portal = New Conecta.Portal(Porta)
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & Porta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        portal.Dispose()
    End Sub

    ' the address the Internet Explorer window opened shows; the window is then closed
    Private Shared Function EnderecoAberto() As String
        Dim limite As Date = Now.AddSeconds(10)
        Do
            Dim janela = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Text.EndsWith("Internet Explorer"))
            If janela IsNot Nothing Then
                Dim endereco As String = janela.Controls.OfType(Of AxSHDocVw.AxWebBrowser)().First().LocationURL
                janela.Invoke(New MethodInvoker(AddressOf janela.Close))
                Return endereco
            End If
            Threading.Thread.Sleep(100)
        Loop Until Now > limite
        Return Nothing
    End Function

    <Fact>
    Public Sub ComUsuarioAbreOPerfilDaSessaoDoPortal()
        Dim itens As New Login With {.Usuario = "ana@loja1", .Senha = "segredo", .UsuarioProxy = "", .SenhaProxy = ""}
        itens.ExibeBrowser()

        Dim endereco As String = EnderecoAberto()
        Assert.StartsWith("http://www.portal.example/profile?token=", endereco)
        Assert.Contains("&user_uuid=", endereco)
        Assert.Contains("&tenant_id=", endereco)
        ' the token read from the portal's answer opens that user's session
        Using cliente As New WebClient
            Assert.Contains("ana@loja1", cliente.DownloadString(endereco))
        End Using
    End Sub

    <Fact>
    Public Sub SemUsuarioAbreOPortal()
        Dim itens As New Login With {.Usuario = "", .Senha = "", .UsuarioProxy = "", .SenhaProxy = ""}
        itens.ExibeBrowser()

        Assert.Equal("http://www.portal.example", EnderecoAberto())
    End Sub

    <Fact>
    Public Sub PortalForaDoArAvisaENaoAbreJanela()
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & (Porta + 1))
        Dim itens As New Login With {.Usuario = "ana@loja1", .Senha = "segredo", .UsuarioProxy = "", .SenhaProxy = ""}
        Dim mensagens = Ambiente.FechandoMensagens(Sub() itens.ExibeBrowser())

        Assert.Contains(mensagens, Function(m) m.Contains("Não foi possível acessar o endereço"))
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Text.EndsWith("Internet Explorer"))
    End Sub
End Class
