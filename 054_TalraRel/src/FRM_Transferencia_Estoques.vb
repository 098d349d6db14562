' Declares the state shared by a stock-transfer form: paired DataSet/DataTable fields for source
' stock, destination stock, the transfer and suppliers, plus a current row, a key, the selected
' inventory's date and status, and the menu bar items. Every menu item is declared WithEvents so
' the class can attach its handlers with Handles clauses.
Imports System.Data.SqlClient
Imports Services.SalvarRegistro
Imports Controles.ValidarCampos
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports RenroNex


Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Each DataSet is paired with a DataTable field. All of these are Nothing until assigned, so
    ''' code reading a table must run after it has been loaded.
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
    ''' Holds one row at a time. It stays Nothing until a row is assigned.
    ''' </summary>
    Private ItemDataRow As DataRow
    Private regKey As String

    ''' <summary>
    ''' Until a date is assigned, this holds DateTime.MinValue, which date comparisons would treat
    ''' as a real date.
    ''' </summary>
    Private dataInventario As DateTime 'Armazena a Data do Inventário ao ser Selecionado

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance moves any Handles-bound
    ''' handlers to it automatically.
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
    Friend WithEvents btnMenuCadastroLojas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroEstoque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroProdutos As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Starts at 0, which matches neither listed state until a value is set.
    ''' </summary>
    Private statusInventario As Int16 ' 1 Aberto 2 Encerrado

    Private components As System.ComponentModel.IContainer

End Class
