' Wires nineteen touch buttons, PWBTProduto6 through PWBTProduto24, to one shared routine on the
' form, VendeItemTouch. Each Click handler passes its own button, lstProduto and a fixed set of
' literal arguments. The button is the only thing that differs from one handler to the next.
' Control goes straight from the click into VendeItemTouch, and nothing here reads or changes form
' state directly. Any exception that escapes the call is caught and discarded inside the handler,
' so no error propagates out of the Click event.
Imports MisterChefNet
Imports System.Data.sqlclient
Imports Pelvatra.PowerTouch
Imports System.Drawing.Drawing2D
Imports VintaSoft.Twain
Imports System.Drawing
Imports Stimulsoft


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region



    ''' <summary>
    ''' The button is passed by its field name rather than through sender. If more controls were
    ''' added to this Handles clause, this handler would still forward only PWBTProduto6.
    ''' </summary>
    Private Sub PWBTProduto6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto6.Click
        Try
            ' The arguments 1, False, True and "0" are the same in every handler in this file. To
            ' change how one button calls VendeItemTouch, edit that handler alone. To change all
            ' of them, edit all nineteen.
            VendeItemTouch(PWBTProduto6, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto7.Click
        Try
            VendeItemTouch(PWBTProduto7, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto8.Click
        Try
            VendeItemTouch(PWBTProduto8, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto9.Click
        Try
            VendeItemTouch(PWBTProduto9, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' As in the other handlers, lstProduto is the same field for every button. Each button
    ''' therefore hands VendeItemTouch the same list object alongside its own control.
    ''' </summary>
    Private Sub PWBTProduto10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto10.Click
        Try
            VendeItemTouch(PWBTProduto10, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto11.Click
        Try
            VendeItemTouch(PWBTProduto11, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto12.Click
        Try
            VendeItemTouch(PWBTProduto12, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto13.Click
        Try
            VendeItemTouch(PWBTProduto13, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' No handler here is shared between controls. A new product button needs its own Sub with a
    ''' Handles clause naming it, following this pattern.
    ''' </summary>
    Private Sub PWBTProduto14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto14.Click
        Try
            VendeItemTouch(PWBTProduto14, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto15.Click
        Try
            VendeItemTouch(PWBTProduto15, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto16.Click
        Try
            VendeItemTouch(PWBTProduto16, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto17.Click
        Try
            VendeItemTouch(PWBTProduto17, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto18.Click
        Try
            VendeItemTouch(PWBTProduto18, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto19.Click
        Try
            VendeItemTouch(PWBTProduto19, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto20.Click
        Try
            VendeItemTouch(PWBTProduto20, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto21.Click
        Try
            VendeItemTouch(PWBTProduto21, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto22.Click
        Try
            VendeItemTouch(PWBTProduto22, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PWBTProduto23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto23.Click
        Try
            VendeItemTouch(PWBTProduto23, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PWBTProduto24 is the last button handled in this file. Its handler matches the others except
    ''' for the control it names and passes.
    ''' </summary>
    Private Sub PWBTProduto24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PWBTProduto24.Click
        Try
            VendeItemTouch(PWBTProduto24, lstProduto, 1, False, True, "0")
        Catch ex As Exception

        End Try
    End Sub

End Class
