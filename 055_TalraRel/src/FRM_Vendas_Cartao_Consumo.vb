' Declares the controls and form-level state of a touch-screen sales form built on the DevExpress
' XtraForm base. Control fields are Friend WithEvents, so any handler tied to one by a Handles
' clause follows whatever instance is assigned to it. Menu entries are PowerButtonMenuItem objects
' and headers are PowerButton objects. The grid columns belong to System.Windows.Forms ListViews.
' Below the designer region, private Dim fields keep the values of the current order between event
' handlers, mostly as strings plus a few booleans. Handlers read and reset these fields in turn.
#Region "Imports"

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports ClassesMisterChefNet
Imports System.Web.UI.WebControls
Imports System.Web

#End Region

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents fields can be reassigned at run time, and VB detaches the Handles-clause handlers
    ''' from the old instance and attaches them to the new one. Setting one to Nothing silently
    ''' stops its events.
    ''' </summary>
    Friend WithEvents PowerButtonMenuItem1 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuControle_Promoters As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PBOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Produtos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGaveta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTroco_Extra As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuSangria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Cupons As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Caixas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFechamento_Caixa As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuVisualiza_Ultimo_Recebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Ultimo_Cupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Operacao_F8 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Tickets As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuRecebimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCaixa As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Cartoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' The System.Web.UI.WebControls import above also defines types such as Label, so the Windows
    ''' Forms types here keep their full namespace. An unqualified Label in this file would not
    ''' resolve to the Windows Forms control.
    ''' </summary>
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuAssinadas As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Funcionarios As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents StiGroupLine4 As Stimulsoft.Controls.StiGroupLine
    Friend WithEvents lblAtendenteProduto As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ColunaPromotor As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Clientes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblDesconto As System.Windows.Forms.Label
    ''' <summary>
    ''' Although the name starts with txt, this field is a PowerButton rather than a text box. The
    ''' same holds for txtServico, txtSubtotal, txtTotal and txtDiferencaConsumo, while
    ''' txtNumeroItens is a Label. Code must use the members of these types, not TextBox members.
    ''' </summary>
    Friend WithEvents txtDesconto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCadastro_Observacoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuConfiguracaoSobre As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtServico As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents PbMenuConfiguracaoLicenca As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastros As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuCadastro_Motivos_Cancelamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    ''' <summary>
    ''' A second ListView, besides the columns declared as ColumnHeader fields. Its column headers
    ''' must be added to its Columns collection before items with subitems display correctly.
    ''' </summary>
    Friend WithEvents ListaAgrupadas As System.Windows.Forms.ListView
    Friend WithEvents PbHeaderItens As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaHora As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Input field of the custom Controles.TextoNumerico type. Its behaviour is defined by that
    ''' control, not by a standard TextBox.
    ''' </summary>
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents PbMenuFiscal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblSubtotal As System.Windows.Forms.Label
    Friend WithEvents PbMenuCadastro_Grupo_Subgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents PbMenuConfiguracoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNumeroItens As System.Windows.Forms.Label
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is set
    ''' to a control. A handler that touches form controls then has to marshal through Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents PbMenuReaberturaConta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraNomeProprietario As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFundoSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbHeader2Limite As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2DifConsumacao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2Nome As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2ConsMinimo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaAtendente As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbHeader2Consumido As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuCancela_Ultimo_Item As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFechar_Conta_Sem_Servico As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuControle_Tablita As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuControle_Comissoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuResumo_Movimento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCartoes_Bloqueados As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuGerar_Cartoes As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCadastro_Portaria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela_Todo_Pedido As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTransferencia_Atendimento_Atendente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuTransferencia As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents lblNumeroItens As System.Windows.Forms.Label
    Friend WithEvents PbMenuProcura_Portaria As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFechamento_Conta As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuAgrupamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtDiferencaConsumo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtSubtotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblDiferencaConsumo As System.Windows.Forms.Label
    Friend WithEvents txtTotal As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2Cartao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2Sexo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeader2VIP As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodapetxtOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodapeHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodapelblOperador As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PowerButtonMenuItem2 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraFundo1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbBarraFundo3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbHeaderCodigo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PbHeaderHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderAtendente As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderPreco As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderQtde As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderValor As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHeaderProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMenuImprimir As Pelvatra.PowerTouch.PowerButtonMenuItem
#End Region

    ''' <summary>
    ''' Class-level Dim fields are private to the form, and their values persist across event
    ''' handlers for the form's lifetime. Booleans start as False, so closing is not allowed until
    ''' code sets this field.
    ''' </summary>
    Dim AllowClose As Boolean
    Dim TipoTef As String
    Dim TefAtivado As Boolean

    Dim InicioPedido As Boolean

    ''' <summary>
    ''' These fields hold amounts, codes and quantities as String. Arithmetic or comparison needs
    ''' explicit conversion, and a non-numeric value makes that conversion throw. Until assigned,
    ''' each string is Nothing. In VB, Nothing = "" evaluates to True, but calling a method such as
    ''' .Length on it throws.
    ''' </summary>
    Dim ArmazenaValorRepique As String
    Dim ArmazenaCodigoCliente As String
    Dim ArmazenaNomeCliente As String
    Dim ArmazenaLojaCliente As String
    Dim ArmazenaConsumacao As String
    ''' <summary>
    ''' Boolean state for the current item starts False. It stays at its last value until code
    ''' resets it, so a value from the previous item carries over if it is not cleared.
    ''' </summary>
    Dim ArmazenaCartaoLiberado As Boolean
    Dim ArmazenaAtendente As String
    Dim ArmazenaNomeAtendente As String
    Dim ArmazenaCodigo As String
    Dim ArmazenaProduto As String
    Dim ArmazenaQuantidade As String

    ''' <summary>
    ''' Price and quantity are kept as text. For example, "2" and "3,50" must each be converted
    ''' under the current culture before multiplying to 7. Under a culture that uses a period as the
    ''' decimal separator, the comma is not read as a decimal point.
    ''' </summary>
    Dim ArmazenaPreco As String
    Dim ArmazenaObservacao As String
    Dim ArmazenaTablita As String
    Dim ArmazenaPromotor As String
    Dim ArmazenaPesavel As Boolean

    ''' <summary>
    ''' Limits and flags for the selected product are held alongside it and are meaningful only
    ''' while that product's values are loaded.
    ''' </summary>
    Dim ArmazenaQtdeMaxima As String
    Dim ArmazenaPrecoMaior As String
    Dim ArmazenaUmTerco As Boolean
    Dim ArmazenaPermitirVendaFracionada As Boolean

    Dim ArmazenaSubgrupo As String
    Dim ArmazenaExigeObservacao As Boolean
    Dim ArmazenaNPessoas As String
    Dim ArmazenaNoTaxa10 As Boolean

    ''' <summary>
    ''' Per-account values are stored next to the per-item fields and share their
    ''' Nothing-until-assigned default.
    ''' </summary>
    Dim ArmazenaOperadorConta As String
    Dim ArmazenaEntregarNaMesa As String
    Dim ArmazenaImpressoFiscal As Boolean
    Dim ArmazenaSerieFiscal As String

    ''' <summary>
    ''' Both transfer fields are plain strings shared by whatever handlers read and write them.
    ''' </summary>
    Dim arzCartaoTransfere As String
    Dim arzOperadorTransfere As String

    ''' <summary>
    ''' Form-wide flags default to False at construction.
    ''' </summary>
    Dim MesaFechada As Boolean
    Dim ArmazenaDeleteProduto As Boolean

    ''' <summary>
    ''' Designer-style container. Components added to it can be disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

End Class
