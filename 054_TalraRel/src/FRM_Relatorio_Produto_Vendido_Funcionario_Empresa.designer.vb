Partial Class FRM_Relatorio_Produto_Vendido_Funcionario_Empresa
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColNomeLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkLoja As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkEmpresa As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkData As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents chkCupom As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHoraInicio As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents txtHoraFim As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents ColHora As DevExpress.XtraGrid.Columns.GridColumn
End Class
