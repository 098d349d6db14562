' Part of a purchase product-selection form: choosing a CSOSN entry resets the CST combo to its
' first item, and a property wraps the supplier code field.
Partial Public Class FRM_Compras_Seleciona_Produto
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub cb_CSOSN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cb_CSOSN.SelectedIndexChanged
        ' Index 0 never triggers the reset, nor does an empty CST list.
        If limpandoSelecao = False And cb_CST.Items.Count > 0 And cb_CSOSN.SelectedIndex > 0 Then
            ' The flag is raised during the reset so any handler testing limpandoSelecao ignores
            ' this programmatic change.
            limpandoSelecao = True

            cb_CST.SelectedIndex = 0

            limpandoSelecao = False
        End If
    End Sub

    Property CodigoFornecedor As Integer
        Get
            Return iCodigoFornecedor
        End Get
        Set(ByVal value As Integer)
            iCodigoFornecedor = value
        End Set
    End Property

End Class
