Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Proxy dos serviços web do SAT: a seção [Proxy] do misterchefnet.ini (IPProxy, Usuario, Senha,
''' Dominio), que ClasseFuncoesGerais.ConfiguraProxy aplica a cada serviço.
''' </summary>
Public Class FRM_Configuracoes_SAT_Proxy
    Inherits System.Windows.Forms.Form

    Private Const ArquivoINI As String = "C:\ms\misterchefnet\misterchefnet.ini"

    Friend WithEvents txtIPProxy As TextBox
    Friend WithEvents txtUsuario As TextBox
    Friend WithEvents txtSenha As TextBox
    Friend WithEvents txtDominio As TextBox
    Friend WithEvents btnGravar As Button
    Friend WithEvents btnFechar As Button

    Public Sub New()
        Me.Text = "Configuração de Proxy"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ClientSize = New Size(340, 170)
        txtIPProxy = Campo("Proxy (IP:porta)", 0)
        txtUsuario = Campo("Usuário", 1)
        txtSenha = Campo("Senha", 2)
        txtSenha.UseSystemPasswordChar = True
        txtDominio = Campo("Domínio", 3)
        btnGravar = New Button With {.Text = "Gravar", .Location = New Point(150, 132), .Size = New Size(85, 26)}
        btnFechar = New Button With {.Text = "Fechar", .Location = New Point(242, 132), .Size = New Size(85, 26)}
        Me.Controls.Add(btnGravar)
        Me.Controls.Add(btnFechar)
    End Sub

    Private Function Campo(ByVal Titulo As String, ByVal Linha As Integer) As TextBox
        Me.Controls.Add(New Label With {.Text = Titulo, .AutoSize = True, .Location = New Point(12, 15 + Linha * 28)})
        Dim txt As New TextBox With {.Location = New Point(130, 12 + Linha * 28), .Size = New Size(197, 20)}
        Me.Controls.Add(txt)
        Return txt
    End Function

    Private Sub FRM_Configuracoes_SAT_Proxy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtIPProxy.Text = Config.LeDadoArquivoIni("Proxy", "IPProxy", "", ArquivoINI)
            txtUsuario.Text = Config.LeDadoArquivoIni("Proxy", "Usuario", "", ArquivoINI)
            txtSenha.Text = Config.LeDadoArquivoIni("Proxy", "Senha", "", ArquivoINI)
            txtDominio.Text = Config.LeDadoArquivoIni("Proxy", "Dominio", "", ArquivoINI)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGravar.Click
        Try
            ComCLS.WriteFileINI("Proxy", "IPProxy", txtIPProxy.Text.Trim, ArquivoINI)
            ComCLS.WriteFileINI("Proxy", "Usuario", txtUsuario.Text.Trim, ArquivoINI)
            ComCLS.WriteFileINI("Proxy", "Senha", txtSenha.Text, ArquivoINI)
            ComCLS.WriteFileINI("Proxy", "Dominio", txtDominio.Text.Trim, ArquivoINI)
            MsgBox("Configurações alteradas com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            Me.Close()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

End Class
