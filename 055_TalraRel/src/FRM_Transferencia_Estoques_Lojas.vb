' Declares a DevExpress form's constructor, its disposal and the controls and state fields used by
' the rest of the partial class. The controls form an origin group and a destination group, each
' with a code box, a name box and a stock combo, plus product fields for code, group and subgroup
' and a grid whose columns include unit, price, value and transfer quantity. Private
' DataSet/DataTable pairs hold origin stock, destination stock, the transfer and suppliers for the
' life of the form. Menu buttons and items under PbMenuOperacoes, PwBtCadastros, PbMenuImpressos
' and PbMenuExportar cover saving, line and total cancellation, selection, and export to Excel,
' HTML and text.
Imports ClassesMisterChefNet.MensagemPEDNet

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility

Imports Microsoft.Win32
Imports ClassesMisterChefNet
Imports TorneVan


Imports System.Xml.Serialization

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPrinting

Imports SegurancaMisterChef.Seguranca

Imports Pelvatra.PowerTouch.PowerButtonEnum
Imports Pelvatra.PowerTouch

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Any code added to this constructor must come after InitializeComponent, because until that
    ''' call runs every WithEvents field below is Nothing and no Handles clause is wired.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which is the explicit
        ' Dispose path; on the finalizer path these objects may already have been finalized.
        If disposing Then
            ' components stays Nothing when the designer created no non-visual components, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether disposing is True or False, so the form's own window
        ' resources are released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause attached to them is hooked when the
    ''' field is assigned and unhooked when it is reassigned or set to Nothing.
    ''' </summary>
    Friend WithEvents PbBarraRodape As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButton7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColGrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColSubgrupo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PbMenuExportarExcel As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PbMenuExportar As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuExportarHtml As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuExportarTXT As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ColPreço As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColValor As DevExpress.XtraGrid.Columns.GridColumn

    ''' <summary>
    ''' These Public flags start as False until something assigns them, from outside the class or
    ''' from the form's other code.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' PodeFechar also starts as False and keeps that value until the form's code sets it.
    ''' </summary>
    Private PodeFechar As Boolean

    ''' <summary>
    ''' Each DataSet/DataTable pair starts as Nothing, so code must assign it before reading rows.
    ''' Otherwise a NullReferenceException follows.
    ''' </summary>
    Private DataSet_Estoque As DataSet
    Private DataTable_Estoque As DataTable

    Private DataSet_Estoque_Destino As DataSet
    Private DataTable_Estoque_Destino As DataTable


    Private DataSet_Transferencia As DataSet
    Private DataTable_Transferencia As DataTable

    Private DataSet_Fornecedores As DataSet
    Private DataTable_Fornecedores As DataTable


    ''' <summary>
    ''' ItemDataRow holds a single row reference at a time, and it is Nothing until assigned.
    ''' </summary>
    Private ItemDataRow As DataRow
    ''' <summary>
    ''' The backslashes are literal characters, because VB string literals have no escape sequences.
    ''' The value names a relative key path with no hive.
    ''' </summary>
    Private regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"


    Friend WithEvents ColUnidade As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' VB identifiers are case-insensitive, so DataTABLE_Pedido and DataTable_Pedido are one name,
    ''' and no second field with that spelling can be declared in this class.
    ''' </summary>
    Private DataTABLE_Pedido As DataTable

#End Region

    ''' <summary>
    ''' Controles.TextoNumerico is the type behind both numeric boxes such as txtCodigoTransferencia
    ''' and text-bearing boxes such as txtNomeOrigem and txtResponsavel.
    ''' </summary>
    Friend WithEvents txtCodigoTransferencia As Controles.TextoNumerico
    Friend WithEvents PbMenuImpressos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoesGravar As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PwBtCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastroProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSelecionaProdutos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuCadastroGrupoSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarGrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarSubgrupos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuOperacoesSelecionarFornecedores As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents gbLojaOrigem As System.Windows.Forms.GroupBox
    Friend WithEvents ColQtdeTransferencia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PbMenuOperacoesCancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtLojaOrigem As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesCancelamentoLinha As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtNomeOrigem As Controles.TextoNumerico
    Friend WithEvents PbMenuOperacoesCancelamentoTotal As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents gbLojaDestino As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' EditaCalculadora and Calculadora are separate RepositoryItemCalcEdit editors. A grid column
    ''' uses one of them only when it is set as that column's editor, and one repository item may
    ''' serve several columns.
    ''' </summary>
    Friend WithEvents EditaCalculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' cbEstoque and cbEstoqueDestino share the Stimulsoft combo type, which keeps the origin stock
    ''' and destination stock choices parallel.
    ''' </summary>
    Friend WithEvents cbEstoque As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtNomeDestino As Controles.TextoNumerico
    Friend WithEvents txtLojaDestino As Controles.TextoNumerico
    Friend WithEvents btAdicionar As Stimulsoft.Controls.StiButton
    Friend WithEvents PbMenuOperacoesSelecionarProduto As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastroLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Calendario As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents EditaTexto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' chkEncerrada is a DevExpress CheckEdit, so its state is read through its Checked property
    ''' like a standard check box.
    ''' </summary>
    Friend WithEvents chkEncerrada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbProduto As System.Windows.Forms.GroupBox
    Friend WithEvents txtResponsavel As Controles.TextoNumerico
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cbEstoqueDestino As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtDataTransferencia As Controles.TextoNumerico
    Friend WithEvents txtGrupo As Controles.TextoNumerico
    Friend WithEvents txtSubgrupo As Controles.TextoNumerico
    Friend WithEvents gbData As System.Windows.Forms.GroupBox
    Friend WithEvents lblSubgrupo As System.Windows.Forms.Label
    Friend WithEvents lblGrupo As System.Windows.Forms.Label
    Friend WithEvents lblNomeProduto As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Calculadora As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents PbMenuCadastroComposicoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PbMenuCadastroEstoque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblCodigoProduto As System.Windows.Forms.Label
    Friend WithEvents txtCodigoProduto As Controles.TextoNumerico
End Class
