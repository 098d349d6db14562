' Collects the details of a TEF card transaction to cancel (NSU, coupon number, value, date, time,
' card administrator) and hands them back through the shared Cancela_Cupom_* variables. On load,
' every field and those variables are cleared and the administrator combo is filled; if filling
' fails, the form closes. Pressing Enter in the time field fills defaults, runs the required-field
' checks, copies the values into the shared variables and closes. Closing with Escape or the end
' button leaves the shared variables as cleared on load.
Imports DevExpress.XtraEditors.Controls
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Public Class FRM_TEF_Cancelamento

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub FRM_Agrupamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PageLoad returns False when the combo cannot be filled or an exception occurs, so the
        ' form closes before it is shown.
        If Not PageLoad() Then
            Me.Close()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Clears the shared variables as well as the text boxes, so a value from an earlier use of the
    ''' form is never handed back.
    ''' </summary>
    Sub LimpaCampos()
        txtCOO.Text = ""
        txtData.Text = ""
        txtHora.Text = ""
        txtNSU.Text = ""
        txtValor.Text = ""

        Cancela_Cupom_COO = ""
        Cancela_Cupom_ADM = ""
        Cancela_Cupom_Data = ""
        Cancela_Cupom_Hora = ""
        Cancela_Cupom_NSU = ""
        Cancela_Cupom_Valor = ""

        txtNSU.Focus()
    End Sub

    Dim PodeFechar As Boolean

    Private Function PageLoad() As Boolean
        ' The result stays False unless every step completes; on an exception the message is shown
        ' and logged, and the False result still closes the form.
        PageLoad = False
        Try

            Call LimpaCampos()

            Dim Select1 As String = "Execute TEFADM_Select "

            If Not PreencheComboBox(cboAdministradoras, Select1, "Administradora", "Administradora") Then
                PageLoad = False
                Exit Function
            End If

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub txtData1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNSU.TextChanged

    End Sub

    Private Sub FRM_Periodo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes without copying anything, so the shared variables keep the empty values
        ' set on load.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub txtData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtData.TextChanged

    End Sub

    Private Sub txtData_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtData.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtData.Text = "" Then
                ' Enter on an empty date fills in today's date in the current culture's short
                ' format.
                txtData.Text = Now.ToShortDateString
            End If
        End If

    End Sub

    Private Sub txtHora_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHora.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtHora.Text = "" Then
                ' ToShortTimeString gives hours and minutes only, so seconds are appended; under a
                ' 24-hour culture, 14:35 becomes 14:35:00.
                txtHora.Text = Now.ToShortTimeString & ":00"
            End If
            ' When a check fails, the form stays open with focus on the first failing field, and
            ' nothing is copied.
            If VerificaObrigatorios() Then

                Cancela_Cupom_ADM = cboAdministradoras.Text
                Cancela_Cupom_COO = txtCOO.Text
                Cancela_Cupom_Data = txtData.Text
                Cancela_Cupom_Hora = txtHora.Text
                Cancela_Cupom_NSU = txtNSU.Text
                Cancela_Cupom_Valor = txtValor.Text

                Me.Close()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order (NSU, coupon, value, date, time) and stop at the first failure,
    ''' so only one message appears per attempt.
    ''' </summary>
    Function VerificaObrigatorios() As Boolean
        VerificaObrigatorios = False

        If txtNSU.Text = "" Then
            MsgBox("NSU em branco !", MsgBoxStyle.Information, "TEF")
            txtNSU.Focus()
            Exit Function
        End If

        If txtCOO.Text = "" Then
            MsgBox("Cupom fiscal em branco !", MsgBoxStyle.Information, "TEF")
            txtCOO.Focus()
            Exit Function
        End If

        If txtValor.Text = "" Then
            MsgBox("Valor em branco !", MsgBoxStyle.Information, "TEF")
            txtValor.Focus()
            Exit Function
        End If
        ' The value must convert to a number above zero; for example, 0 and -5 are both rejected
        ' here.
        If CDbl(txtValor.Text) <= 0 Then
            MsgBox("Valor zero não é aceito !", MsgBoxStyle.Information, "TEF")
            txtValor.Focus()
            Exit Function
        End If

        If txtData.Text = "" Then
            MsgBox("Data em branco !", MsgBoxStyle.Information, "TEF")
            txtData.Focus()
            Exit Function
        End If

        If txtHora.Text = "" Then
            MsgBox("Hora em branco !", MsgBoxStyle.Information, "TEF")
            txtHora.Focus()
            Exit Function
        End If


        VerificaObrigatorios = True
    End Function

    Private Sub txtHora_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHora.TextChanged

    End Sub
    Dim NºCartao As String
    Private Sub cboAdministradoras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdministradoras.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the combo sends a Tab, moving focus to the next control as Enter does in a
            ' keyboard-driven entry flow.
            SendKeys.Send("{Tab}")
        End If

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
