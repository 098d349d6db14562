Imports DevExpress.XtraGrid.Columns

Partial Public Class FRM_Cadastro_Livro_Caixa_Formas_Pgto
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColunaCodigo As GridColumn
    Friend WithEvents ColunaConta As GridColumn
    Protected WithEvents ColunaPL1 As GridColumn
    Friend WithEvents ColunaNome As GridColumn
    Friend WithEvents ColunaPL2 As GridColumn
    Friend WithEvents cbContaDeposito As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cbPagamento As Stimulsoft.Controls.StiComboBox
End Class
