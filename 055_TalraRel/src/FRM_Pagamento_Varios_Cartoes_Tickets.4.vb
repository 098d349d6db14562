' Handles keyboard entry and running totals on a form where a payment is split across up to twelve
' card or ticket rows, each a cbCartaoTicket combo paired with a txtValor amount box. Every change
' to an amount box recomputes the displayed sum in txtSomaTotal from the visible rows. In a combo,
' Enter moves focus on like Tab. In an amount box, the plus key runs AnalisaMais and copies a
' non-empty TotalCalculadora into that box. Enter in the last visible row calls
' FinalizaParcelamento.
Imports System.Data.OleDb
Imports Util.FuncoesDados
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Util.Rotinas
Imports ClassesSelleRioNet
Imports Controles
Partial Public Class FRM_Pagamento_Varios_Cartoes_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub txtValor12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor12.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Row 12 is the last row, so Enter finishes the split whenever it is shown.
                If cbCartaoTicket12.Visible Then
                    Call FinalizaParcelamento()
                    e.Handled = False
                End If
            End If

            ' The plus key takes the calculator result only when AnalisaMais leaves
            ' TotalCalculadora non-empty; otherwise the box keeps its current text.
            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If Not TotalCalculadora = "" Then
                    txtValor12.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve amount boxes, so the sum shown stays current after any edit,
    ''' including text set by code from the plus-key handlers.
    ''' </summary>
    Private Sub txtValor1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValor12.TextChanged, txtValor6.TextChanged, txtValor11.TextChanged, txtValor5.TextChanged, txtValor10.TextChanged, txtValor4.TextChanged, txtValor9.TextChanged, txtValor3.TextChanged, txtValor8.TextChanged, txtValor2.TextChanged, txtValor7.TextChanged, txtValor1.TextChanged
        Try
            Call Calcula_Soma_Total()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when the sum was computed and written; on an exception it reports the
    ''' error through UsarCLS and returns False.
    ''' </summary>
    Private Function Calcula_Soma_Total() As Boolean
        Calcula_Soma_Total = False
        ' Set before the Try so the catch block's UsarCLS error calls run with this routine's name
        ' recorded.
        UsarCLS.RotinaErro = "Calcula_Soma_Total"

        Try

            ' Kept as a String and converted with CDblMister at each step; an unassigned String
            ' compares equal to "" in Visual Basic, so when every counted box is empty the sum
            ' shows 0,00.
            Dim Total As String

            ' Row 1 is counted without a Visible check, unlike rows 2 to 12.
            If Not txtValor1.Text = "" Then
                Total = CDblMister(txtValor1.Text)
            End If

            ' Hidden rows are left out even if their boxes still hold text: with rows 1 to 3 shown
            ' and row 4 hidden, only the first three amounts are added.
            If txtValor2.Visible And Not txtValor2.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor2.Text)
            End If

            If txtValor3.Visible And Not txtValor3.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor3.Text)
            End If
            If txtValor4.Visible And Not txtValor4.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor4.Text)
            End If
            If txtValor5.Visible And Not txtValor5.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor5.Text)
            End If
            If txtValor6.Visible And Not txtValor6.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor6.Text)
            End If

            If txtValor7.Visible And Not txtValor7.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor7.Text)
            End If

            If txtValor8.Visible And Not txtValor8.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor8.Text)
            End If

            If txtValor9.Visible And Not txtValor9.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor9.Text)
            End If

            If txtValor10.Visible And Not txtValor10.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor10.Text)
            End If

            If txtValor11.Visible And Not txtValor11.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor11.Text)
            End If

            If txtValor12.Visible And Not txtValor12.Text = "" Then
                Total = CDblMister(Total) + CDblMister(txtValor12.Text)
            End If

            If Not Total = "" Then
                ' FormatNumber rounds the result to two decimal places for display.
                txtSomaTotal.Text = FormatNumber(Total, 2)
            Else
                txtSomaTotal.Text = "0,00"
            End If
            Calcula_Soma_Total = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Sub cbCartaoTicket1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbCartaoTicket1.KeyPress, cbCartaoTicket2.KeyPress, cbCartaoTicket3.KeyPress, cbCartaoTicket4.KeyPress, cbCartaoTicket5.KeyPress, cbCartaoTicket6.KeyPress, cbCartaoTicket7.KeyPress, cbCartaoTicket8.KeyPress, cbCartaoTicket9.KeyPress, cbCartaoTicket10.KeyPress, cbCartaoTicket11.KeyPress, cbCartaoTicket12.KeyPress
        UsarCLS.RotinaErro = "cbCartaoTicket1_KeyPress"

        Try

            'Conforme Pressiona uma tecla pula enter
            If e.KeyChar = Chr(13) Then
                ' Sending Tab moves focus to the next control in tab order. Marking the key
                ' handled stops the Enter character from reaching the combo.
                SendKeys.Send("{Tab}")
                e.Handled = True

            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub

    Private Sub txtValor6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor6.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in row 6 finishes the split only when row 7 is hidden, which makes row 6
                ' the last row in use. Otherwise the key is left to normal handling.
                If Not cbCartaoTicket7.Visible Then
                    Call FinalizaParcelamento()
                    e.Handled = False
                End If

            End If

            If e.KeyCode = Keys.Add Then
                Call AnalisaMais()
                If Not TotalCalculadora = "" Then
                    Me.txtValor6.Text = TotalCalculadora
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
