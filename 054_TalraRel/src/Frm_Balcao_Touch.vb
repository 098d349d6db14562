' Declares the controls and private state fields of the touch counter form as one part of a
' partial class. The controls are DevExpress buttons and labels, custom Controles.BotaoTouch
' buttons, WinForms labels, list column headers and image lists. All of them are declared
' WithEvents, so methods in other parts of the class can bind to their events with Handles
' clauses. The private fields have no initializers, so each starts at its type's default value
' until code assigns it.
Imports DevExpress
Imports ClassesDraveDex

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'Requerido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Handles clause only binds if the event it names exists on the field's declared type, so
    ''' changing a type here can break the handlers bound to that field.
    ''' </summary>
    Friend WithEvents btnNumero7 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The twelve group buttons use the custom Controles.BotaoTouch type instead of SimpleButton,
    ''' so their properties and events come from that control.
    ''' </summary>
    Friend WithEvents btnGrupo12 As Controles.BotaoTouch
    Friend WithEvents btnGrupo11 As Controles.BotaoTouch
    Friend WithEvents btnGrupo10 As Controles.BotaoTouch
    Friend WithEvents btnGrupo9 As Controles.BotaoTouch
    Friend WithEvents btnGrupo8 As Controles.BotaoTouch
    Friend WithEvents btnGrupo7 As Controles.BotaoTouch
    Friend WithEvents btnGrupo6 As Controles.BotaoTouch
    Friend WithEvents btnGrupo5 As Controles.BotaoTouch
    Friend WithEvents btnGrupo4 As Controles.BotaoTouch
    Friend WithEvents btnGrupo3 As Controles.BotaoTouch
    Friend WithEvents btnGrupo2 As Controles.BotaoTouch
    Friend WithEvents btnGrupo1 As Controles.BotaoTouch
    ''' <summary>
    ''' Sixteen observation buttons are declared here, in an order unrelated to the numbers in their
    ''' names.
    ''' </summary>
    Friend WithEvents btnObservacoes1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacoes15 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Each ColumnHeader only appears as a column once it is added to a ListView's Columns
    ''' collection.
    ''' </summary>
    Friend WithEvents Col_QtdeRestante As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblAlerta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Col_Atendente As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Data As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Promotor As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Observacao As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora As System.Windows.Forms.ColumnHeader
    Friend WithEvents LblSetor As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Col_ComboCancelado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Two plus and minus button pairs, numbered 1 and 2, are declared beside the quantity label
    ''' lblQtde.
    ''' </summary>
    Friend WithEvents btnMenos1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMais1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblQtde As System.Windows.Forms.Label
    Friend WithEvents btnOfertasFidelidadeWeb As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPedidosPendentes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnMais2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMenos2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAgupaCartoes As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' This is a pair of up and down buttons for moving through a list by touch.
    ''' </summary>
    Friend WithEvents btnListaDesce As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnListaSobe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PbAtendenteCodigo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PbAtendenteNome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMesa As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOperacao As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContador_ECF As System.Windows.Forms.Label
    Friend WithEvents lblCupons As System.Windows.Forms.Label
    Friend WithEvents lblItens As System.Windows.Forms.Label
    Friend WithEvents lblObservacao As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' An ImageList supplies images by index or by key to the controls that reference it.
    ''' </summary>
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList4 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Guid is a value type, so this field can never be Nothing.
    ''' </summary>
    Private _guidVendaGravar As System.Guid
    Private TipoTEF As String
    Private TEFAtivado As Boolean
    Private GroupIndex As Integer
    ''' <summary>
    ''' These index fields are Integer and start at zero, which is also a valid first index. A value
    ''' of zero alone therefore does not show whether a selection was made.
    ''' </summary>
    Private IndexProduto As Integer
    Private ObservaçãoIndex As Integer
    Private AllowClose2 As Boolean
    Private TempoParado As Integer
    Private arzExigeCondimento As Boolean
    Private arzCodigoCliente As String
    Private arzLojaCliente As String
    Private arzSemServico As Boolean
    Private arzOperadorConta As String
    Private arzNumeroPessoa As String
    Private arzMaiorPreco As String
    ''' <summary>
    ''' The fraction part is stored as a Double while the fraction price is stored as a String, so
    ''' one must be converted before the two can be combined.
    ''' </summary>
    Private arzParteFracao As Double
    Private arzPrecoFracao As String
    Private arzPermiteFracao As Boolean
    Private arzLinhaTrocaProduto As Integer
    Private arzCancelouUltimo As Boolean
    Private NumeroClosed As Boolean
    Private ComeçouPedido As Boolean
    Private TextoLado As String
    Private arzCartaoTransfere As String
    Private arzOperadorTransfere As String
    Private frmCurrent As String
    ''' <summary>
    ''' DateTime is a value type and defaults to DateTime.MinValue until it is assigned.
    ''' </summary>
    Private dataInventario As System.DateTime
    Private statusInventario As Short
    ''' <summary>
    ''' Both Integer counters start at zero.
    ''' </summary>
    Private intCOO As Integer
    Private intCCF As Integer
    Private ArmazenaQuantidadeBarras As String
    Private ArmazenaCodigoBarras As String
    Private _ModoContingencia As Boolean
    Private _ModoEmergencial As Boolean
    Private _tipoVenda As String
    Private _SetorSelecionado As Boolean
    ''' <summary>
    ''' This object reference stays Nothing until it is assigned, so its members must not be used
    ''' before then.
    ''' </summary>
    Private _m_setorVenda As ClassesDraveDex.SetorTO
    Private _GuidAdicional As String
    ''' <summary>
    ''' Dim at class level declares a Private field, so this has the same access as the fields
    ''' around it.
    ''' </summary>
    Dim m_TimerETD As Boolean
    Private itemCondimento As String

End Class 'FIM frmBalcao_touch
