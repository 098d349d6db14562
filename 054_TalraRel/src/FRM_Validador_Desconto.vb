' Collects a discount validation code and hands it back through the shared
' ComCLS.ValidadorDesconto field. On load the form registers a skin assembly, then FrmLoad passes
' that field and the text box to EmBranco, and the form closes if that fails. The code is typed in
' directly or, on touch setups, through the on-screen keyboard. Enter or the finalize button runs
' FinalizaValida, which rejects a blank entry, stores the text and closes. Escape and the exit
' buttons close without storing anything.
Imports ClassesMisterChefNet.Configuracoes
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors

Public Class FRM_Validador_Desconto

#Region "FORMS"

    ''' <summary>
    ''' If skin registration throws, the exception is swallowed and FrmLoad is skipped, so the form
    ''' stays open.
    ''' </summary>
    Private Sub FRM_Observacao_Produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)

            If Not FrmLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when both EmBranco calls finish without throwing. Otherwise it shows the
    ''' message and returns False, and the load handler then closes the form.
    ''' </summary>
    Private Function FrmLoad() As Boolean
        Dim Result As Boolean = False
        Try
            ComCLS.EmBranco(ComCLS.ValidadorDesconto)
            EmBranco(txtValidador)
            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Escape closes without writing ComCLS.ValidadorDesconto, so the shared field keeps whatever
    ''' FrmLoad left in it.
    ''' </summary>
    Private Sub FRM_Fechamento_de_Caixa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyClass.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                FrmClose()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFim_Click(sender As System.Object, e As System.EventArgs)
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "FUNCOES"

    ''' <summary>
    ''' Enter takes the same path as the finalize button. The Boolean result is ignored, so a blank
    ''' entry simply leaves the form open.
    ''' </summary>
    Private Sub txtMotivo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtValidador.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FinalizaValida()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The text is stored before Me.Close, so the caller can read it once the form has closed. A
    ''' failed validation returns False and leaves the shared field untouched.
    ''' </summary>
    Private Function FinalizaValida() As Boolean
        Dim Result As Boolean = False
        Try
            If Not ValidaCampos() Then
                Result = False
                Exit Function
            End If

            ComCLS.ValidadorDesconto = txtValidador.Text
            Me.Close()

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Result
    End Function

    Private Function ValidaCampos() As Boolean
        Dim Result As Boolean = False

        Try
            ' Because of Trim, input made only of spaces, such as "   ", counts as empty and is
            ' rejected.
            If Trim(txtValidador.Text) = "" Then
                MsgBox("Coloque um código de validação !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtValidador, False)
                Exit Function
            End If

            Result = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Result
    End Function

    ''' <summary>
    ''' The keyboard button is disabled while this runs and is re-enabled in Finally, even if the
    ''' keyboard call throws.
    ''' </summary>
    Private Sub txtMotivo_Click(sender As Object, e As EventArgs) Handles txtValidador.Click

        Try
            sbtTeclado.Enabled = False

            If ComCLS.UsandoTouch Then
                TecladoQwerty(txtValidador)
            End If


        Catch
        Finally
            sbtTeclado.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' The parameter is typed Object, so .Text is late-bound. VariavelInputPadrao is copied only
    ''' when TecladoQwertyFuncao returns True; otherwise the existing text is kept.
    ''' </summary>
    Private Function TecladoQwerty(ByVal Objeto As Object) As Boolean
        Dim Result As Boolean = False
        Try
            If Not TecladoQwertyFuncao("Digite o texto") Then
                Result = False
                Exit Function
            End If

            Objeto.Text = VariavelInputPadrao
            Result = True
        Catch ex As Exception
        End Try

        Return Result
    End Function

#End Region

    ''' <summary>
    ''' Paint runs on every redraw, so on touch setups focus returns to the keyboard button each
    ''' time the form repaints.
    ''' </summary>
    Private Sub FRM_Desconto_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyClass.Paint
        Try
            If ComCLS.UsandoTouch Then
                sbtTeclado.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike a click on the text box, this opens the keyboard whether or not ComCLS.UsandoTouch is
    ''' set.
    ''' </summary>
    Private Sub sbtTeclado_Click(sender As Object, e As EventArgs) Handles sbtTeclado.Click
        Try
            TecladoQwerty(txtValidador)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sbtFinaliza_Click(sender As Object, e As EventArgs) Handles sbtFinaliza.Click
        Try
            FinalizaValida()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub sbtFim_Click(sender As Object, e As EventArgs) Handles sbtFim.Click
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub



    ''' <summary>
    ''' This ribbon/bar item closes the form the same way Escape does, without storing a value.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FrmClose()
        Catch ex As Exception
        End Try
    End Sub

End Class
