' Declares the state of a DevExpress XtraForm: three public Boolean flags, a private Boolean,
' paired DataSet and DataTable fields, and a set of menu bar items declared WithEvents. Being
' Partial, the class can be split across several files that share all of these fields.
Imports ClassesDraveDex
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Being Public, these flags can be set by whatever code creates the form; like every Boolean
    ''' field, they start as False.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    Private PodeFechar As Boolean
    ''' <summary>
    ''' A class-level Dim is Private. Every DataSet, DataTable and DataRow field here starts as
    ''' Nothing and must be assigned before any member is read.
    ''' </summary>
    Dim DataSet_Estoque As DataSet
    Dim DataTable_Estoque As DataTable
    Dim DataSet_Estoque_Destino As DataSet
    Dim DataTable_Estoque_Destino As DataTable
    Dim DataSet_Transferencia As DataSet
    Dim DataTable_Transferencia As DataTable
    Dim DataSet_Fornecedores As DataSet
    Dim DataTable_Fornecedores As DataTable
    Dim ItemDataRow As DataRow
    Dim regKey As String
    Dim DataTABLE_Pedido As DataTable
    Dim CriterioMultiloja As Boolean
    ''' <summary>
    ''' A Date field holds Date.MinValue until it is assigned.
    ''' </summary>
    Dim dataInventario As Date

    ''' <summary>
    ''' WithEvents lets methods declared with Handles receive these bar items' events; assigning a
    ''' new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSelecionaProdutos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesSelecionarProduto As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarSubgrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesSelecionarFornecedores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelamento As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesCancelamentoLinha As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuOperacoesCancelamentoTotal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btMenuImpressos As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuImprimeProdutos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportar As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuExportarExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarHtml As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuExportarTXT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastros As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A Short field starts at 0.
    ''' </summary>
    Dim statusInventario As Short

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
