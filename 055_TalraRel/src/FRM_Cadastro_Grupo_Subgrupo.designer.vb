Option Strict Off
Option Explicit On

Partial Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColPedidoCompleto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkPedidoCompleto As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PButtonTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtOrdem As Controles.TextoNumerico
    Friend WithEvents ColOrdem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColExibir As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkExibir As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents lblCodigo As Controles.TextoNumerico
End Class
