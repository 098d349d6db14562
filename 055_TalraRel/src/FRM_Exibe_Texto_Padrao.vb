' A DevExpress form that the user dismisses: any key other than the four arrow keys closes it, and
' so does clicking PowerButtonFim.
Imports System.Data.SqlClient
Imports FuncoesDados
Imports System.Windows.Forms.DataGridColumnStyle
Imports DevExpress.XtraEditors


Public Class FRM_Exibe_Texto_Padrao
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Form Events"

    Private Sub FRM_Muda_Consumacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Methods"

    Private Function PageLoad() As Boolean
        Dim Ok As Boolean = False
        ' The routine name is set before the Try so the error message and error insert below are
        ' tagged as coming from PageLoad.
        UsarCLS.RotinaErro = "PageLoad"
        Try

            Ok = True
        Catch Ex As Exception
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
        ' Ok becomes True only if the Try body finishes, and a caught exception leaves it False
        ' after being reported.
        Return Ok
    End Function

    Private Sub LimpaCampos()
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_InputDados_Padrao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Arrow keys do nothing here, while every other key, including Enter and Escape,
            ' closes the form.
            If e.KeyCode = Keys.Left Or e.KeyCode = Keys.Right Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then

            Else
                e.Handled = False
                Me.Close()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try

            Me.Close()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
