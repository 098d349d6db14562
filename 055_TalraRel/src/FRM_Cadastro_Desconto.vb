' Declares the state and controls of a DevExpress XtraForm whose layout holds a grid with code,
' name and value columns, text boxes, a check box and touch buttons with menu items. The
' constructor runs InitializeComponent, which must finish before any control field is touched.
' Dispose releases the components container and then the base form.
Partial Public Class FRM_Cadastro_Desconto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These public flags start as False, since Boolean fields default to that, and stay so until
    ''' code outside the class sets them.
    ''' </summary>
    Public arzIST As Boolean
    Public arzUPD As Boolean
    Public arzDEL As Boolean


	'controle de salva o registro atual antes de sair p/ outro atual
	Dim FrmGravando As Boolean = False
	Private itemRow As Integer
	''' <summary>
	''' Unlike the other state flags, this one starts as True when the form is built.
	''' </summary>
	Private FrmOpen As Boolean = True
    Private TodosSubgrupos As Boolean = False

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until assigned, and their Handles event methods attach only
    ''' at assignment, so the setup call must come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing test keeps the finalizer path from touching managed objects, and the null
        ' check covers a form where no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call runs on both paths so the base form can release its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Assigning a new object to a WithEvents field moves its Handles event methods to that object.
    ''' </summary>
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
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
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtCodigo As System.Windows.Forms.Label
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNomeDesconto As Controles.TextoNumerico
    Friend WithEvents lblNomeDesconto As System.Windows.Forms.Label
    Friend WithEvents ColunaValorDesconto As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Only this column is Protected rather than Friend, so code elsewhere in the assembly cannot
    ''' reach it, but derived forms can.
    ''' </summary>
    Protected WithEvents ColunaReais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtValorDesconto As Controles.TextoNumerico
    Friend WithEvents lblValorDesconto As System.Windows.Forms.Label
    Friend WithEvents chkReais As Stimulsoft.Controls.StiCheckBox

End Class
