' Declares a partial XtraForm's controls, bar menu items, touch buttons, progress bar and a few
' state fields (a DataSet, a date and a Short status). The constructor builds the controls first
' and then calls monta, so monta runs only after every control field here has been assigned.
' Dispose releases the designer's component container before handing off to the base form's
' cleanup.
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Print
Imports Stimulsoft.Base.Localization
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Controls
Imports DevExpress.XtraGrid
Imports ProcPAF
Imports SegurancaMisterChef
Imports ClassesMisterChefNet
Imports DevExpress.XtraEditors.Controls
Imports Util
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Created when the instance is built, before the constructor body runs, so the DataSet is
    ''' never Nothing when any instance method reads it.
    ''' </summary>
    Dim dsPgto As New DataSet
    ''' <summary>
    ''' Holds the default Date value until some method assigns it, so code reading it must not take
    ''' that default as a real date.
    ''' </summary>
    Dim dataInventario As Date
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuFecha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuFechaConfirmando As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblBarraSuperior As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnMenuFechaConfirmandoSemVisualizar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuBaixarEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeAuditoria As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Starts at 0 until assigned, so a reader cannot tell "never set" from a stored 0.
    ''' </summary>
    Dim statusInventario As Short
    ''' <summary>
    ''' Built as a field initializer, so it exists before InitializeComponent runs; being
    ''' WithEvents, any Handles clauses bound to it are attached as soon as the field is set.
    ''' </summary>
    Friend WithEvents menu As MenuPAF.TaldaviaMenuFiscal = New MenuPAF.TaldaviaMenuFiscal
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMensagem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnFim_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFechaConfirmaValor_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFecha_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pBar As System.Windows.Forms.ProgressBar
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem


    Public Sub New()
        InitializeComponent()
        ' Must stay after InitializeComponent; calling monta earlier would let it reach control
        ' fields that are still Nothing.
        monta()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container-owned components, so the
        ' check prevents a NullReferenceException during disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base form always finishes its own
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents lblDataAbertura As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
End Class
