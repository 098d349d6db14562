' Declares the controls of a Windows Forms tools window, plus its program entry point. A
' DevExpress bar manager carries one menu bar of nested sub-menus and command buttons. There is
' also an image list, dock areas, a footer label, pictures, a text box and buttons. Every control
' field is declared WithEvents, so handlers anywhere in this partial class can attach to its
' events through Handles clauses. Main opens the window and keeps the program alive until the
' window closes.
Imports Controles.Control_Classes

Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class Frm_Ferramentas
    Inherits System.Windows.Forms.Form

    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    ''' <summary>
    ''' The bar manager owns the bar and every bar item, and an item appears only once it is linked
    ''' into the bar or a sub-item.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' A BarSubItem opens a nested drop-down of linked items rather than holding a selected value,
    ''' so the cbo-prefixed fields are sub-menus.
    ''' </summary>
    Friend WithEvents cboOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSQLAtacha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSQLDesatacha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuInstalaMSDE As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuManutencao As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuManutencaoZeraEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImpressorasCodigos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuConfiguracao As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuDaruma As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuDarumaCorte As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuDarumaCorteAtivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuDarumaCorteDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuImportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuColibri As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuColibriDOS As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuColibriDOSClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuColibriWindows As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuColibriWindowsClientes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuColibriWindowsGrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuColibriWindowsProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuColibriWindowsUnidades As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuSnack As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSnackImportar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cboMenuExcel As DevExpress.XtraBars.BarSubItem
    Friend WithEvents cboMenuExcelProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExcelProdutoBaixaPlanilha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcelProdutoImportarPlanilha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Dock controls are the edge areas where the bar manager places its bars, and moving a bar
    ''' between them changes where it sits on the form.
    ''' </summary>
    Friend WithEvents BarDockControl26 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl27 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl28 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblRodaPe As System.Windows.Forms.Label
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNFCeJKSModoRapido As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuNFCeJKSModoAvancado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuNFCeAlterarAmbiente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuNFCeAlterarModoContingencia As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This container is where the designer registers components such as the image list and bar
    ''' manager, so they can be disposed along with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region " Código gerado pelo Windows Form Designer "
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnAguarde As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for COM-based features such as the clipboard
    ''' and common dialogs.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        ' Naming the form class here passes its Visual Basic default instance, and Run blocks
        ' until that form closes, which ends the program.
        System.Windows.Forms.Application.Run(Frm_Ferramentas)
    End Sub

    Friend WithEvents pbxLogoBematech As System.Windows.Forms.PictureBox

#End Region
End Class
