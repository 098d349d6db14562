' Declares the controls of a DevExpress XtraForm: a BarManager menu with its bar, dock controls,
' image list, sub items and button items, plus Windows Forms check boxes and labels,
' Controles.TextoNumerico inputs, repository editors and XtraGrid columns. Each control field is
' declared WithEvents, so event handlers in the class can bind to it through Handles clauses, and
' assigning a new instance to a field moves those bindings to that instance. Most controls are
' Friend and reachable across the assembly. Three plain public fields carry state that callers set
' or read directly on the form instance.
Partial Public Class FRM_HappyHour
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The BarManager owns the bar and the bar items declared below, which must be registered with
    ''' it to appear on a bar.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each of the four dock controls is the area for one form edge, where the BarManager can dock
    ''' its bars.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuImprime As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCopiar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuCopiarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCopiarLoja As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEliminaFicha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ckbSomenteUmProduto As System.Windows.Forms.CheckBox
    Friend WithEvents txtHoraFim As Controles.TextoNumerico
    Friend WithEvents txtDataFim As Controles.TextoNumerico
    ''' <summary>
    ''' Unlike its sibling controls this text box is Public, so code outside the assembly can reach
    ''' it too.
    ''' </summary>
    Public WithEvents txtDataInicio As Controles.TextoNumerico
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ckbSabado As System.Windows.Forms.CheckBox
    Friend WithEvents ckbSexta As System.Windows.Forms.CheckBox
    Friend WithEvents ckbQuinta As System.Windows.Forms.CheckBox
    Friend WithEvents ckbQuarta As System.Windows.Forms.CheckBox
    Friend WithEvents ckbTerca As System.Windows.Forms.CheckBox
    Friend WithEvents ckbSegunda As System.Windows.Forms.CheckBox
    Friend WithEvents ckbDomingo As System.Windows.Forms.CheckBox
    Friend WithEvents ckbLancarProximoPedido As System.Windows.Forms.CheckBox
    Friend WithEvents ckbPercentual As System.Windows.Forms.CheckBox
    Friend WithEvents txtPrecoDesconto As Controles.TextoNumerico
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents colDataInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDataTermino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHoraInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colHoraTermino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSeg As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQua As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' Holds Nothing until a caller assigns it.
    ''' </summary>
    Public CodigoProduto As String

#Region "DeclaraçÃo de variaveis dos componentes"

#End Region

    ''' <summary>
    ''' Both Boolean fields start as False, the Visual Basic default, until a caller sets them.
    ''' </summary>
    Public Atualizar As Boolean
    Public AtualizaFlag As Boolean

End Class
