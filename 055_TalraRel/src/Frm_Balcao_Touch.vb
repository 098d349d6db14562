Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Variáveis "

    ''' <summary>
    ''' Fields declared WithEvents let handlers attach through Handles clauses. Assigning a new
    ''' control to one of these fields moves those handlers to the new control, and setting the
    ''' field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents PWBTProduto22 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblnPessoas As System.Windows.Forms.Label
    Friend WithEvents lblFecharOperador As System.Windows.Forms.Label
    Friend WithEvents PbCancelaUltimo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCancelaItem As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ListaFinaliza As System.Windows.Forms.ListView
    ''' <summary>
    ''' In a ListView the first column shows the item's Text and each later column shows the SubItem
    ''' at the same position. Reordering or inserting a column therefore shifts every SubItem index
    ''' that is read by column number.
    ''' </summary>
    Friend WithEvents Coluna1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PbTrocaProduto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_ItemECF As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtContador_ECF As System.Windows.Forms.Label
    Friend WithEvents Col_Fracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents PwRespostaTEF As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbRodapeVersaoAtual As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Col_QtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCupons As System.Windows.Forms.Label
    Friend WithEvents Col_Preco As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtPromoter As System.Windows.Forms.Label
    Friend WithEvents pbNumero5 As Pelvatra.PowerTouch.PowerButton
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers can touch controls directly. A
    ''' slow handler freezes the touch screen while it runs, and ticks missed in that time are not
    ''' queued up. A timer raises no Tick while Enabled is False.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PnProdutos As System.Windows.Forms.Panel
    Friend WithEvents PbPedido_IdentificaCliente As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbDesconto As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFuncao As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pbNumero3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtHora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero0 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto27 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto28 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupoDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto31 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto32 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto33 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto34 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto35 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto25 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto26 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto29 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto30 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto36 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProdutoDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCancelaTudo As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents ColCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents PWBTProduto14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto16 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto17 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto18 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto19 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto20 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblObservacao As System.Windows.Forms.Label
    Friend WithEvents PWBTProduto21 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbNumero8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto23 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents PbRecebimento As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbMudaOperador_FechaConta As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbCardapio As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProduto24 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTProdutoSobe As Pelvatra.PowerTouch.PowerButton
#End Region

    ' variaveis de TEF
    Private TipoTEF As String
    Private TEFAtivado As Boolean
    ' fim variaveis do TEF


    Private GroupIndex As Integer
    Private IndexProduto As Integer
    Private ObservaçãoIndex As Integer
    Private AllowClose2 As Boolean
    Private TempoParado As Integer

    Private arzExigeCondimento As Boolean ' Se for verdadeiro, na lista de condimento o botao Fechar Seleção ficará desativado....
    ''' <summary>
    ''' The String fields here start as Nothing until assigned, and calling a member such as Trim or
    ''' Length on one before then throws NullReferenceException.
    ''' </summary>
    Private arzCodigoCliente As String ' Guarda o código/loja do cliente para chamar o frm Clientes
    Private arzLojaCliente As String
    Private arzSemServico As Boolean ' Utilizado para quando não quer cobrar o servico.
    Private arzOperadorConta As String ' Utilizado para guardar o operador da conta mais antiga ou original
    Private arzNumeroPessoa As String ' Utilizado para marcar o numero da pessoa da consumação
    ''' <summary>
    ''' The price is kept as text, so comparing two of them as strings orders them by characters
    ''' rather than by amount; "9,50" sorts above "10,00".
    ''' </summary>
    Private arzMaiorPreco As String ' Utilizado para guardar o maior preço de produto caso esteja trabalhando com tipo de produto com preço rateado
    ''' <summary>
    ''' A Double holds halves and quarters exactly but not every decimal fraction; 0.1 + 0.2 gives
    ''' 0.30000000000000004, not 0.3, so an exact equality test on a sum of fractions can fail.
    ''' </summary>
    Private arzParteFracao As Double ' Utilizado para saber se o produto está sendo feito com fração de produto
    Private arzPrecoFracao As String ' Qual tipo de preço vai ser utilizado para o produto fracionado
    Private arzPermiteFracao As Boolean ' Se o operador não pode registrar produtos fracionado.
    ''' <summary>
    ''' Integer fields start at 0, which is also the first zero-based row index, so a value of 0
    ''' alone does not show whether a row was chosen.
    ''' </summary>
    Private arzLinhaTrocaProduto As Integer ' Qual linha irá marcar para trocar o produto para fração
    Private arzCancelouUltimo As Boolean ' Informa se o usuário cancelou o ultimo ou não, para registrar no caso de ter sido cancelado apenas o ultimo produto.

    ' Para evitar de o sistema não ficar registrando o que o garçom já informou entre alguns cliques
    'no leitor de código de barras 
    Private NumeroClosed As Boolean
    Private ComeçouPedido As Boolean

    Private TextoLado As String

    ' Pode ter pedido que o garçom passa para outro operador já sem utilizar cartões, ou seja não tem um  cartão dele.
    Private arzCartaoTransfere As String
    Private arzOperadorTransfere As String

    ' No caso do cliente estar utilizando o seletor em tela.

    Private frmCurrent As String

    ''' <summary>
    ''' Components added to this container are disposed when the container itself is disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private itemCondimento As String

End Class
