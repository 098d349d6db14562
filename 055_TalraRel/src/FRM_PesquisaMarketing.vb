''' <summary>
''' Shows a customer survey form that takes a score from 0 to 10 and a comment, then saves them
''' through a stored procedure call. On load it sets the error-audit context and focuses the score
''' box, and it closes the form if that setup fails. The Continue button and Enter in the comment
''' box both call GravarPesquisa. GravarPesquisa validates the score, builds the Execute command and
''' closes the form only when the insert succeeds. The public Passou field keeps the outcome of the
''' last save, so a caller can read it after the form closes.
''' </summary>
Public Class FRM_PesquisaMarketing
    Inherits DevExpress.XtraEditors.XtraForm
    Public Passou As Boolean           'Variável de controle lógico

    Private Sub FRM_PesquisaMarketing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failed setup closes the form before the user can enter anything.
            If PageLoad() = False Then : Me.Close() : Exit Sub : End If
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        ' This local hides the public Passou field, so loading never changes the value that
        ' callers read.
        Dim Passou As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Envio de email"      'Linha de Auditoria
            UsarCLS.ExeProgramaErro = "SelleRio Office"          'Linha de Auditoria
            ' Lanca o focus de entrada de dados
            txtNota.Focus()
            Passou = True

        Catch ex As Exception          'Deu Erro
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Passou
    End Function
    Private Sub LimpaCampos()
        Try
            txtNota.Text = ""
            txtComentario.Text = ""
        Catch ex As Exception
        End Try
    End Sub
    Private Sub PbMenuFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FechaTela()
        Try
            ' Answering No keeps the form open and returns focus to the score box. Answering Yes
            ' clears CaixaAbriuOk before closing.
            If MontaMsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = vbNo Then
                txtNota.Focus()
                Exit Sub
            End If
            CaixaAbriuOk = False
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelaTudo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelaTudo.Click
        Try
            LimpaCampos()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtAssunto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter moves to the next field, as Tab would.
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Public Function GravarPesquisa() As Boolean
        ' Reset first, so an early validation exit leaves Passou False. The function itself also
        ' returns False on those exits.
        Passou = False
        UsarCLS.RotinaErro = "InsertDivideECF"
        If txtNota.Text = "" Then
            MsgBox("Nota em branco !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            txtNota.Focus()
            Exit Function
        End If
        ' The bounds are inclusive. For example, 10 and 0 pass, while 10.5 or -1 show the message
        ' and keep focus on the score.
        If UsarCLS.CDblMister(txtNota.Text) > 10 OrElse UsarCLS.CDblMister(txtNota.Text) < 0 Then
            MsgBox("Notas até 10 !", MsgBoxStyle.Information, UsarCLS.paf_nome)
            txtNota.Focus()
            Exit Function
        End If
        Try
            Dim CmdSqlInsere As String
            ' The stored procedure arguments are, in order, the customer code, the score, the
            ' current user name and the comment. Numbers and text go through separate formatting
            ' helpers.
            CmdSqlInsere = "Execute Pesquisa_Telemarketing_Insert "
            CmdSqlInsere = CmdSqlInsere & FuncoesDados.Formata_Numerico_Dados(txtCodigoCliente.Text)
            CmdSqlInsere = CmdSqlInsere & "," & FuncoesDados.Formata_Numerico_Dados(txtNota.Text)
            CmdSqlInsere = CmdSqlInsere & "," & FuncoesDados.Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            CmdSqlInsere = CmdSqlInsere & "," & FuncoesDados.Formata_Texto_Dados(txtComentario.Text)
            ' When the insert fails, the form stays open and Passou stays False.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, CmdSqlInsere, False) = False Then
                Passou = False
                Exit Function
            End If
            Passou = True
            ' The form closes only after a successful insert.
            Me.Close()
        Catch ex As Exception          'Deu Erro
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Return Passou
    End Function

    Private Sub PbMenuContinuar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuContinuar.Click
        Try
            GravarPesquisa()

        Catch ex As Exception
        End Try


    End Sub

    Private Sub txtComentario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComentario.TextChanged

    End Sub

    Private Sub txtComentario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtComentario.KeyPress
        Try
            ' Enter in the comment box saves at once, and the key is still passed on because
            ' Handled stays False.
            If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
                GravarPesquisa()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
