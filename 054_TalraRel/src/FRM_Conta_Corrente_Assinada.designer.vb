Partial Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnMenuDeletarRegistro As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDownConsumo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnUpConsumo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLimpaTxtTela As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtSaldoAtual As DevExpress.XtraEditors.LabelControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCliente As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoExterno As Controles.TextoNumerico
    Friend WithEvents lblCodigoExterno As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents Col_DataCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Entrada As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Protected WithEvents Col_Saida As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Col_Codigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Produto As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents Col_Quantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Valor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Cupom As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Caixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbla As System.Windows.Forms.Label
    Friend WithEvents txtDataBusca1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtDataBusca2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents btCompleto As Stimulsoft.Controls.StiButton
    Friend WithEvents Col_Controle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Col_Marcar As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Col_Fechamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cbLoja As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents chkBloqueado As DevExpress.XtraEditors.CheckEdit
End Class
