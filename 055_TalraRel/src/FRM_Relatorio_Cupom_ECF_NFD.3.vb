' Handles the CNFM checkbox so that at least one of the ECF, PED and CNFM checkboxes stays ticked,
' calling ConfiguraColuna whenever the change is allowed.
Imports TalraRel.FuncoesDados.ModuleSql
Imports TalraRel.FuncoesDados.UsarCLS
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports System.Drawing.Printing
Imports PrintDialog = System.Windows.Forms.PrintDialog
Imports TalraRel.FuncoesDados
Imports ImpClasses

Partial Public Class FRM_Relatorio_Cupom_ECF_NFD
	Inherits DevExpress.XtraEditors.XtraForm

#Region " Adição de código específico do usuário "

#Region " Declaração de variaveis privadas publicas etc "
#End Region


#End Region
    Private Sub chkCNFM_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCNFM.CheckedChanged
        Try
            ' This is true only when CNFM was just unticked while ECF and PED are both unticked,
            ' which would leave no box ticked.
            If (chkCNFM.Checked = False) AndAlso ((chkECF.Checked = False) And (chkPED.Checked = False)) Then
                chkCNFM.Checked = True
                MsgBox("Não é possível desmarcar todas as condições (ECF, PED e CNFM), deixe ao menos uma marcada !", MsgBoxStyle.Exclamation, paf_nome)
                ' Returning here skips ConfiguraColuna, because the box has been ticked again.
                Return
            Else
                ConfiguraColuna()
            End If
        Catch ex As Exception

        End Try
    End Sub


End Class
