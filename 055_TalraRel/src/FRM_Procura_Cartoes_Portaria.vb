' Holds the grid columns, menu items, buttons, labels, search inputs and private state of a
' DevExpress XtraForm. The constructor builds these controls through InitializeComponent, and
' Dispose releases the designer's component container before the base form cleans up.
Partial Public Class FRM_Procura_Cartoes_Portaria
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Variavel"
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents PowerButton2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaLimite As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaDataNascimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaValConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaEventoFesta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuImprimirCadastrados As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuBloquear As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColunaCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuTirarConsumacao As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' Unlike the other controls, this column is Protected, so derived forms can reach it and
    ''' handle its events.
    ''' </summary>
    Protected WithEvents ColunaNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblPagos As System.Windows.Forms.Label
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCriterioBusca As System.Windows.Forms.Label
    Friend WithEvents txtDigiteAqui As Controles.TextoNumerico
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cbCriterioBusca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents ColunaCartao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaRG As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaTelefone As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuElimina As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbarraOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDigiteAqui As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColunaSexo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColunaConsumacao As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' All three strings start as Nothing until assigned.
    ''' </summary>
    Private arzCartao As String, arzCliente As String, arzLojaCliente As String
    Private Row As Double
    ''' <summary>
    ''' A class-level Dim is private, and this initializer runs during construction before
    ''' InitializeComponent, so each instance of this form creates its own FRM_Pagamento.
    ''' </summary>
    Dim FRM1 As New FRM_Pagamento
    Private FrmLoading As Boolean
#End Region

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run first, because the WithEvents fields stay Nothing, with no
    ''' handlers attached, until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container can be Nothing, so it is checked first. When disposing is False, the call
        ' comes from finalization and managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed on every path, whichever branch ran above.
        MyBase.Dispose(disposing)
    End Sub
End Class
