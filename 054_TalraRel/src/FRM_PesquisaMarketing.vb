''' <summary>
''' A DevExpress form that records a customer survey score from 0 to 10 and a comment through a
''' stored procedure call, and reports the outcome in the public Passou flag. On load it registers a
''' skin assembly and runs PageLoad, which sets shared error-context values and focuses the score
''' box. Saving starts either from the Continue menu item or from Enter in the comment box; both
''' call GravarPesquisa, which validates, builds the SQL text and closes the form only after the
''' insert succeeds. Clearing the fields and closing the form are separate menu actions.
''' </summary>
Public Class FRM_PesquisaMarketing
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Reset to False at the start of each GravarPesquisa call and set True only after a successful
    ''' insert, so a validation failure, a failed insert or an exception all leave it False.
    ''' </summary>
    Public Passou As Boolean

#Region " form Load "

    Private Sub FRM_PesquisaMarketing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

            ' PageLoad returns False only when its own Try block throws, after it has already
            ' shown and logged the error.
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        Dim CarregouOk As Boolean = False

        Try


            ' These shared values are set before any other step, so they are already in place if a
            ' later step throws.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Envio de email"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Office"

            txtNota.Focus()

            CarregouOk = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return CarregouOk

    End Function
#End Region
#Region " Funções "

    ''' <summary>
    ''' The read-only customer code and name are kept, so a later save still carries the
    ''' customer code.
    ''' </summary>
    Private Sub LimpaCampos()

        Try

            txtNota.Text = ""
            txtComentario.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FechaTela()

        Try


            ' The result is compared with 7, the VB value for a No answer; a No keeps the form
            ' open and puts focus back on the score.
            If FuncoesDados.MontaMsgBox("Encerrar esta tela ?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then
                txtNota.Focus()
                Exit Sub
            End If

            ' A confirmed close clears this shared flag before the form goes away.
            FuncoesDados.CaixaAbriuOk = False

            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

#End Region
#Region " Keys Down "

    Private Sub txtAssunto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try
            ' Enter is turned into a Tab, so the focus moves to the next control.
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region
#Region " GravarPesquisa "
    Public Function GravarPesquisa() As Boolean
        Passou = False

        ' An empty score stops the save before any numeric conversion, and the function returns
        ' its default False.
        If txtNota.Text = "" Then
            MsgBox("Nota em branco !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            txtNota.Focus()
            Exit Function
        End If

        ' Scores from 0 to 10 pass; a negative score or one above 10 is refused.
        If Util.Conversoes.Converters.CDblMister(txtNota.Text) > 10 OrElse Util.Conversoes.Converters.CDblMister(txtNota.Text) < 0 Then

            MsgBox("Notas até 10 !", MsgBoxStyle.Information, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            txtNota.Focus()
            Exit Function
        End If

        Try

            Dim Sql As String = ""

            ' Each value goes through a Formata_ helper and the values are joined by commas in
            ' this order: customer code, score, current user name, comment.
            Sql = "Execute Pesquisa_Telemarketing_Insert "

            Sql &= FuncoesDados.Formata_Numerico_Dados(txtCodigoCliente.Text)
            Sql &= "," & FuncoesDados.Formata_Numerico_Dados(txtNota.Text)
            Sql &= "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            Sql &= "," & FuncoesDados.Formata_Texto_Dados(txtComentario.Text)

            ' A failed insert returns False with no message here, and the form stays open.
            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Sql, False) = False Then
                Passou = False
                Exit Function
            End If

            Passou = True
            ' Closing happens before the function returns, with Passou already True.
            Me.Close()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        Return Passou

    End Function
#End Region

    Private Sub txtComentario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged

    End Sub

    Private Sub txtComentario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtComentario.KeyPress

        Try
            ' Enter in the comment box saves. The return value is ignored, and Passou holds the
            ' outcome.
            If e.KeyChar = ChrW(Keys.Return) Then

                GravarPesquisa()

                e.Handled = False
                Exit Sub

            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "MENU"
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuContinuar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuContinuar.ItemClick
        Try

            ' A refused or failed save leaves the form open for correction.
            GravarPesquisa()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancelaTudo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelaTudo.ItemClick
        Try
            ' Only the score and the comment are cleared.
            LimpaCampos()
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
