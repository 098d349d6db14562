' Saves a cash-register reconciliation from the rows of GridView2 and the header values in the
' form's text boxes. The save button asks for confirmation before running the grid update. The two
' row-walking functions read each row's display text: one checks that cash-withdrawal rows match
' the stored value, and the other records every nonzero difference. Each function reports errors
' by message and returns False instead of throwing.
Imports ClassesDraveDex.ClasseFuncoesGerais

Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Repositorios
Imports ClassesDraveDex

Partial Public Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function DiferencaADD() As Boolean
        DiferencaADD = False
        Try
            Dim I As Integer
            Dim valor As Integer
            I = 0
            valor = 0
            For I = 0 To Me.GridView2.RowCount - 1
                ' Only rows whose displayed difference converts to nonzero are inserted, for
                ' example -5,00 but not 0,00.
                If CDbl2(GridView2.GetRowCellDisplayText(I, "Diferença")) <> 0 Then
                    If Not FuncoesDados.ComCLS.DiferencasCaixaInserir(Config.ConexaoDados, Me.txtDataAbertura.Text, Me.txtNumeroCaixa.Text, Me.txtLoja.Text, Me.txtNumeroFechamento.Text, Me.txtOperadorAbertura.Text, GridView2.GetRowCellDisplayText(I, "Tipo Pagamento"), GridView2.GetRowCellDisplayText(I, "Diferença"), Me.txtPeriodo.Text) Then
                        ' The first failed insert stops the loop and returns False, but rows
                        ' already inserted stay recorded.
                        Exit Function
                    End If
                End If
            Next
            DiferencaADD = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub btnMenuGrava_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGrava.ItemClick
        Try

            ' The returned Boolean is discarded here.
            GravarConciliacao()

        Catch ex As Exception

        End Try
    End Sub

    Private Function GravarConciliacao() As Boolean
        GravarConciliacao = False
        Try

            ' Choosing No returns False without touching the data.
            If MontaMsgBox("Gravar os dados da Conciliacao ?", 4, Config.paf_nome) = MsgBoxResult.No Then
                Exit Function
            Else
                If Me.DevgridUpdate Then
                    MontaMsgBox("Conciliacao gravada !", 1, Config.paf_nome)
                Else
                    Exit Function
                End If
            End If

            GravarConciliacao = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            ' Each error is both shown to the user and recorded through MontaInsertErro.
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Function ValidaSangria() As Boolean
        ValidaSangria = False
        Try
            Dim I As Integer
            Dim valor As Integer
            I = 0
            valor = 0
            For I = 0 To Me.GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(I, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    ' Only "SANGRIA DINHEIRO" rows must have equal stored and calculated values.
                    If CDbl2(GridView2.GetRowCellDisplayText(I, "Valor Banco Dados")) <> CDbl2(GridView2.GetRowCellDisplayText(I, "Valor Apurado")) Then
                        GridView2.FocusedRowHandle = I
                        MsgBox("O valor de sangria não pode ser diferente do valor apurado pelo sistema !", vbExclamation, Config.paf_nome)
                        ' The calculated value is reset to the stored one, and only the first
                        ' mismatch is handled before returning False.
                        GridView2.SetRowCellValue(I, "Valor Apurado", CDbl2(GridView2.GetRowCellDisplayText(I, "Valor Banco Dados")))
                        Exit Function
                    End If
                End If
            Next
            ValidaSangria = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
