Partial Class FRM_Cadastro_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtTaxaBancaria As Controles.TextoNumerico
    Friend WithEvents lblTaxaBancaria As System.Windows.Forms.Label
    Friend WithEvents cbDiaSemanaDeposito As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblDiaSemana As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigoTicket As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaNomeTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDiaSemana As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTaxaBancaria As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtBuscaRapida23 As Stimulsoft.Controls.StiComboBox
End Class
