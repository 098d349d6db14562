' Collects a CPF on a touch keypad, validates it and hands back the digits-only value through
' CPF_Socio_Torcedor. The Closing handler cancels every close while AllowClose is False, and only
' FrmClose sets it after a CPF passes validation. Enter in txtCPF and the OK button both run
' btnOK_Touch_Click. Escape and both Fim buttons go through CloseFRM, which asks for confirmation
' and then disposes the form without storing a CPF.
Imports ClassesMisterChefNet.Configuracoes.Config

Public Class FRM_Vendas_CPF_Socio_Torcedor

    ''' <summary>
    ''' Set to False on load and to True only by FrmClose, so the Closing handler lets through only
    ''' the close that follows a valid CPF.
    ''' </summary>
    Dim AllowClose As Boolean
    ''' <summary>
    ''' Stays empty unless a CPF passed validation, so a caller reading the property after a
    ''' cancelled dialog gets "".
    ''' </summary>
    Private sCPF As String = ""

    Private Sub FRM_Vendas_CPF_Socio_Torcedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'Verifica se foi apertado a tecla ESC  e fecha o formulário 
            If e.KeyCode = Keys.Escape Then
                CloseFRM()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub

    Private Sub CloseFRM()
        Try
            ' Only a return of 6 disposes and closes. Any other answer leaves the form open with
            ' the typed text kept.
            Dim iRet As Double = FuncoesDados.MontaMsgBox("Deseja encerrar a tela ?", 4, "Master.net")
            If iRet = 6 Then
                Call Dispose()
                Me.Close()
            Else
                Exit Sub
            End If

        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub

    Private Sub FRM_Vendas_Cpf_Socio_Torcedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sits outside the Try, so a failure to register the skin is not swallowed like the other
        ' errors in this handler.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            If FrmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub
    Private Function FrmLoad() As Boolean
        Dim retorno As Boolean = False
        Try
            FrmClear()
            AllowClose = False
            retorno = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return retorno
    End Function

    Private Sub FrmClear()

        Try
            txtCPF.Text = ""
            Call FuncoesDados.LimpaeFoco(txtCPF, True)
        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub

    Private Sub FRM_Vendas_Cpf_Socio_Torcedor_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'Bloqueia o exit do i9
        Try
            If AllowClose = True Then
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub

    Private Sub FrmClose()
        Try
            AllowClose = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Public ReadOnly Property CPF_Socio_Torcedor() As String
        Get
            Return sCPF
        End Get
    End Property

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        'Chama a rotina que fecha o formulário
        Try
            CloseFRM()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCPF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCPF.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' Reuses the OK handler. Passing Nothing is harmless because that handler never
                ' reads sender or e.
                btnOK_Touch_Click(Nothing, Nothing)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            'Mensagem de Erro
        End Try
    End Sub

#Region "Eventos botões Touchs"
#Region "transfere teclas 0 a 9"
    Private Sub Transfere_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn9_Touch.Click, btn8_Touch.Click, btn7_Touch.Click, btn6_Touch.Click, btn5_Touch.Click, btn4_Touch.Click, btn3_Touch.Click, btn2_Touch.Click, btn1_Touch.Click, btn0_Touch.Click
        ' Caps keypad input at 11 characters: after "12345678901" further digit presses are
        ' ignored. The appended text is the pressed button's caption, read late-bound. Typing on a
        ' physical keyboard is not limited here.
        If txtCPF.Text.Length < 11 Then
            txtCPF.Text = txtCPF.Text & sender.Text
        End If
    End Sub

#End Region
    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        'Chama a rotina que fecha o formulário
        Try
            btnFim_ItemClick(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click


        If txtCPF.Text = "" Then
            ' An empty box is turned into a single space before it is passed to ValidaCPF.
            txtCPF.Text = " "
        End If

        If txtCPF.ValidaCPF(txtCPF.Text) Then

            ' Strips the mask, e.g. " 123.456.789-09" becomes "12345678909".
            sCPF = txtCPF.Text.Trim
            sCPF = sCPF.Replace(".", "")
            sCPF = sCPF.Replace("-", "")


            ' Goes through FrmClose so that AllowClose is set first; calling Me.Close directly
            ' would be cancelled by the Closing handler.
            FrmClose()
        Else
            FuncoesDados.MontaMsgBox("CPF inválido!", 2, ClassesMisterChefNet.Configuracoes.Config.NomeApp)
            ' On a rejected CPF the box is cleared and refocused, and sCPF keeps its previous
            ' value.
            FuncoesDados.LimpaeFoco(txtCPF, True)

        End If

    End Sub

    Private Sub btnLimpa_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLimpa_Touch.Click
        txtCPF.Text = ""

    End Sub

    Private Sub btnVolta_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVolta_Touch.Click
        If txtCPF.Text.Length > 0 Then
            ' Backspace: keeps all but the last character, so "1234" becomes "123". It does
            ' nothing on an empty box.
            txtCPF.Text = Mid(txtCPF.Text, 1, Len(txtCPF.Text) - 1)
        End If
    End Sub
#End Region

End Class
