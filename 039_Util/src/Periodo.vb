Imports System.Windows.Forms

''' <summary>
''' The period window the exports ask before they run (050's Mega and Microsiga files): opened
''' modal when made, with the first and last day of the period (today by default); getOk tells
''' whether it was confirmed, getInicio and getFim give the days as dd/MM/yyyy.
''' </summary>
Public Class Periodo : Inherits Form

    Private dtpInicio As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Drawing.Point(70, 12), .Width = 110}
    Private dtpFim As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Location = New Drawing.Point(70, 40), .Width = 110}
    Private WithEvents btnOk As New Button With {.Text = "OK", .Location = New Drawing.Point(24, 74), .DialogResult = DialogResult.OK}
    Private btnCancelar As New Button With {.Text = "Cancelar", .Location = New Drawing.Point(110, 74), .DialogResult = DialogResult.Cancel}
    Private ok As Boolean

    Public Sub New()
        Text = "Período"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Drawing.Size(210, 110)
        Controls.Add(New Label With {.Text = "Início", .Location = New Drawing.Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Fim", .Location = New Drawing.Point(12, 43), .AutoSize = True})
        Controls.Add(dtpInicio)
        Controls.Add(dtpFim)
        Controls.Add(btnOk)
        Controls.Add(btnCancelar)
        AcceptButton = btnOk
        CancelButton = btnCancelar
        ShowDialog()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ok = True
    End Sub

    Public Function getOk() As Boolean
        Return ok
    End Function

    Public Function getInicio() As String
        Return dtpInicio.Value.ToString("dd/MM/yyyy")
    End Function

    Public Function getFim() As String
        Return dtpFim.Value.ToString("dd/MM/yyyy")
    End Function

End Class
