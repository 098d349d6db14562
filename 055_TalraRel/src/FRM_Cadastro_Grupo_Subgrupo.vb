' Declares the controls of a DevExpress form (a grid with code, name, group and operator columns,
' search and filter inputs, navigation buttons and menu items), along with the flags and cached
' values its logic shares. The constructor has to run InitializeComponent before any control is
' used. Dispose releases the component container and then hands off to the base form.
Imports System.Windows.Forms

Imports ClassesSelleRioNet

Partial Public Class FRM_Cadastro_Grupo_Subgrupo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Because these fields are WithEvents, any handler declared with Handles on one of them
    ''' attaches only when a control is assigned to that field, so events are not wired until that
    ''' assignment happens.
    ''' </summary>
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSubgrupo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents ColunaGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    ''' <summary>
    ''' This column is Protected rather than Friend, so a derived form can reach it.
    ''' </summary>
    Protected WithEvents ColunaNome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents ColunaCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtDescricao As Controles.TextoNumerico
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkGrupo As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaOperador As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cBoxPesquisa As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem

    ''' <summary>
    ''' These three flags are Public, so code outside the form can set them; they default to False.
    ''' </summary>
    Public arzInsert As Boolean
    Public arzUpdate As Boolean
    Public arzDelete As Boolean
    ''' <summary>
    ''' ComGravacao starts False and FrmOpen starts True; the form's logic reads and changes both.
    ''' </summary>
    Private ComGravacao As Boolean = False
    Private FrmOpen As Boolean = True
    ''' <summary>
    ''' TextoOriginal and OrdemOriginal stay Nothing until assigned.
    ''' </summary>
    Private TextoOriginal As String
    Private OrdemOriginal As String
    Private arzRow As Double
    Private arzGUID As String

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent creates and assigns the controls, so until it runs every control field
    ''' is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not during finalization, and only
        ' if it was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is called last, after the owned components have been released.
        MyBase.Dispose(disposing)
    End Sub
End Class
