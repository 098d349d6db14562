Partial Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColunaTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValorApurado As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaTotalCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtOperadorAbertura As Controles.TextoNumerico
    Friend WithEvents txtDataFechamento As Controles.TextoNumerico
    Friend WithEvents txtOperadorFechamento As Controles.TextoNumerico
    Friend WithEvents txtDataAbertura As Controles.TextoNumerico
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents lblRetornoTouch As System.Windows.Forms.Label
    Friend WithEvents GroupBoxTeclado_Touch As System.Windows.Forms.GroupBox
    Friend WithEvents lblSangria As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents chkCartaoTouch As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkTicketTouch As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtTroco As Controles.TextoNumerico
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCaixa As Controles.TextoNumerico
    Friend WithEvents txtPeriodo As Controles.TextoNumerico
    Friend WithEvents txtFechamento As Controles.TextoNumerico
    Friend WithEvents ColRetirada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValorRetirada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbFormaPagamento As Stimulsoft.Controls.StiComboBox
    Friend WithEvents btAdicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents ColInformativo_Cancelamento As DevExpress.XtraGrid.Columns.GridColumn
End Class
