''' <summary>
''' Shows a custom message box whose buttons, icon and first focused button come from a MsgBoxStyle
''' value, and hands the user's choice back through a public field. The caller sets Style and sets
''' PaintLOAD to True before showing the form. On the next Paint the form picks one OK button, two
''' Yes/No buttons or three Yes/No/Cancel buttons, plus the matching ImageList1 image. Each button
''' stores its MsgBoxResult in Result and closes the form, so the caller reads Result after closing.
''' </summary>
Public Class FRM_Msgbox

    ''' <summary>
    ''' Compared as a whole value in Paint, so only exact combinations take effect; Critical alone
    ''' is 16 and matches, but Critical Or YesNo is 20 and matches no case.
    ''' </summary>
    Public Style As MsgBoxStyle
    ''' <summary>
    ''' Stays unchanged if the form closes without a button click, for example from the title bar.
    ''' </summary>
    Public Result As MsgBoxResult
    Public PaintLOAD As Boolean

    Private Sub FRM_Msgbox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Focuses the form and then the given control through a late-bound call, since the parameter
    ''' is Object; any exception is ignored, so focus stays where it was if the control cannot take
    ''' it.
    ''' </summary>
    Private Sub SetFocus(ByVal Controle As Object)
        Try
            Me.Focus()
            Controle.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Result is written before Close so the caller finds it set once the form has closed.
    ''' </summary>
    Private Sub btOk1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOk1.Click
        Try
            Result = MsgBoxResult.Ok
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The two-button set (btSim2, btNao2) serves the YesNo cases and the three-button set serves
    ''' the Cancel cases; both report Yes and No the same way.
    ''' </summary>
    Private Sub btSim2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSim2.Click
        Try
            Result = MsgBoxResult.Yes
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btNao2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNao2.Click
        Try
            Result = MsgBoxResult.No
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btSim3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSim3.Click
        Try
            Result = MsgBoxResult.Yes
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btNao3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNao3.Click
        Try
            Result = MsgBoxResult.No
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btCancela3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btCancela3.Click
        Try
            Result = MsgBoxResult.Cancel
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FRM_Msgbox_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            ' When the flag is down the Select is skipped, so later repaints do not pull focus
            ' back to the default button.
            If PaintLOAD = True Then
                ' A Style matching no case leaves the buttons and image as they were.
                Select Case Style
                    Case MsgBoxStyle.Critical
                        btOk1.Visible = True
                        btSim2.Visible = False
                        btNao2.Visible = False
                        btSim3.Visible = False
                        btNao3.Visible = False
                        btCancela3.Visible = False
                        pbImage.Image = ImageList1.Images(2)
                        SetFocus(btOk1)
                    Case MsgBoxStyle.Exclamation
                        btOk1.Visible = True
                        btSim2.Visible = False
                        btNao2.Visible = False
                        btSim3.Visible = False
                        btNao3.Visible = False
                        btCancela3.Visible = False
                        pbImage.Image = ImageList1.Images(1)
                        SetFocus(btOk1)
                    Case MsgBoxStyle.Information
                        btOk1.Visible = True
                        btSim2.Visible = False
                        btNao2.Visible = False
                        btSim3.Visible = False
                        btNao3.Visible = False
                        btCancela3.Visible = False
                        pbImage.Image = ImageList1.Images(0)
                        SetFocus(btOk1)
                    ' 4 Or 32 gives 36; adding DefaultButton2 (256) gives 292, which shows the
                    ' same buttons but focuses No.
                    Case MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                        btOk1.Visible = False
                        btSim2.Visible = True
                        btNao2.Visible = True
                        btSim3.Visible = False
                        btNao3.Visible = False
                        btCancela3.Visible = False
                        pbImage.Image = ImageList1.Images(3)
                        SetFocus(btSim2)
                    Case MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
                        btOk1.Visible = False
                        btSim2.Visible = True
                        btNao2.Visible = True
                        btSim3.Visible = False
                        btNao3.Visible = False
                        btCancela3.Visible = False
                        pbImage.Image = ImageList1.Images(3)
                        SetFocus(btNao2)
                    ' 1 Or 2 Or 32 gives 35, the same value as YesNoCancel Or Question, so this
                    ' case serves a Yes/No/Cancel question; with DefaultButton2 it becomes 291 and
                    ' focus goes to No.
                    Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question
                        btOk1.Visible = False
                        btSim2.Visible = False
                        btNao2.Visible = False
                        btSim3.Visible = True
                        btNao3.Visible = True
                        btCancela3.Visible = True
                        pbImage.Image = ImageList1.Images(3)
                        SetFocus(btSim3)
                    Case MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
                        btOk1.Visible = False
                        btSim2.Visible = False
                        btNao2.Visible = False
                        btSim3.Visible = True
                        btNao3.Visible = True
                        btCancela3.Visible = True
                        pbImage.Image = ImageList1.Images(3)
                        SetFocus(btNao3)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an error, so the layout is applied at most once each time the caller
            ' raises the flag.
            PaintLOAD = False
        End Try
    End Sub
End Class
