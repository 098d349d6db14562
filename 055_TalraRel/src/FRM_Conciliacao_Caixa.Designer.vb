Partial Class FRM_Conciliacao_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Carregando As Boolean = True
    Private Finalizando As Boolean = False
    Private dsPgto As New System.Data.DataSet
    Private ds As New System.Data.DataSet
    Private dt As System.Data.DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents PbMenuFecha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblOperadorAbertura As System.Windows.Forms.Label
    Friend WithEvents lblOperadorFechamento As System.Windows.Forms.Label
    Friend WithEvents lblDataFechamento As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCaixa As Controles.TextoNumerico
    Friend WithEvents lblNumeroCaixa As System.Windows.Forms.Label
    Friend WithEvents txtNumeroFechamento As Controles.TextoNumerico
    Friend WithEvents txtDataFechamento As Controles.TextoNumerico
    Friend WithEvents txtDataAbertura As Controles.TextoNumerico
    Friend WithEvents txtOperadorFechamento As Controles.TextoNumerico
    Friend WithEvents txtOperadorAbertura As Controles.TextoNumerico
    Friend WithEvents lblNumeroFechamento As System.Windows.Forms.Label
    Friend WithEvents txtLoja As Controles.TextoNumerico
    Friend WithEvents lblNumeroLoja As System.Windows.Forms.Label
    Friend WithEvents txtPeriodo As Controles.TextoNumerico
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents PbMenuAddFormaPgto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents cbFormaPgto As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btAddPgto As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuGrava As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColControle As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTipoPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColTotalCaixa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorApurado As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDiferenca As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDataDeposito As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColContaDeposito As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTicket As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValorApuradoOriginal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCredor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColPlano2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryCredor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryPlano1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryPlano2 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryConta As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryData As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
