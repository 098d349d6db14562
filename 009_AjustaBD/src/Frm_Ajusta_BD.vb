' Provides a single-instance Windows Forms window and the program's entry point. Main starts the
' message loop with a new instance of the form. The constructor first builds the controls and then
' tries to take a file-based lock through Util.File.tranca; if that fails, it shows a warning and
' ends the process before the window is shown. The controls (grids, a progress bar, a start
' button, a timer and an ActiveX zip control) are declared WithEvents, so handlers marked with
' Handles clauses can bind to them. Dispose releases the designer's component container.
Imports GerBanco.Modulo
Imports Util.File
Imports SQL = Util.SQL.DAO
Imports Ixtelin = ClassesSelleRioNet.s3cr3t
Imports System.Windows.Forms
Imports Util.SQL.DAO
Imports System.Data.SqlClient
Partial Public Class Frm_Ajusta_BD
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region


    ''' <summary>
    ''' Gdi32's CreateRoundRectRgn builds a region from the corners (X1,Y1)-(X2,Y2), with X3 and Y3
    ''' as the width and height of the corner ellipse, and returns the region handle as an Integer.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("Gdi32", EntryPoint:="CreateRoundRectRgn", ExactSpelling:=True, CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True)> _
               Private Shared Function CreateRoundRectRgn(ByVal X1 As Integer, ByVal Y1 As Integer, ByVal X2 As Integer, ByVal Y2 As Integer, ByVal X3 As Integer, ByVal Y3 As Integer) As Integer
    End Function

    ''' <summary>
    ''' Windows Forms, and ActiveX controls such as axZip, need the UI thread to run in a
    ''' single-threaded apartment.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run blocks until this form closes, so the program ends when the window is closed.
        System.Windows.Forms.Application.Run(New Frm_Ajusta_BD())
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Dim lockPath As String = "c:\ms\sellerionet\BDNet.txt"
        Dim lockHandle As Integer = 0
        ' A False result is taken to mean another instance holds the lock. End then stops the
        ' process at once, so Application.Run in Main is never reached.
        If Not Util.File.tranca(lockPath, lockHandle) Then
            MsgBox("Outra instância do aplicativo [BDNet] está em execução !", MsgBoxStyle.Exclamation, Modulo.ComCls.paf_nome)
            End
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components in the container are released only on an explicit Dispose call, not during
        ' finalization, when they may already have been collected.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' This is the container the designer uses for non-control components. Dispose frees it
    ''' together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox4 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl5 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox5 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnBegin As System.Windows.Forms.Button
    Friend WithEvents pbStatus As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents gbxStatus As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents gdvOriginal As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gdcOriginal As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdcComum As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdvComum As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gdcOriginal_C As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdvOriginal_C As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gdcComum_C As DevExpress.XtraGrid.GridControl
    Friend WithEvents gdvComum_C As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This ActiveX wrapper needs the STA thread that Main's attribute sets up.
    ''' </summary>
    Friend WithEvents axZip As AxACTIVEZIPLib.AxActiveZip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFundo As System.Windows.Forms.Label
#End Region

End Class
