' Declares a DevExpress XtraForm partial class that holds a few public and private state values
' plus the control fields that make up the screen. The constructor calls InitializeComponent
' before anything else can use those fields. Dispose releases the components container and then
' defers to the base form. Every control field is declared WithEvents, so Handles clauses on this
' class can attach event handlers to them.
Option Explicit On 

Imports System.Drawing
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Imports Util.DaoComboBox
Imports Util.DaoProdutos
Imports Util.DaoImagens
Imports Util.Daos
Imports Util.DaoTitulos
Imports System.Collections.Generic

Partial Public Class FRM_Cadastro_Observacao_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These Boolean fields are public and start as False until something assigns them.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' The explicit False initializer matches the Boolean default, so leaving it out would change
    ''' nothing.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' A bare Dim at class level is Private, and this Integer starts at 0.
    ''' </summary>
    Dim Row As Integer
    ''' <summary>
    ''' Loja holds Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Public Loja As String
    ''' <summary>
    ''' Unlike the other flags, AberturaTela starts as True.
    ''' </summary>
    Private AberturaTela As Boolean = True

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' InitializeComponent must run inside the constructor, or the WithEvents control fields stay
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly, and not during finalization.
        If disposing Then
            ' The Nothing check avoids a NullReferenceException when the components container was
            ' never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base Dispose runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PowerButtonProximo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonAnterior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblOperador As System.Windows.Forms.Label
    Friend WithEvents panelDataGrid As System.Windows.Forms.Panel
    Friend WithEvents btRestaurar As Stimulsoft.Controls.StiButton
    Friend WithEvents txtBuscaRapida As Controles.TextoNumerico
    Friend WithEvents btFiltrar As Stimulsoft.Controls.StiButton
    Friend WithEvents PowerButtonMenuItem11 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem12 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem13 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtOperador As System.Windows.Forms.Label
    Friend WithEvents PowerButtonOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuNovo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExcluir As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GBoxLoja As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This column is Protected rather than Friend, so derived forms can reach it but other classes
    ''' in the assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaSubgrupoDesconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents btIncluir As Stimulsoft.Controls.StiButton
    Friend WithEvents btTodos As Stimulsoft.Controls.StiButton
    Friend WithEvents cbSubgrupos As Stimulsoft.Controls.StiComboBox
    Friend WithEvents PbMenuApagarTodosSubgrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFocoPesquisa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents lblDataAtualizacao As System.Windows.Forms.Label
    Friend WithEvents txtCodigoObservacao As Controles.TextoNumerico
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents txtNomeObservacao As Controles.TextoNumerico
#End Region

End Class
