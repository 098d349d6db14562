' Partial declaration of an XtraForm-derived form that holds its menu bar, check boxes for record
' kinds 50 through 88, month/year pickers for a period and for an inventory group, a rich text box
' and a few string fields. The constructor only delegates to InitializeComponent. Dispose releases
' the components container before handing off to the base form's disposal.
Imports MisterChefNetClassLibrary
Imports MisterNETCLASS
Imports DevExpress.XtraGrid
Imports System.Drawing.Imaging
Imports System.IO.Directory

Partial Public Class FRM_Sintegra
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so members such as Length or Trim can be
    ''' called before any assignment without a null reference.
    ''' </summary>
    Dim arzLoja As String = ""
    Dim arzLojasSelecionadas As String = ""
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new instance to
    ''' the field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents lblAguarde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuGeraTxtSintegra As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcarLoja As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Same empty-string start as arzLoja, so it is never Nothing before first use.
    ''' </summary>
    Dim arzLojaC As String = ""
    Friend WithEvents chkReg88EAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpRegistro74Inventario As System.Windows.Forms.GroupBox
    Friend WithEvents txtMesInventario As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtAnoInventario As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' Also initialised to an empty string for the same reason as arzLojaC.
    ''' </summary>
    Dim arzLojaC2 As String = ""
    ''' <summary>
    ''' Container released by Dispose; it stays Nothing if no component was ever added to it, which
    ''' is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StiOutlookBarInfosProdutos As Stimulsoft.Controls.StiOutlookBar
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAno As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtMes As System.Windows.Forms.NumericUpDown
    Friend WithEvents rTxtSintegra As System.Windows.Forms.RichTextBox
    Friend WithEvents chkReg88 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg75 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg74 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60I As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60D As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60R As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60A As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg60M As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg53 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg54 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReg50 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNoLoja As System.Windows.Forms.Label

    ''' <summary>
    ''' Does nothing beyond InitializeComponent, so all field setup happens there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is False when called from the finalizer, and then the managed container is
    ''' skipped. MyBase.Dispose runs in both cases and runs last, after the components it owns.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
