' Partial form class deriving from the DevExpress XtraForm that declares state and control
' references only, with no methods in this part. Four public string fields take values from
' outside, and private fields hold one record's values as strings, flags, an integer status and a
' Guid. The remaining fields reference DevExpress grid columns and bar items, Stimulsoft outlook
' bar panels, Windows Forms list views, labels, group boxes and text controls of type
' Controles.TextoNumerico. Because every member here is a field, any order of assignment or event
' wiring depends on the class's other partial parts.
Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"
    ''' <summary>
    ''' Public fields can be written by any code holding the form instance, and they stay Nothing
    ''' until assigned; being String, a date or number passed here arrives as text and is not
    ''' validated by these declarations.
    ''' </summary>
    Public numCupom As String
    Public numLoja As String
    Public dataCaixa As String
    Public arzTipo As String
    ''' <summary>
    ''' Private fields are visible only inside this class and its other partial parts, and each
    ''' String field starts as Nothing rather than holding a value.
    ''' </summary>
    Private CupomNumero As String
    Private CupomHora As String
    Private CupoData As String
    Private CupomMesa As String
    Private CupomCliente As String
    Private CupomTotal As String
    Private CupomCaixa As String
    Private TelaTP As String
    Private CupomLojaCliente As String
    Private CupomCOO As String
    Private CupomBNF As String
    ''' <summary>
    ''' Boolean fields start as False, so an unset flag reads the same as an explicit False.
    ''' </summary>
    Private CupomExcluido As Boolean
    Private CupomNFCe As Boolean
    Private CupomGuidNFe As String
    Private CupomNFCeSerie As String
    Private CupomNFCeNumeroNota As String
    Private CupomNFCeStatus As String
    Private CupomNFCeMotivoRejeicao As String
    Private CupomNFCeChaveAcesso As String
    Private CupomNFCeProtocolo As String
    ''' <summary>
    ''' Integer starts at 0, so a status of zero cannot be told apart from one that was never
    ''' assigned unless other code tracks that.
    ''' </summary>
    Private CupomCodigoStatusNFCe As Integer
    Private CupomCPFConsumidor As String
    ''' <summary>
    ''' Guid is a value type and starts as Guid.Empty, so a test against Nothing never catches an
    ''' unassigned value here.
    ''' </summary>
    Private CupomGuidVenda As Guid
    Private CupomPedidosOnlineIntegracao As String
    Private CupomPedidosOnlineCodigoExterno As String
    Private CupomPedidosOnlinePagoOnline As Boolean
    Private CupomSAT As Boolean
    Private ChaveCFe As String
#End Region

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these objects' events automatically;
    ''' assigning a new instance to such a field detaches handlers from the old one and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuEliminaCupom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuRestauraMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ColunaQtde As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValor As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaItem As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaObs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataHoraVenda As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAtendente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTerminal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColTributo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColImposto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SAT As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Unlike the surrounding control fields, this container is Private and not WithEvents, so only
    ''' this class's own partial parts can reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDataCaixa As Controles.TextoNumerico
    Friend WithEvents lblDataCaixa As System.Windows.Forms.Label
    Friend WithEvents lblNCaixa As System.Windows.Forms.Label
    Friend WithEvents lblNCupom As System.Windows.Forms.Label
    Friend WithEvents txtMesaPesquisa As Controles.TextoNumerico
    Friend WithEvents lblMesaPesquisa As System.Windows.Forms.Label
    ''' <summary>
    ''' Stimulsoft outlook bar control; the StiOutlookPanel fields declared further down are
    ''' separate references and do not by themselves place any panel inside this bar.
    ''' </summary>
    Friend WithEvents StiOutlookBarInfos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents txtCodigoCliente As Controles.TextoNumerico
    Friend WithEvents lblCodigoCliente As System.Windows.Forms.Label
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents lblEndereco As System.Windows.Forms.Label
    Friend WithEvents txtMesa As Controles.TextoNumerico
    Friend WithEvents lblMesa As System.Windows.Forms.Label
    Friend WithEvents txtDesconto As Controles.TextoNumerico
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents lblNPessoas As System.Windows.Forms.Label
    ''' <summary>
    ''' These are Windows Forms ListView column headers, distinct from the DevExpress GridColumn
    ''' fields above, and they pair with the ListView fields declared further down rather than with
    ''' any grid view.
    ''' </summary>
    Friend WithEvents ColunaForma As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaIgual As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValorForma As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtDDD As Controles.TextoNumerico
    Friend WithEvents txtCupom As Controles.TextoNumerico
    Friend WithEvents txtCaixa As Controles.TextoNumerico
    Friend WithEvents txtPessoas As Controles.TextoNumerico
    Friend WithEvents txtCPF As Controles.TextoNumerico
    Friend WithEvents lblCPF As System.Windows.Forms.Label
    Friend WithEvents txtCNPJ As Controles.TextoNumerico
    Friend WithEvents lblCNPJ As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRG As Controles.TextoNumerico
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRgCliente As Controles.TextoNumerico
    Friend WithEvents opnCliente As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnComissao As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnPagamento As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnAdicional As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents opnAgrupamento As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Plain Windows Forms ListView controls, so rows are added as ListViewItem objects whose
    ''' subitems line up with the ColumnHeader fields.
    ''' </summary>
    Friend WithEvents lstComissao As System.Windows.Forms.ListView
    Friend WithEvents lstPagamento As System.Windows.Forms.ListView
    Friend WithEvents lstAgrupamento As System.Windows.Forms.ListView
    ''' <summary>
    ''' DevExpress grid columns bind to a data field by name only when configured, which these
    ''' declarations do not do.
    ''' </summary>
    Friend WithEvents ColNFCe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColGuidNFe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtValidadorDesconto As Controles.TextoNumerico
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents opnNFe As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtChave As Controles.TextoNumerico
    Friend WithEvents lclChave As System.Windows.Forms.Label
    Friend WithEvents txtProtocolo As Controles.TextoNumerico
    Friend WithEvents lclProtocolo As System.Windows.Forms.Label

End Class
