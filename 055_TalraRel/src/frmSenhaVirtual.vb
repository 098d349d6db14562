' Password entry form that polls a virtual keyboard control through tmrOk. A finish signal closes
' without confirming; an ok signal copies the keyboard's passwords into senhas and sets ok before
' closing. Callers read getSenhas and getOk afterwards; ok stays False after Escape or a finish.
Imports System.ComponentModel

Public Class frmSenhaVirtual
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds 256 slots until confirma replaces it with the keyboard's own array.
	''' </summary>
	Private senhas(255) As String
	Private ok As Boolean = False

	Public Sub New()
		MyBase.New()

		'Chamada necessária pelo Windows Form Designer.
		InitializeComponent()

	End Sub

    Function getSenhas() As String()
        Return senhas
    End Function

    Function getOk() As Boolean
        Return ok
    End Function

	Private Sub frmSenhaVirtual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call abre()
	End Sub

    Private Sub abre()
        Me.Text = UsarCLS.textoVersao(Me.Text, 92)
    End Sub

	Private Sub tmrOk_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOk.Tick
		Try
			tmrOk.Enabled = False
			' Finish is checked first, so it wins when both signals are set in the same tick.
			If teclado.getFim Then Call fim() : Exit Sub
			If teclado.getOk Then Call confirma()
		Catch ex As Exception
			MsgBox(ex.Message)
		Finally
			tmrOk.Enabled = True
		End Try
	End Sub

	Private Sub fim()
        Me.Close()
	End Sub

	Sub confirma()
		senhas = teclado.getSenhas
		ok = True
        Call fim()
	End Sub

	Private Sub frmSenhaVirtual_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		tmrOk.Enabled = False
	End Sub

	Private Sub frmSenhaVirtual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
		If e.KeyCode = Keys.Escape Then
            Call fim()
            e.Handled = False
        End If
	End Sub
End Class
