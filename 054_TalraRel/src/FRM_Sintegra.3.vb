' Backs the SINTEGRA form's controls. Checking any of the register 54, 54S, 60D, 60R, 60I or 61R
' boxes also checks register 75, and checking register 74 reveals the inventory month and year
' fields. The store menu buttons tick or untick every grid row. RateioDesconto apportions an item
' cost. RegProduto holds product fields as strings, and ComparerRegProdutoPorCodigo treats two
' products as equal when their codes match.
Imports RenroNex
Imports RalreTix.Models
Imports System.Data.OleDb
Imports TalraRel.FuncoesDados
Imports System.Collections.Generic
Imports DevExpress.XtraEditors


Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only a check forces register 75 on. Unchecking leaves register 75 as it is, so it stays
    ''' checked once any dependent register has turned it on.
    ''' </summary>
    Private Sub chkReg60D_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReg60D.CheckedChanged
        Try
            If chkReg60D.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuMarcarLojas_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMarcarLojas.ItemClick
        Try

            Click_Marca_Tick()


        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes True into the "Marcar" column of every row GridView5 currently reports, from 0 to
    ''' RowCount - 1. Errors are swallowed, so a failure part way leaves the earlier rows ticked.
    ''' </summary>
    Private Sub Click_Marca_Tick()
        Dim i As Integer
        Try


            For i = 0 To Me.GridView5.RowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", True)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuDesmarcarLoja_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDesmarcarLoja.ItemClick
        Try
            Click_Desmarca_Tick()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of Click_Marca_Tick that writes False into the same column for every row.
    ''' </summary>
    Private Sub Click_Desmarca_Tick()
        Dim i As Integer
        Try

            For i = 0 To Me.GridView5.RowCount - 1
                Me.GridView5.SetRowCellValue(i, "Marcar", False)
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub chkReg60R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg60R.CheckedChanged
        Try
            If chkReg60R.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkReg60I_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg60I.CheckedChanged
        Try
            If chkReg60I.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkReg61R_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg61R.CheckedChanged
        Try
            If chkReg61R.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkRegS54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg54S.CheckedChanged
        Try
            If chkReg54S.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkReg54_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg54.CheckedChanged
        Try
            If chkReg54.Checked Then
                chkReg75.Checked = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Strings are converted implicitly for the multiplication. The result is rounded to four
    ''' decimals by FormatNumber and returned as text.
    ''' </summary>
    Private Function RateioDesconto(TotalCusto As String, RateioCusto As String, ItemCusto As String, Optional ComDesc As Boolean = True) As String
        ' If the calculation throws, the message is shown and this initial 0 is returned as the
        ' string "0".
        Dim Resultado As String = 0
        Try
            If ComDesc = False Then
                ' Without a discount, this returns the share itself. For example, ItemCusto "100"
                ' with RateioCusto "0.1" gives 10, formatted with four decimals.
                Resultado = FormatNumber(C_moneyCampo((ItemCusto * C_dblCampo(RateioCusto))), 4)
            Else
                ' With a discount, it keeps the complement of the ratio. The same inputs give 100
                ' * (1 - 0.1) = 90, formatted with four decimals.
                Resultado = FormatNumber(C_moneyCampo((ItemCusto * C_dblCampo(CStr(1 - C_dblCampo(RateioCusto))))), 4)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return Resultado
    End Function


    ''' <summary>
    ''' Runs on both check and uncheck, so the inventory period is reset to the main month and year
    ''' each time. The group is visible only while register 74 is checked.
    ''' </summary>
    Private Sub chkReg74_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReg74.CheckedChanged
        txtMesInventario.Value = txtMes.Value
        txtAnoInventario.Value = txtAno.Value
        grpRegistro74Inventario.Visible = chkReg74.Checked
    End Sub

End Class

''' <summary>
''' Every field is kept as a String, including numeric ones such as IPI and the ICMS reduction
''' percentage.
''' </summary>
Public Class RegProduto
    Public CodigoProduto As String
    Public CodigoNCM As String
    Public NomeProduto As String
    Public Unidade As String
    Public IPI As String
    Public Imposto As String
    Public PER_REDUCAO_BC_ICMS As String
    Public ValorReducaoBaseSubstituicao As String
    Public UtilizaCodigoBarras As String
End Class

Public Class ComparerRegProdutoPorCodigo
    Implements IEqualityComparer(Of RegProduto)

    ''' <summary>
    ''' Compares only CodigoProduto, so products with the same code but different other fields count
    ''' as duplicates.
    ''' </summary>
    Public Overloads Function Equals(produto1 As RegProduto, produto2 As RegProduto) As Boolean Implements IEqualityComparer(Of RegProduto).Equals
        Return produto1.CodigoProduto = produto2.CodigoProduto
    End Function

    ''' <summary>
    ''' Hashes the same field Equals compares, keeping the two consistent. A product whose
    ''' CodigoProduto is Nothing would throw here.
    ''' </summary>
    Public Overloads Function GetHashCode(obj As RegProduto) As Integer Implements IEqualityComparer(Of RegProduto).GetHashCode
        Return obj.CodigoProduto.GetHashCode
    End Function
End Class
