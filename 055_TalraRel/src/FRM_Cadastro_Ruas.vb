' Partial form class, derived from the DevExpress XtraForm, that holds the form's constructor, its
' disposal logic, Boolean, numeric and string state fields, and WithEvents references to its
' toolbar buttons, menu items, grid, search controls and labels. The constructor builds the base
' form before InitializeComponent creates the controls. Dispose releases the components container
' before the base class cleans up.
Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New runs first so the base XtraForm exists before InitializeComponent creates child
    ''' controls and adds them to it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call (disposing True); it is
        ' skipped during finalization and when it is Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are freed after the
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Tracks designer-created components that need disposal and stays Nothing if none were
    ''' created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Unassigned fields take VB defaults: Booleans start False, Row starts at 0 and strings start
    ''' as Nothing.
    ''' </summary>
    Public CloseFinalArz As Boolean
    Dim GravandoRuaCEPArz As Boolean = False

    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Dim Row As Double
    Dim GUID As String
    Dim Taxa_Entrega_Original As String
    ''' <summary>
    ''' This is the only Boolean field here that starts True.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton

    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem

    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton

    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtCodigoRua As System.Windows.Forms.Label
    Friend WithEvents lblCodigoRua As System.Windows.Forms.Label
    Friend WithEvents txtTipoRua As Controles.TextoNumerico
    Friend WithEvents lblTipoRua As System.Windows.Forms.Label

End Class
