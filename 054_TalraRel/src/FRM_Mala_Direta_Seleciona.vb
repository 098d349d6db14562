' Declares the state of a DevExpress XtraForm partial class. The state is a bar manager with one
' bar of menu items, docking areas, a default look-and-feel component, an image list, grid
' repository editors, a printing system, a Double, a String and a component container. No behavior
' is defined here, so how these fields are filled and used lies in the class's other partial
' declarations.
Imports ClassesMisterChefNet
Imports DevExpress.XtraPrinting
Imports Stimulsoft
Imports Stimulsoft.Report
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Partial Public Class FRM_Mala_Direta_Seleciona
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until assigned, so any use
    ''' must come after an assignment.
    ''' </summary>
    Dim PS As DevExpress.XtraPrinting.PrintingSystem
    Dim Row As Double
    ''' <summary>
    ''' WithEvents lets methods of this class handle these objects' events through Handles clauses,
    ''' and assigning a new object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSelecionarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuMarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDesmarcarTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuAnterior As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuProximo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuLimpa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuEnviarEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimir As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Private like the other Dim fields, and Nothing until assigned.
    ''' </summary>
    Dim GUID As String
    Private components As System.ComponentModel.IContainer

End Class
