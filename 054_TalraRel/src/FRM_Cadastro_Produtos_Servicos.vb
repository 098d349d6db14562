' Declares part of a DevExpress XtraForm partial class: public flag and code fields that code
' outside the form can set, private state fields, and WithEvents references to its grids, bar-menu
' items, labels, check boxes and numeric text boxes.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports Util.ClasseDinheiro
Imports Util.ClasseCriptografia
Imports Util.ClasseUtil
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Negocio
Imports ClassesMisterChefNet.Negocio.Produto
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports MDM


Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' These are Public, so any code holding a reference to the form can read or set these flags;
    ''' each Boolean starts False until it is assigned.
    ''' </summary>
    Public insere, altera, deleta, insereCodRef As Boolean
    ''' <summary>
    ''' Until assigned, codFor is 0 and codRef is Nothing.
    ''' </summary>
    Public codFor As Integer
    Public codRef As String
    ''' <summary>
    ''' At class level, Dim declares private fields, which only this class, across all its partial
    ''' parts, can reach.
    ''' </summary>
    Dim linha As Double
    Dim TributoCompraAnterior As String
    Dim TributoAnterior As String
    ''' <summary>
    ''' One Dim declares both names as String, and both start as Nothing.
    ''' </summary>
    Dim PreviousOrdemSubgrupo, PreviousOrdemMaisVendido As String
    Dim PreviousMaisVendido As Boolean

    Dim RefAnt As String
    Dim FornAnt As String
    Dim FornNomeAnt As String

    ''' <summary>
    ''' WithEvents lets methods with Handles clauses receive these controls' events; assigning a new
    ''' instance moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents txtCSOSN As Controles.TextoNumerico
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents btnMontarItensHappyHour As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UcDadosFiscais1 As ucDadosFiscais

    Dim finaliza As Boolean
    Friend WithEvents chkExibiComoAdicional As Stimulsoft.Controls.StiCheckBox

    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodigoExportacao As Controles.TextoNumerico
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents chkCodigoBarras As System.Windows.Forms.CheckBox
    Friend WithEvents gcItensHappyHour As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcProduto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcDtInicio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox5 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gcCodigo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gcDtTermino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkExibirHappyHour As Stimulsoft.Controls.StiCheckBox
    Friend WithEvents btnFinalizarVigenciaPIS_COFINS_IPI As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImportarPIS_COFINS_IPI As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Container for the form's designer-created components, in the standard Windows Forms designer
    ''' pattern.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    ''' <summary>
    ''' Bar button and sub-menu items raise ItemClick, which handlers can catch through these
    ''' WithEvents fields.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuNovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCancelar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFocoPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAnterior As DevExpress.XtraBars.BarButtonItem
End Class
