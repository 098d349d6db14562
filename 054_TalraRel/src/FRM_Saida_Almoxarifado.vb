Partial Public Class FRM_Saida_Almoxarifado
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These are Public, so code outside the class sets them. Any left unset reads as False, the
    ''' Boolean default.
    ''' </summary>
    Public arzIST As Boolean
    Public arzUPT As Boolean
    Public arzDEL As Boolean
    ''' <summary>
    ''' Also Public and also False until a caller sets it.
    ''' </summary>
    Public BloqueiaMotivo As Boolean

    ''' <summary>
    ''' These are Private, so only this class changes them, and they stay False until it does.
    ''' </summary>
    Private arzProdutoComposto As Boolean
    Private arzProdutoProcessado As Boolean

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. Any read made before assignment has
    ''' to allow for Nothing.
    ''' </summary>
    Private _motivoDesperdicio As String
    Private _operadorDesperdicio As String
    Private _idDesperdicio As String

#Region " Objetos Estaticos "
    'Este Objetos não mudam apos o alamoxarifado ser aberto, todo movimento desses objetos é para atualizacao do banco de dados
    Private AllowClose As Boolean
    'Dataset Estoque Origem
    Private DataSet_Estoque As System.Data.DataSet
    ''' <summary>
    ''' Each table field is a separate reference from its DataSet field. Assigning one never sets
    ''' the other, so both need assigning.
    ''' </summary>
    Private DataTable_Estoque As System.Data.DataTable
    'Dataset Estoque Destino
    Private DataSet_Estoque_Destino As System.Data.DataSet
    Private DataTable_Estoque_Destino As System.Data.DataTable
    'DataSet para Transferencia
    Private DataSet_Transferencia As System.Data.DataSet
    Private DataTable_Transferencia As System.Data.DataTable
    'DATASET PRODUTOS DO FORNECEDOR
    Private DataSet_Fornecedores As System.Data.DataSet
    Private DataTable_Fornecedores As System.Data.DataTable
    ''' <summary>
    ''' This holds at most one DataRow at a time and is Nothing until assigned.
    ''' </summary>
    Private ItemDataRow As System.Data.DataRow
    ''' <summary>
    ''' This is Nothing until assigned, so reading it first means handling Nothing.
    ''' </summary>
    Private regKey As String

    'tabela para armazenar os pedidos
    Private DataTABLE_Pedido As System.Data.DataTable

    ' declaro uma variavel para data de transferencia para comparar com o que o usuario ta colocando se é do mesmo dia ou dia passado
    Private dataInventario As Date
#End Region

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents means
    ''' handlers in this class that use Handles attach to whatever object the field holds. Assigning
    ''' a new object moves those handlers to it, and setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuOperacoesGravar As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents btnMenuCadastroComposicoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuCadastroGrupoSubgrupo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' As a Short this holds -32768 to 32767 and starts at 0. Setting it to 40000 would overflow.
    ''' </summary>
    Private statusInventario As Short
    ''' <summary>
    ''' This is Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
