Imports System.Data.SqlClient 'uso das classes do SQL
Imports System.Drawing.Printing 'Uso da impressora
Imports System.Exception
Imports ClassesMisterChefNet.ClassesFinanceiro
Imports TorneVan
Imports System.EventArgs
Imports System.Object
Imports TecladoTouch.Teclado.Botoes
Imports SegurancaMisterChef
Imports System.Windows.Forms
Imports DevExpress.Tutorials
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Blending
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.FilterEditor
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Data.OleDb
Imports SiGaWeb_.WS_SiGaWEB
Imports System.Web
Imports TalraRel.FRM_Vendas
Imports MisterNetVendas


Partial Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuTEFCancelamentoHipercard As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaPrograma As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaBalcao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTelaMesa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRepique As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Produtos_Vendidos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Barra_Menu As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuVisualizaRecebimentos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbHeaderPreco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderValor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents PBOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PBExibicao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem3 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbHeaderItens As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaAtentende As System.Windows.Forms.ColumnHeader
    Friend WithEvents PwRespostaTEF As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtVersaoAtual As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDesconto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSubtotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Protected WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaData As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNomeProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaObservacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValorProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PBLogoNFD As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PBLogo2NFD As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColunaObs As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaDataHora As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPromotor As System.Windows.Forms.ColumnHeader
    Friend WithEvents GBoxProdutos As System.Windows.Forms.GroupBox
    Friend WithEvents PbHeaderObs As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTaxa As System.Windows.Forms.Label
    Friend WithEvents txtObs As Controles.TextoNumerico
    Friend WithEvents lblObs As System.Windows.Forms.Label
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents lblBairro As System.Windows.Forms.Label
    Friend WithEvents txtCartaoCredito As Controles.TextoNumerico
    Friend WithEvents lblCartaoCredito As System.Windows.Forms.Label
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents lblNome As System.Windows.Forms.Label
End Class
