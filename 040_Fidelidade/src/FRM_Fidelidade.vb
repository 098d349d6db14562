''' <summary>
''' The loyalty screen of a payment: the payment screen sets the sale's ComCLS, the lowest points
''' for an exchange and the password, and reads back the customer and points chosen here.
''' </summary>
Public Class FRM_Fidelidade
    Inherits System.Windows.Forms.Form

    Public ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais
    Public clOkFidelidade As Boolean
    Public clPwdFidelidade As String = ""
    Public clFldeMinimo As String = ""
    Public clCodigoFidelidade As String = ""
    Public clFidelidadeNome As String = ""
    Public clFidelidadeCPF As String = ""
    Public clPontoFidelidade As String = ""
    Public clUsadoFidelidade As String = ""

    ''' <summary>
    ''' MsgBox on the library's own message screen: the buttons and icon of Buttons, the answer
    ''' clicked.
    ''' </summary>
    Public Function Msgbox1(ByVal Prompt As String, ByVal Buttons As MsgBoxStyle, ByVal Title As String) As MsgBoxResult
        Try
            Using frm As New FRM_Msgbox
                frm.Style = Buttons
                frm.PaintLOAD = True
                frm.Text = Title
                frm.lblMsgBox.Text = Prompt
                frm.ShowDialog()
                Return frm.Result
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
