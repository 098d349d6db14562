' Declares the state and controls of a DevExpress form for choosing special options for a product.
' Public fields carry the product code, name, observation and sold quantity between the caller and
' the form, and Boolean flags report back how the selection ended. The constructor runs exactly
' one of two layout initializers, so each declared control is created by whichever one runs.
' Dispose releases the designer component container before the base form's own cleanup.
Option Strict Off
Imports System.ComponentModel
Imports Util
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Partial Public Class FRM_Vendas_Especiais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Auto-implemented property, unlike the neighbouring public fields, though callers read and
    ''' write it the same way.
    ''' </summary>
    Public Property ObservacaoProduto As String
    Public CodigoProduto As String
    Public NomeProduto As String
    ''' <summary>
    ''' Starts False, so a caller reading it after the form closes sees False unless the form's code
    ''' set it.
    ''' </summary>
    Public FinalizouEspecial As Boolean = False
    ''' <summary>
    ''' No initializer, so it starts False by the language default, the same as the explicitly
    ''' initialised flags.
    ''' </summary>
    Public EspecialCascata As Boolean
    Public CancelaItemAnterior As Boolean = False
    ''' <summary>
    ''' Held as a String, so arithmetic on it needs a conversion, which Option Strict Off allows
    ''' implicitly.
    ''' </summary>
    Public QuantidadeVendidaItem As String

    Private HaCompostosCancelados As Boolean = False

    ''' <summary>
    ''' frmSize() is evaluated once here, and only one initializer runs, so both must create every
    ''' control the rest of the class uses.
    ''' </summary>
    Public Sub New()

        'fix do formulário de tamanho 800x600
        If frmSize() Then
            InitializeComponent800x600()
        Else
            InitializeComponent()
        End If
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing if the initializer that ran never created it, and this check
        ' avoids a NullReferenceException. When disposing is False, managed objects are not
        ' touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether or not the container was released, so the base form always gets its
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Integer fields start at 0 until assigned.
    ''' </summary>
    Private qMaximo As Integer

    Private qMinimo As Integer

    ''' <summary>
    ''' Explicitly Nothing, so any code reading the table must check for Nothing first.
    ''' </summary>
    Private dtComposicao As DataTable = Nothing

    Private AdicionalCascata As Integer

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new object to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ColunaEspecial As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' Protected rather than Friend, so forms derived from this class can reach these two columns.
    ''' </summary>
    Protected WithEvents ColunaMarcado As DevExpress.XtraGrid.Columns.GridColumn
    Protected WithEvents ColunaQuantidade As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMais As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaMenos As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents gcAdicional As DevExpress.XtraGrid.GridControl
    Friend WithEvents gcEspecial As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemMais As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaCodigoEspecial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaQuantidadeEspecial As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMenos As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ColunaCodigoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaPrecoAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheck As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents lblRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblNomeProduto As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnDesceCompo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSobeCompo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDesceAdicional As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSobeAdicional As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK_Touch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtExibe As System.Windows.Forms.Label
    Friend WithEvents ColunaUmAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Observacao As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaObservação As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaImagemObs As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColunaNaoVenderAdicional As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents pnlComposicoes As System.Windows.Forms.Panel
    Friend WithEvents pnlAdicional As System.Windows.Forms.Panel
    Friend WithEvents ColunaSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnObservacaoDigitada As DevExpress.XtraEditors.SimpleButton
End Class
