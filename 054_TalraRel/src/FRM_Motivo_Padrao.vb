''' <summary>
''' Shows a dialog that asks for a reason text and passes it back through the shared field
''' FuncoesDados.ComCLS.arzMotivoPadrao. Loading the form clears the text box and that field, so a
''' caller reads an empty string unless the user confirms. Enter in the box or the Finaliza button
''' runs EnterInput, which rejects blank input and otherwise stores the text and closes. Escape, Fim
''' and the bar button clear the field and close. In touch mode the form is larger and shows the
''' on-screen keyboard, confirm and exit buttons.
''' </summary>
Public Class FRM_Motivo_Padrao
    Inherits DevExpress.XtraEditors.XtraForm

    Public TipoTela As String

    Public Sub New()

        ' Chamada necessária para o Windows Form Designer.
        InitializeComponent()
        ' FrmLayout sets True on both of its branches, so this message appears only when an
        ' exception is raised while sizing the form or showing the buttons.
        If FrmLayout() = False Then
            MsgBox("Erro ao carregar fela !", vbExclamation + vbOKOnly, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            Me.Close()
        End If

    End Sub

    Public AceitaZero As Boolean

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            ' Clearing on every load resets the shared result, so a reason stored by an earlier
            ' use of the dialog does not reach the caller.
            Call FrmClear()
        Catch ex As Exception
        End Try

    End Sub

    Private Function FrmLoad() As Boolean

        FrmLoad = False
        Try
            FrmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Function FrmLayout() As Boolean

        FrmLayout = False
        Try
            ' The touch layout is 584x288 with the three touch buttons visible, and the normal
            ' layout is 472x222 with them hidden.
            If FuncoesDados.ComCLS.UsandoTouch = True Then
                Me.Size = New System.Drawing.Size(584, 288)
                sbtTeclado.Visible = True
                sbtFinaliza.Visible = True
                sbtFim.Visible = True
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                FrmLayout = True
            Else
                Me.Size = New System.Drawing.Size(472, 222)
                sbtTeclado.Visible = False
                sbtFinaliza.Visible = False
                sbtFim.Visible = False
                Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                FrmLayout = True
            End If
        Catch ex As Exception
        End Try

    End Function

    Private Sub FrmClear()

        Try
            txtMotivo.Text = ""
            FuncoesDados.ComCLS.arzMotivoPadrao = ""
        Catch ex As Exception
        End Try

    End Sub

    Private Sub MudaTexto(ByVal Nome_Tela As String, ByVal Texto_Label As String, ByVal Texto_Text As String, ByVal Formatacao As Integer, ByVal Tamanho As Integer)

        Try
            Me.Text = Nome_Tela
            ' A Formatacao of 1 allows letters and 2 allows letters and digits. Any other value
            ' leaves the format and MaxLength as they were, but the title is still set.
            Select Case Formatacao
                Case 1
                    txtMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.ALFABETICO
                    txtMotivo.MaxLength = Tamanho

                Case 2
                    txtMotivo.Formatacao = Controles.TextoNumerico.TipoFormatacao.ALFANUMERICO
                    txtMotivo.MaxLength = Tamanho

            End Select
        Catch ex As Exception
        End Try

    End Sub


    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode = Keys.Escape Then
                ' The shared field is emptied before closing, so the caller reads Escape as a
                ' cancelled reason.
                Call FrmClear()
                e.Handled = False
                Me.Close()

            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMotivo.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                Call EnterInput()
                e.Handled = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub EnterInput()

        Try
            ' Trim makes whitespace-only input count as blank. The text stored on success is not
            ' trimmed, so " ABC " is stored with its spaces.
            If Trim(txtMotivo.Text) = "" Then
                MsgBox("Digite um motivo !", vbExclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Return
            Else
                FuncoesDados.ComCLS.arzMotivoPadrao = txtMotivo.Text

                Me.Close()
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_Motivo_Padrao_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            ' Paint runs on every redraw, so focus goes back to the text box each time the form
            ' repaints.
            txtMotivo.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtMotivo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMotivo.TextChanged

        Try

            txtMotivo.Text = UCase(txtMotivo.Text)
            ' Replacing Text moves the caret, so it is put back at the end. For example, typing
            ' "abc" shows "ABC" with the caret after C.
            txtMotivo.SelectionStart = txtMotivo.Text.Length

        Catch ex As Exception
        End Try

    End Sub

    Private Function Teclado() As Boolean

        Teclado = False
        Try
            ' A False result means the keyboard was cancelled and the box keeps its text.
            ' Otherwise the typed value is read from FuncoesDados.VariavelInputPadrao, and the
            ' TextChanged handler then uppercases it.
            If FuncoesDados.TecladoQwertyFuncao("Digite o texto") = False Then
                Return False
            Else
                txtMotivo.Text = FuncoesDados.VariavelInputPadrao
            End If

            Teclado = True
        Catch ex As Exception
        End Try

    End Function

    Private Sub sbtTeclado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtTeclado.Click
        Try
            ' The result is ignored here, because a cancelled keyboard leaves the box unchanged.
            Teclado()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sbtFinaliza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbtFinaliza.Click

        Try
            EnterInput()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub sbtFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sbtFim.Click

        Try
            ' Clearing before closing makes this button act like Escape, so the caller reads no
            ' reason.
            FrmClear()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            FrmClear()
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub
End Class
