' Declares one part of a DevExpress XtraForm that holds public Boolean flags, private screen
' state, a DataSet and DataTable, and references to its grid, button, label and text controls. The
' constructor builds the controls through InitializeComponent before any other code can touch
' them. Dispose releases the designer's component container first and then the base form. The
' control fields are WithEvents, so event handlers in any part of the class can bind to them with
' Handles clauses.
Imports Controles
Imports System.Data.SqlClient
Imports System.Resources
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports SegurancaSelleRio

Partial Public Class FRM_Cadastro_Livro_Caixa_Formas_Pgto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public so the code that opens the form can set these flags; each one stays False unless set.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Private Automatico As Boolean
    ''' <summary>
    ''' The explicit False matches the default a Boolean field gets anyway.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    Private Row As Double
    ''' <summary>
    ''' This is the only field here that starts True; all other flags start False until code changes
    ''' them.
    ''' </summary>
    Private AberturaTela As Boolean = True

    ''' <summary>
    ''' Dim at class level makes these private; both stay Nothing until some method assigns them, so
    ''' reading them earlier fails.
    ''' </summary>
    Dim ds As DataSet
    Dim dt As DataTable

    ''' <summary>
    ''' InitializeComponent has to run first, because until then every WithEvents control field is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, so managed components are
        ' skipped; the Nothing check covers forms whose designer created no container.
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from other code in the same assembly, not only from
    ''' this form.
    ''' </summary>
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    ''' <summary>
    ''' This quick search box is a numeric text control, while the second quick search field further
    ''' down is a combo box.
    ''' </summary>
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Repository items are in-place editors that grid columns use to edit cell values.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lblNomeFormaPgto As System.Windows.Forms.Label
    Friend WithEvents lblPlanoContas1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents lblPlanoContas2 As System.Windows.Forms.Label
    Friend WithEvents lblContaDeposito As System.Windows.Forms.Label
    Friend WithEvents txtPlanoContas1 As Controles.TextoNumerico
    Friend WithEvents txtPlanoContas2 As Controles.TextoNumerico
    ''' <summary>
    ''' Like the other controls, this combo box is Nothing until InitializeComponent runs.
    ''' </summary>
    Friend WithEvents txtBuscaRapida2 As Stimulsoft.Controls.StiComboBox

End Class
