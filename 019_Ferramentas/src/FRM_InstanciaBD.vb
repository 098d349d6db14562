' Asks for a SQL instance name, user and password, prefilled from the local data settings in
' Config. Confirming, by pressing Enter in the password box or clicking Continuar, checks that all
' three are non-blank. It then copies them into shared fields on Frm_FuncoesFerramentas and closes
' the form. Escape or the Fim button clears those shared fields and closes, so the caller finds
' empty strings. Every exception is swallowed without notice.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_InstanciaBD

    Dim PodeFechar As Boolean
    Dim NºCartao As String
#Region "Menu"
    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly when the form loads, before anything else runs, so
        ' the skin can be used.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            Call PageLoad()
        Catch ex As Exception
        End Try
    End Sub
#End Region
    Private Sub PageLoad()
        Try

            ' Clears the shared fields before prefilling, so values left from an earlier use do
            ' not survive if this form is then cancelled.
            Call LimpaCampos()
            txtNomeBD.Focus()
            txtNomeBD.Text = Config.ServidorDadosLocal
            txtUsuarioBD.Text = Config.UsuarioDadosLocal
            txtSenhaBD.Text = Config.SenhaDadosLocal
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LimpaCampos()
        Try
            ' Empty shared fields are what a cancelled form leaves behind, because Finaliza is the
            ' only method here that fills them.
            Frm_FuncoesFerramentas.nomeBD_Colibri = ""
            Frm_FuncoesFerramentas.usuarioBD_Colibri = ""
            Frm_FuncoesFerramentas.senhaBD_Colibri = ""

            Me.txtNomeBD.Text = ""
            Me.txtUsuarioBD.Text = ""
            Me.txtSenhaBD.Text = ""

        Catch ex As Exception
        End Try
    End Sub
    Private Sub FRM_InstanciaBD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            Call LimpaCampos()
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Finaliza()
        Try
            ' Checks run in order and stop at the first blank field, which shows a message and
            ' gets focus. A field holding only spaces counts as blank.
            If txtNomeBD.Text.Trim.Length = 0 Then
                Call Frm_FuncoesFerramentas.MontaMsgBoxLocal("Nome da Instância SQL Inválido!", 2, Config.paf_nome)
                txtNomeBD.Focus()
                Exit Sub
            End If

            If txtUsuarioBD.Text.Trim.Length = 0 Then
                Call Frm_FuncoesFerramentas.MontaMsgBoxLocal("Usuário Inválido!", 2, Config.paf_nome)
                txtUsuarioBD.Focus()
                Exit Sub
            End If

            If txtSenhaBD.Text.Trim.Length = 0 Then
                Call Frm_FuncoesFerramentas.MontaMsgBoxLocal("Senha Inválida!", 2, Config.paf_nome)
                txtSenhaBD.Focus()
                Exit Sub
            End If

            ' Stores the text untrimmed, so a user typed as " sa " keeps its spaces.
            Frm_FuncoesFerramentas.nomeBD_Colibri = txtNomeBD.Text
            Frm_FuncoesFerramentas.usuarioBD_Colibri = txtUsuarioBD.Text
            Frm_FuncoesFerramentas.senhaBD_Colibri = txtSenhaBD.Text

            Me.Close()

        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtSenhaBD_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSenhaBD.KeyDown
        ' Only Enter in the password box confirms; Enter in the other boxes does nothing here.
        If e.KeyCode = Keys.Enter Then
            Call Finaliza()
            Exit Sub
        End If
    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Call FechaTela()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuLimpa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuLimpa.ItemClick
        Try

            ' Also clears the shared fields, not just the text boxes.
            Call LimpaCampos()
            txtNomeBD.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuContinuar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try
            Call Finaliza()
        Catch ex As Exception

        End Try
    End Sub
End Class
