' Declares the menu bar, dock controls, image list, editor repository items, look-and-feel
' component, lblParcela labels and working fields of a DevExpress form. WithEvents lets handlers
' bind to each control's events through Handles clauses.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Partial Public Class FRM_Divide_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Public, so any code holding the form can set it before showing it. It is text, so numeric
    ''' use needs a conversion.
    ''' </summary>
    Public QtdeClientes As String
    ''' <summary>
    ''' Starts as False for each new form instance until code sets it.
    ''' </summary>
    Dim JaPediuAcessoBloqueio As Boolean
    ''' <summary>
    ''' Starts at zero for each new form instance.
    ''' </summary>
    Dim Contador As Integer
    Dim ValorParcela As String

    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuContinuar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblParcela1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblParcela5 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Held as a String like ValorParcela, so arithmetic on it needs parsing first.
    ''' </summary>
    Dim CentavosTotalConta As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
