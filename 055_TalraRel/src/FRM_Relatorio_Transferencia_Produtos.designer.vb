Imports SelleRioRelatoriosCrstRel
Imports ClassesSelleRioNet.Voucher
Imports TecladoTouch.FRM_Teclado_Touch
Imports ClassesSelleRioNet.Entities
Imports ClassesSelleRioNet.Licenca
Imports ClassesSelleRioNet.cGeral
Imports ClassesSelleRioNet.Caixa
Imports Util
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Partial Public Class FRM_Relatorio_Transferencia_Produtos
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents ColMesaOrigem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Colpreco As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColMesaDestino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigoProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColQtde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNFechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColNumeroCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GbReceitas As System.Windows.Forms.GroupBox

    Friend WithEvents ChkLoja As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkNumeroCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPeriodo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkDtCaixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Chkoperador As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ColPrecototal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents OutlookLojas As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents ColNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
End Class
