' Declares the state of a DevExpress form: plain fields for selection, export, loading and
' report-name values, plus a menu bar with an export submenu and buttons, its dock controls and
' two repository editors, all declared WithEvents.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Controls

Partial Public Class FRM_Relatorio_Mapa_Resumo_ECF
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Class-level Dim fields are Private and start as False or Nothing until assigned.
    ''' </summary>
    Dim ExpandeLoja As Boolean
    Dim SelecaoLojaC As String
    Dim SelecaoLoja As String
    Dim ExportaData As String
    Dim ExportaLoja As String

    Dim FrmLoading As Boolean

    ''' <summary>
    ''' WithEvents lets methods of this class bind to these controls' events through Handles
    ''' clauses, and the handlers follow the field when it is reassigned.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportaExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportaTxt As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The bar manager docks its bars into these controls along the form's edges.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Dim NomeRelatorio As String

End Class
