' Backs the Sintegra form's toolbar and option controls. The toolbar can close the form or set the
' "Marcar" cell on every row of GridView5 to checked or unchecked. Checking any of several
' register boxes also turns on register 75. RateioDesconto scales an item cost by a proration
' rate, or by one minus that rate, and returns the result as text. Most handlers wrap their work
' in Try blocks that quietly discard errors.
Imports System.Data.SqlClient
Imports System.Math
Imports TalraRel.FuncoesDados
Imports TalraRel.FuncoesConfig
Imports TalraRel.FuncoesLog
Imports TalraRel.FuncoesEdicao
Imports TalraRel.FuncoesRelatorios
Imports TalraRel.FuncoesControles
Imports Resources = TalraRel.My.Resources
Imports TalraRel.FuncoesUtil
Imports TalraRel.FuncoesSincronizacao

Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region


    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFim.Click
        Try
            ' Any exception raised while closing is discarded, so no message is shown and the form
            ' stays open.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' This and the handlers for 60R, 60I, 61R, 54S and 54 only ever check register 75. Clearing
    ''' one of those boxes leaves 75 checked, so the user has to clear it by hand.
    ''' </summary>
    Private Sub chkReg60D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg60D.CheckedChanged
        Try
            If chkReg60D.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub

    Private Sub pbMenuMarcarLojas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMenuMarcarLojas.Click
        Try
            Click_Marca_Tick()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the rows GridView5 reports through RowCount, so an empty grid changes nothing. An
    ''' error stops the loop silently, leaving earlier rows already marked.
    ''' </summary>
    Private Sub Click_Marca_Tick()
        Try
            For i As Integer = 0 To GridView5.RowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", True)
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuDesmarcarLoja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuDesmarcarLoja.Click
        Try
            Click_Desmarca_Tick()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors Click_Marca_Tick but writes False. It has the same empty-grid and silent-failure
    ''' behaviour.
    ''' </summary>
    Private Sub Click_Desmarca_Tick()
        Try
            For i As Integer = 0 To GridView5.RowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", False)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub chkReg60R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg60R.CheckedChanged
        Try
            If chkReg60R.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub
    Private Sub chkReg60I_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg60I.CheckedChanged
        Try
            If chkReg60I.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub
    Private Sub chkReg61R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg61R.CheckedChanged
        Try
            If chkReg61R.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub

    Private Sub chkRegS54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg54S.CheckedChanged
        Try
            If chkReg54S.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub
    Private Sub chkReg54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg54.CheckedChanged
        Try
            If chkReg54.Checked = True Then
                chkReg75.Checked = True
            End If

        Catch ex As Exception
            'tratamento de erro
        End Try
    End Sub


    ''' <summary>
    ''' ComDesc False returns the share ItemCusto times RateioCusto. ComDesc True, the default,
    ''' returns the remainder ItemCusto times one minus RateioCusto. Either result is formatted to
    ''' four decimal places.
    ''' </summary>
    Private Function RateioDesconto(ByVal TotalCusto As String, ByVal RateioCusto As String, ByVal ItemCusto As String, Optional ByVal ComDesc As Boolean = True) As String
        Dim res As String = 0
        Try
            If ComDesc = False Then
                res = FormatNumber(C_moneyCampo(CType(ItemCusto, Double) * C_dblCampo(RateioCusto)), 4)
            Else
                ' When the rate reads as 0.1 and the item cost is 100, the factor is 0.9 and the
                ' result is 90 with four decimals. With ComDesc False the same inputs give 10.
                res = FormatNumber(C_moneyCampo(CType(ItemCusto, Double) * C_dblCampo(1 - C_dblCampo(RateioCusto))), 4)
            End If
        Catch ex As Exception
            ' On failure, such as an ItemCusto that cannot convert to Double, the message is shown
            ' and the method returns the initial value "0".
            MsgBox(ex.Message)
        End Try
        Return res
    End Function
End Class
