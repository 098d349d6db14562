' A reusable dialog that reads one value from the user, configured by the public TelaTP and
' AceitaZero fields before it is shown. On load it resets the shared VariavelInputPadrao, sizes
' itself for touch or keyboard use, and sets the caption, label, initial text, formatting and
' length from TelaTP. Enter or the OK touch button pass the text through EnterInput, which stores
' it in VariavelInputPadrao and closes. Escape and the finish button leave VariavelInputPadrao at
' Nullo, so callers read it after closing to tell a value from a cancel.
Imports Pelvatra.PowerTouch.PowerButtonEnum
Public Class FRM_InputDados_Padrao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Chooses the layout in LoadFrm; a value matching no Case keeps the designer's caption, label
    ''' and text.
    ''' </summary>
    Public TelaTP As String
    ''' <summary>
    ''' When False, EnterInput rejects any text that converts to zero.
    ''' </summary>
    Public AceitaZero As Boolean

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' LoadFrm returns False only when it caught an exception, so the form closes instead
            ' of showing a half-configured dialog.
            If Not LoadFrm() Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Function LoadFrm() As Boolean
        LoadFrm = False

        Try
            If UsarCLS.UsandoTouch = False Then
                Me.Size = New Size(320, 216)
                ' Both branches reset the shared result so a value left by an earlier dialog is
                ' not read as this one's answer.
                VariavelInputPadrao = Nullo
            Else
                Me.Size = New Size(320, 288)
                VariavelInputPadrao = Nullo
            End If

            Select Case TelaTP
                Case "NSU"
                    ' The Integer 0 becomes the initial text "0", and Formatacao 2 applies
                    ' currency formatting with at most 6 characters.
                    NomeFrm(":: TEF :: ", "Digite o número de controle do TEF", 0, 2, 6)

                Case "Saldo"
                    NomeFrm(":: Saldo :: ", "Valor do saldo p/ o próximo caixa ...", 0, 2, 8)

                Case "Crédito"
                    NomeFrm(":: Crédito :: ", "Valor do crédito ...", 0, 2, 8)

                Case "Produto"
                    NomeFrm(":: Troca Produto :: ", "Código do novo produto", "", 1, 13)

                Case "Quantidade"
                    NomeFrm(":: Troca Quantidade :: ", "Entre com a nova quantidade", "", 2, 6)

                Case "Destravar"
                    NomeFrm(":: Liberar Mesa/Cartão :: ", "Nº da Mesa/Cartão", "", 1, 13)

                Case "Atendente"
                    NomeFrm(":: Transferência de Atendimento :: ", "Código do atendente destino", "", 1, 8)

                Case "Restaurar"
                    NomeFrm(":: Restaura Cupom :: ", "Numero da Mesa/Cartão", "", 1, 13)

                Case "Pontos"
                    NomeFrm(":: Liquida Pontos :: ", "Quantos pontos deseja liquidar ?", "", 1, 13)

            End Select

            LoadFrm = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub NomeFrm(ByVal FRMTela As String, ByVal txtLabel As String, ByVal txtText As String, ByVal Formatacao As Integer, ByVal Tamanho As Integer)
        Try
            Me.Text = FRMTela

            Me.lblInput.Text = txtLabel
            Me.txtInput.Text = txtText

            ' A Formatacao other than 1 or 2 leaves the control's format and MaxLength as
            ' designed.
            Select Case Formatacao
                Case 1
                    Me.txtInput.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    Me.txtInput.MaxLength = Tamanho

                Case 2
                    Me.txtInput.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
                    Me.txtInput.MaxLength = Tamanho

            End Select

        Catch ex As Exception
        End Try

    End Sub

    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            'ESC
            If e.KeyCode = Keys.Escape Then
                VariavelInputPadrao = Nullo
                e.Handled = False
                Me.Close()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtInput_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInput.KeyDown
        Try
            'ENTER
            If e.KeyCode = Keys.Enter Then
                ' Disabled while validating so a repeated Enter is ignored; it is re-enabled only
                ' when the input was rejected, because on success the form is closing.
                txtInput.Enabled = False
                If Not EnterInput() Then txtInput.Enabled = True
                e.Handled = False
                LimpaeFoco(txtInput, True)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbOK_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbOK_Touch.Click
        Try
            EnterInput()
        Catch ex As Exception
        End Try
    End Sub

    Private Function EnterInput() As Boolean
        EnterInput = False
        Try
            ' Empty text is refused silently, with no message, and VariavelInputPadrao keeps
            ' Nullo.
            If Me.txtInput.Text = "" Then EnterInput = False : Exit Function

            ' And does not short-circuit, so CDbl2 runs even when AceitaZero is True.
            If CDbl2(Me.txtInput.Text) = 0 And AceitaZero = False Then MsgBox("Valor zero não é permitido !", 48, UsarCLS.paf_nome) : Exit Function

            EnterInput = True

            ' The raw text is stored, not the converted number, so callers do their own
            ' conversion.
            VariavelInputPadrao = Me.txtInput.Text
            Me.Close()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            CloseFrm()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseFrm()
        Try
            VariavelInputPadrao = Nullo
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbTeclado_Touch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbTeclado_Touch.Click
        Try
            TecladoFRM(txtInput, "Valor")
        Catch ex As Exception
        End Try
    End Sub

    Private Function TecladoFRM(ByVal Objeto As Object, ByVal Texto As String) As Boolean
        TecladoFRM = False
        Try
            ' On success the keyboard screen leaves its result in VariavelInputPadrao, which is
            ' read next.
            If Not TelaTecladoInputPadrao(Texto, "Valor", AceitaZero) Then TecladoFRM = False : Exit Function

            ' Truncates to the box's limit, e.g. MaxLength 6 and "1234567" gives "123456".
            Objeto.Text = Mid(VariavelInputPadrao, 1, CInt(Objeto.MaxLength))
            ' Cleared so the keyboard's value is not taken as a confirmed answer; the user still
            ' has to press OK, which gets the focus.
            VariavelInputPadrao = Nullo

            LimpaeFoco(Me.PbOK_Touch, False)

            TecladoFRM = True
        Catch ex As Exception
        End Try
    End Function

    Private Sub txtInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInput.Click
        Try
            ' In touch mode, tapping the text box opens the on-screen keyboard instead of typing
            ' directly.
            If UsarCLS.UsandoTouch = True Then
                TecladoFRM(txtInput, "Valor")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
