' Declares a DevExpress XtraForm's private state and its Friend WithEvents controls. The controls
' include a grid with columns named for customer code, name, store and photo, numeric text boxes,
' Stimulsoft check boxes and outlook panels, and touch buttons and menu items. The constructor and
' Dispose tie the form's lifetime to its designer components container. Handlers can attach to any
' WithEvents field through a Handles clause, but the controls exist only after InitializeComponent
' has run.
Imports System.Data
Imports System.Data.SqlClient
Imports Controles

Partial Public Class FRM_Cadastro_Clientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIAVEIS"
    ''' <summary>
    ''' Class-level Dim fields are Private. Until assigned, the Booleans are False, Row is 0, and
    ''' the String, DataSet and DataTable fields are Nothing.
    ''' </summary>
    Dim VariavelGravacao As Boolean
    Dim Row As Double
    Dim CodigoNovo As String
    Dim GUID As String

    Dim DS_Lojas As DataSet
    Dim DTable_Lojas As DataTable
    Dim CodSelect As String
    Dim LojaSelect As String
    ''' <summary>
    ''' AberturaTela is the only field in this class given an explicit initial value. It is True
    ''' before the constructor body runs.
    ''' </summary>
    Private AberturaTela As Boolean = True
#End Region
    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so any setup
    ''' touching them must come after that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chamada necessária para o Windows Form Designer
        InitializeComponent()

        'Adicione qualquer inicialização depois de chamar InitializeComponent()

    End Sub

    'Descarta as substituições de controle definidas pelo Código do Windows Form
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed members are released only when disposing is True, that is, on an explicit
        ' Dispose, and not when called from finalization.
        If disposing Then
            ' The components container may never have been created, so it is checked for Nothing
            ' before being disposed.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is True, so the XtraForm's own cleanup is
        ' never skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly. WithEvents moves
    ''' Handles-clause handlers to any new instance assigned to the field.
    ''' </summary>
    Friend WithEvents lblUltimaVisita As System.Windows.Forms.Label
    Friend WithEvents txtUltimaVisita As Controles.TextoNumerico
    Friend WithEvents lblNoVisitas As System.Windows.Forms.Label
    Friend WithEvents txtNoVisitas As Controles.TextoNumerico
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblPontosAcumulados As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelAssinadas As Stimulsoft.Controls.StiOutlookPanel
    ''' <summary>
    ''' Unlike the controls around them, Inserir, Gravar and Excluir are plain Public Booleans that
    ''' any caller may set after construction. Each starts False.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Friend WithEvents chkNaoAceitarPendura As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtLimitePendura As Controles.TextoNumerico
    Friend WithEvents txtPontosAcumulados As Controles.TextoNumerico
    Friend WithEvents lblLimitePendura As System.Windows.Forms.Label
    Friend WithEvents ColunaCodigoCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents ColunaNomeCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuCadastroFormasPgto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVoltaPanels As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFoto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' RepositoryItemPictureEdit is the DevExpress in-place editor for showing images in grid
    ''' cells, which pairs it with the colFoto column.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents lblPontosAtuais As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelFoto As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtCodigoExterno As Controles.TextoNumerico
    Friend WithEvents lblCodigoExterno As System.Windows.Forms.Label
    Friend WithEvents txtObservacao_Bloqueio As Controles.TextoNumerico
    Friend WithEvents ColunaLoja As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtLoja As Controles.TextoNumerico
    Friend WithEvents lblLoja As System.Windows.Forms.Label
    Friend WithEvents cboLojaPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtPontosAtuais As Controles.TextoNumerico
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    Friend WithEvents PbMenuCadastroPlanoContas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDesconto As Controles.TextoNumerico
    Friend WithEvents chkFidelidade As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuCadastroContasFinanceiras As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OutlookPanelFidelidade As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents OutlookPanelAdicionais As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents chkHomem As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtTaxaEntrega As Controles.TextoNumerico
    Friend WithEvents lblTaxaEntrega As System.Windows.Forms.Label
    Friend WithEvents OutlookPanelPessoa As Stimulsoft.Controls.StiOutlookPanel
    Friend WithEvents txtEmail As Controles.TextoNumerico
    Friend WithEvents lblWWW As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtCartaoCredito As Controles.TextoNumerico
    Friend WithEvents lblCartaoCredito As System.Windows.Forms.Label
    Friend WithEvents txtWWW As Controles.TextoNumerico
    Friend WithEvents chkChequeSemFundo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents txtNumeroCartaoCredito As Controles.TextoNumerico
    Friend WithEvents chkMalaDireta As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents lblNumeroCartaoCredito As System.Windows.Forms.Label
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblTipoCliente As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtTipoCliente As Controles.TextoNumerico
    Friend WithEvents lblCodigoCliente As System.Windows.Forms.Label
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton

End Class
