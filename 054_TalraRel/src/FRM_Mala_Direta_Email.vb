''' <summary>
''' A mail-merge email composer form: the user enters a subject, an optional attachment path and a
''' message body, and picks how the client name is filled in. On load, and again on "cancel all",
''' PageLoad clears the fields and puts a template body containing the [Nome Cliente] placeholder.
''' Sending checks that the placeholder is still in the body. It then copies the subject,
''' attachment, body and name choice into the EmailAssunto, EmailAnexo, EmailTexto and
''' EmailNomeCompleto variables, and closes the form.
''' </summary>
Public Class FRM_Mala_Direta_Email

    Public Passou As Boolean

    Private Sub FRM_Mala_Direta_Email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
            ' PageLoad returns False only when its own initialization threw, and in that case the
            ' form closes straight away.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        Dim res As Boolean = False
        Try
            ' Sets the form and program names for the error-reporting context that MontaMsgErro
            ' and MontaInsertErro use below.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Envio de email"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"
            Call LimpaTxtTela()
            ' This runs after LimpaTxtTela, so the body ends up holding the template rather than
            ' staying empty. The template already satisfies Enviar's placeholder check.
            txtTexto.Text = "Parabéns [Nome Cliente] ! ....[Digitar o Texto Desejado]"
            res = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return res
    End Function

    Private Sub LimpaTxtTela()
        Try
            txtAssunto.Text = ""
            txtAnexo.Text = ""
            txtTexto.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' Style 4 asks a Yes/No question, and a result of 6 (Yes) closes the form. Any other
            ' answer keeps the form open and returns focus to the body.
            If MontaMsgBox("Encerrar esta tela ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then
                Call Me.Close()
            Else
                LimpaeFoco(txtTexto, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Enviar()
        Try

            ' InStr returns 0 when the placeholder is absent, so sending is blocked until the body
            ' contains [Nome Cliente].
            If InStr(txtTexto.Text, "[Nome Cliente]") = 0 Then
                MontaMsgBox("Altere o texto e inclua o campo [Nome Cliente], este é obrigatório!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                txtTexto.Focus()
                Exit Sub
            End If

            ' The values are published only on this path. Closing with btnFim leaves these
            ' variables untouched.
            EmailAssunto = txtAssunto.Text
            EmailAnexo = txtAnexo.Text
            EmailTexto = txtTexto.Text
            If rdbNomeCompleto.Checked Then
                EmailNomeCompleto = True
            Else
                EmailNomeCompleto = False
            End If
            Call Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtAssunto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAssunto.KeyDown, txtAnexo.KeyDown, rdbNomeCompleto.KeyDown
        Try
            ' Enter acts like Tab in the listed controls. txtTexto is not in the Handles list, so
            ' Enter there is not turned into Tab.
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RdNomeCompleto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbNomeCompleto.CheckedChanged

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            Call CloseFRM()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuEnviar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuEnviar.ItemClick
        Try
            Enviar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuAnexar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAnexar.ItemClick
        Try
            Dim nm As String
            nm = FuncoesDados.ProcuraArquivo("", "c:\Ms\MisterChefnet\", "")
            ' An empty result means no file was picked, so the current attachment is kept.
            If Not nm = "" Then
                txtAnexo.Text = nm
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuCancelaAnexo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaAnexo.ItemClick
        Try
            txtAnexo.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelaTudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaTudo.ItemClick
        Try
            PageLoad()
        Catch ex As Exception
        End Try
    End Sub
End Class
