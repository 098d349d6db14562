''' <summary>
''' Collects the details of a card transaction to cancel (administrator, NSU, receipt number, value,
''' date and time) and returns them through the Cancela_Cupom_ variables. On load, the fields and
''' those variables are cleared and the administrator combo is filled from the TEFADM_Select
''' procedure. If that fails, the form closes. Pressing Enter in the time field fills a blank time
''' and runs the required-field check. Only when the check passes are the fields copied into the
''' Cancela_Cupom_ variables and the form closed. Closing by Escape or the end button leaves the
''' variables as they were cleared on load.
''' </summary>
Public Class FRM_TEF_Cancelamento
    Inherits DevExpress.XtraEditors.XtraForm
    Private PodeFechar As Boolean
    Private NºCartao As String

#Region " Código gerado pelo Windows Form Designer "

    Private components As System.ComponentModel.IContainer

#End Region

    Private Sub FRM_Agrupamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When PageLoad returns False, the form closes before the user can enter anything.
        If PageLoad() = False Then Close() : Exit Sub


    End Sub
    Public Sub LimpaCampos()
        txtCOO.Text = ""
        txtData.Text = ""
        txtHora.Text = ""
        txtNSU.Text = ""
        txtValor.Text = ""

        ' Clearing these here means any close that skips the confirmation in txtHora_KeyDown
        ' leaves them blank.
        Cancela_Cupom_COO = ""
        Cancela_Cupom_ADM = ""
        Cancela_Cupom_Data = ""
        Cancela_Cupom_Hora = ""
        Cancela_Cupom_NSU = ""
        Cancela_Cupom_Valor = ""

        txtNSU.Focus()
    End Sub
    Private Function PageLoad() As Boolean

        ' The result stays False if an exception is caught, so the Load handler closes the form
        ' after the error is reported.
        PageLoad = False

        UsarCLS.RotinaErro = "PageLoad1"
        Try

            LimpaCampos()

            Dim Sql As String

            Sql = "Execute TEFADM_Select "

            ' If the combo cannot be filled, the function returns False and the form closes.
            If PreencheComboBox(cbAdministradoras, Sql, "Administradora", "Administradora") = False Then
                PageLoad = False
                Exit Function
            End If


            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtData1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNSU.TextChanged

    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub txtData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtData.TextChanged

    End Sub

    Private Sub txtData_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtData.Text = "" Then
                ' Pressing Enter on an empty date fills in today's date in the short date format
                ' of the current culture.
                txtData.Text = Now.ToShortDateString
            End If

        End If
    End Sub

    Private Sub txtHora_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHora.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtHora.Text = "" Then
                ' The short time string has only hours and minutes, so ":00" is added for seconds.
                ' For example, "14:05" becomes "14:05:00".
                txtHora.Text = Now.ToShortTimeString & ":00"
            End If
            If VerificaObrigatorios() = True Then
                ' The administrator comes from the combo text, which VerificaObrigatorios does not
                ' check, so it can be copied blank.
                Cancela_Cupom_ADM = cbAdministradoras.Text
                Cancela_Cupom_COO = txtCOO.Text
                Cancela_Cupom_Data = txtData.Text
                Cancela_Cupom_Hora = txtHora.Text
                Cancela_Cupom_NSU = txtNSU.Text
                Cancela_Cupom_Valor = txtValor.Text

                Close()
            End If
        End If
    End Sub

    Public Function VerificaObrigatorios() As Boolean
        VerificaObrigatorios = False

        ' Fields are checked in the order NSU, COO, value, date, time. The first blank one shows a
        ' message (64 is the information icon with an OK button), gets focus, and makes the
        ' function return False.
        If txtNSU.Text = "" Then
            MsgBox("NSU em branco !", 64 + 0, "TEF")
            txtNSU.Focus()
            Exit Function
        ElseIf txtCOO.Text = "" Then
            MsgBox("Cupom fiscal em branco !", 64 + 0, "TEF")
            txtCOO.Focus()
            Exit Function
        ElseIf txtValor.Text = "" Then
            MsgBox("Valor em branco !", 64 + 0, "TEF")
            txtValor.Focus()
            Exit Function
        ElseIf CDbl(txtValor.Text) <= 0 Then
            MsgBox("Valor zero não é aceito !", 64 + 0, "TEF")
            txtValor.Focus()
            Exit Function
        ElseIf txtData.Text = "" Then
            MsgBox("Data em branco !", 64 + 0, "TEF")

            txtData.Focus()
            Exit Function
        ElseIf txtHora.Text = "" Then
            MsgBox("Hora em branco !", 64 + 0, "TEF")
            txtHora.Focus()
            Exit Function

        End If

        VerificaObrigatorios = True
    End Function

    Private Sub txtHora_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHora.TextChanged

    End Sub

    Private Sub cbAdministradoras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAdministradoras.SelectedIndexChanged

    End Sub

    Private Sub cbAdministradoras_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cbAdministradoras.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the combo sends a Tab keystroke, which moves focus to the next control.
            SendKeys.Send("{Tab}")
        End If
    End Sub
End Class
