Partial Class FRM_Visualiza_Produto_Por_Hora
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents chkValorQuantidade As Stimulsoft.Controls.StiCheckBox
End Class
