' Partial Windows Forms class that declares the form's controls and data holders: action and chart
' buttons, a grid with two views, lookup and calculator editors, columns for report group, number
' and name, a help memo, a picture and panels. The constructor calls InitializeComponent before
' anything else, and Dispose releases the components container along with the form.
#Region " Option & Imports "

Option Strict Off
Option Explicit On 

Imports System.Windows.Forms
Imports System.Resources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

#End Region


Partial Public Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

#Region " Botoes Executaveis "

    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton

#End Region

#Region " Botoes Grafico "

    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton

#End Region

#Region " Controle Menu Filtros "

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Declared WithEvents so handlers in the class can attach through Handles clauses.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemCalcEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAjuda As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesSeleciona As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColNumeroRelatorio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColRelatorio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PbRodape As Pelvatra.PowerTouch.PowerButton

#End Region

    Private Passou As Boolean = false

    Private DataRow As DataRow
    ''' <summary>
    ''' These are created with the form, so they start as non-Nothing objects, while DataRow starts
    ''' as Nothing.
    ''' </summary>
    Private DataTable_Relatorios As New DataTable
    Private DataSet_Relatorios As New DataSet
#Region " Component Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Component Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' The container is released only on an explicit Dispose, not on the finalizer path.
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		' Base cleanup runs in both cases.
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer
#End Region


End Class
