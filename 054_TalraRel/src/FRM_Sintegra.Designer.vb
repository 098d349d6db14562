Partial Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtConvenio As Controles.TextoNumerico
    Friend WithEvents txtNaturezaOP As Controles.TextoNumerico
    Friend WithEvents txtFinalidade As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtContato As Controles.TextoNumerico
    Friend WithEvents chkReg51 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg55 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg61 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbTexto As System.Windows.Forms.GroupBox
    Friend WithEvents pbControle As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents GridView5 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColMarcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEstado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCNPJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OtkPanelLoja As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents gdControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents OtkPanelPeriodo As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColIE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColFax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCEP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkReg70 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg61R As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg54S As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg50S As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColRazaoSocial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColEndereco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumero As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColComplemento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColBairro As DevExpress.XtraGrid.Columns.GridColumn
End Class
