Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' The installer's two buttons: "Instala MSDE" starts the MSDE setup in SQL mode with the sa
''' password, "Atacha BD" attaches DRAVEDEX's files to the local server as sa.
''' </summary>
Public Class InstaladorTests

    Public Sub New()
        Ambiente.Prepara()
    End Sub

    ' The MSDE setup (C:\Ms\DraveDex\sql2ksp3\MSDE\Setup) is not on this machine, so
    ' starting it fails before the button asks the user to wait for the installation
    <Fact>
    Public Sub InstalaMSDESemOSetupFalhaAntesDoAviso()
        Dim tela As New Form1
        tela.Show()
        Dim mensagens As New List(Of String)
        Assert.Throws(Of System.ComponentModel.Win32Exception)(Sub() mensagens = Ambiente.FechandoMensagens(Sub() Botao(tela, "Instala MSDE").PerformClick()))
        tela.Close()

        Assert.DoesNotContain(mensagens, Function(m) m.Contains("Aguarde"))
    End Sub

    ' The shipped DRAVEDEX files are not on this machine and DRAVEDEX is already on the
    ' server, so the attach fails and the button shows the server's error instead of "ATACHADO !"
    <Fact>
    Public Sub AtachaBDMostraOErroDoServidor()
        Dim tela As New Form1
        tela.Show()
        Dim mensagens = Ambiente.FechandoMensagens(Sub() Botao(tela, "Atacha BD").PerformClick())
        tela.Close()

        Assert.DoesNotContain(mensagens, Function(m) m.Contains("ATACHADO"))
        Assert.Contains(mensagens, Function(m) m.Contains("DRAVEDEX"))
    End Sub

    Private Shared Function Botao(ByVal tela As Form, ByVal texto As String) As Button
        Return tela.Controls.OfType(Of Button)().First(Function(b) b.Text = texto)
    End Function
End Class
