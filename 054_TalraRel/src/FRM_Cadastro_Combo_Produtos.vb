''' <summary>
''' Products of one subgroup of a combo (FRM_Cadastro_Combo, "Produtos do Subgrupo"): the rows of
''' Produtos are shown with their "selecionado" mark, the only column that can be changed. The
''' marks stay in the table the caller passed; the combo screen writes them when the combo is saved.
''' </summary>
Public Class FRM_Cadastro_Combo_Produtos

    Private _Produtos As DataTable

    Public Property Produtos() As DataTable
        Get
            Return _Produtos
        End Get
        Set(ByVal value As DataTable)
            _Produtos = value
            gridProdutos.DataSource = _Produtos
        End Set
    End Property

    Private Sub gridProdutos_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles gridProdutos.DataBindingComplete
        For Each coluna As DataGridViewColumn In gridProdutos.Columns
            coluna.ReadOnly = Not coluna.DataPropertyName.Equals("selecionado", StringComparison.OrdinalIgnoreCase)
        Next
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        gridProdutos.EndEdit()
        Me.Close()
    End Sub

End Class
