' Numeric-keypad shortcuts on GridView1 shift a row's amount between the Quantidade and Quantidade
' Transferida columns. The + and - keys focus a column and pass control to FrmColuna. The / and *
' keys move the whole Quantidade Original at once through ItemCompleto, which then always runs
' CampoUpdate(True) and FrmCalcula.
Imports ClassesSelleRioNet.Classes
Imports TalraRel.Lancamentos.SelleRioImportador

Partial Public Class FRM_Vendas_Transferencias
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Detalhes"

    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        Try
            If e.KeyCode = System.Windows.Forms.Keys.Add Then 'Numerico +

                GridView1.FocusedColumn = ColunaMais
                FrmColuna(True)
                ' Handled stays False, so the key still reaches the grid's own key handling.
                e.Handled = False

            ElseIf e.KeyCode = System.Windows.Forms.Keys.Subtract Then ' Numerico -


                GridView1.FocusedColumn = ColunaMenos
                FrmColuna(False)
                e.Handled = False
            ElseIf e.KeyCode = System.Windows.Forms.Keys.Divide Then 'Numerico /

                GridView1.FocusedColumn = ColunaMais
                ' Divide moves everything into the transferred column: an original of 5 gives
                ' Quantidade 0 and Transferida 5. Multiply does the reverse.
                ItemCompleto(True)
                e.Handled = False

            ElseIf e.KeyCode = System.Windows.Forms.Keys.Multiply Then ' Numerico *


                GridView1.FocusedColumn = ColunaMenos
                ItemCompleto(False)
                e.Handled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Rotinas"

    Private Function ItemCompleto(ByVal CampoValue As Boolean) As Boolean

        ItemCompleto = False

        Try

            If FrmSelect(GridView1) Then

                If CampoValue Then

                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", 0)
                    ' The original amount is read as display text and converted by CDbl2 before it
                    ' is written.
                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original")))
                    ItemCompleto = True

                Else

                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade", CDbl2(GridView1.GetRowCellDisplayText(GridView1.FocusedRowHandle, "Quantidade Original")))
                    GridView1.SetRowCellValue(GridView1.FocusedRowHandle, "Quantidade Transferida", 0)
                    ItemCompleto = True

                End If

            Else

                ' When FrmSelect is False, no cell changes but the result is still True. Only an
                ' exception leaves the result False.
                ItemCompleto = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' These calls run even after an error or when FrmSelect is False.
            CampoUpdate(True)
            FrmCalcula()

        End Try

    End Function

#End Region

End Class
