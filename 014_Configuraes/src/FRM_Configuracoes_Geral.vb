' Declares the state and control references of a DevExpress XtraForm that gathers general
' settings. It holds a few private flags and strings, plus a long list of Friend WithEvents fields
' for a bar menu and its buttons, a tab control and its pages, and group boxes, panels, check
' edits, radio buttons, combo boxes and numeric text controls. No methods appear here, and every
' field starts as Nothing or False until some code assigns it. Because the fields are WithEvents,
' methods of the class can bind to these controls' events with Handles clauses, and those bindings
' follow whichever instance each field currently holds.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports ElroTor

Partial Public Class FRM_Configuracoes_Geral
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Class-level Booleans start as False, so both flags read False until they are explicitly set.
    ''' </summary>
    Private ecf_Drive As Boolean
    Private pode_fechar As Boolean
    ''' <summary>
    ''' Dim at class level declares a Private field, the same access as the two flags above. As a
    ''' String it holds Nothing until assigned.
    ''' </summary>
    Dim SerieNfe As String

    ''' <summary>
    ''' Friend exposes these controls to any code in the same assembly. With WithEvents, assigning a
    ''' new instance detaches Handles-based handlers from the old control and attaches them to the
    ''' new one, and setting the field to Nothing leaves its handlers unattached.
    ''' </summary>
    Friend WithEvents lblTopo As System.Windows.Forms.Label
    ''' <summary>
    ''' The BarManager owns the bar and its items below. Its bar items raise ItemClick rather than
    ''' the WinForms Click event.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboOperacoes As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A BarManager lays out its bars inside BarDockControl instances along the form's edges. Four
    ''' are declared here, and their numbering does not say which edge each one serves.
    ''' </summary>
    Friend WithEvents BarDockControl6 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl7 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl8 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl9 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' These BarButtonItems are entries of the bar. cboOperacoes above is a BarSubItem, which opens
    ''' its items as a drop-down rather than acting on a click itself.
    ''' </summary>
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImpressoras As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTerminais As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuComandasRF As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' DefaultLookAndFeel sets the look and feel that DevExpress controls use when they do not
    ''' override it. It therefore affects every control on this form that keeps its default style.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' An ImageList hands images to controls by index or key, so reordering its images changes what
    ''' those indexes point to.
    ''' </summary>
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents PnFechamentoFranquia As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents cbFechamentoCaixaDia As Stimulsoft.Controls.StiComboBox
    Friend WithEvents txtCaixa_N_Maxima_Pendencia As Controles.TextoNumerico
    ''' <summary>
    ''' WinForms radio buttons that check automatically clear each other only when they share a
    ''' parent container. These three act as one choice only if they are placed together.
    ''' </summary>
    Friend WithEvents rbFechamentoCaixaMaximo As System.Windows.Forms.RadioButton
    Friend WithEvents rbTravamentoCaixaMensal As System.Windows.Forms.RadioButton
    Friend WithEvents rbTravamentoCaixaNumero As System.Windows.Forms.RadioButton
    Friend WithEvents chkCaixa_Controle_Envio_Fechamento_Franquia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCaixa_N_Fechamentos_Pendentes_Permitidos As Controles.TextoNumerico
    Friend WithEvents StiGroupBox41 As Stimulsoft.Controls.StiGroupBox
    ''' <summary>
    ''' The same container rule applies here: these two radio buttons exclude each other only inside
    ''' one parent.
    ''' </summary>
    Friend WithEvents rbMultilojas_ReplicaMix As System.Windows.Forms.RadioButton
    Friend WithEvents rbMultilojas_ReplicaLoja As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' A CheckEdit exposes its state through Checked, so each of these fields stands for one
    ''' Boolean setting when read.
    ''' </summary>
    Friend WithEvents chkMultiLojas_Atualiza_Preco_Compra_Tranferencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Bloquear_Cadastro_Ruas_CEP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents gbMultiloja_Tabela_Fechamento_FTP As Stimulsoft.Controls.StiGroupBox
    ''' <summary>
    ''' Nothing in these declarations links the import check edits to one another or to their group
    ''' box. Each one's value has to be read on its own, and a new entry in the list needs its own
    ''' field.
    ''' </summary>
    Friend WithEvents chkMultiLojas_Importar_Importar_Mapa_Resumo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Importar_Sangrias As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Importar_Ponto_Cliente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Transferencia_Mesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Giro_Mesa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Conta_Reimpressa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Livro_Fiscal As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Conta_Corrente_Assinada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Pedido_Cancelado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Conta_Cancelada As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Cartao_Pago As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Cartao_Ocorrencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Conciliacao_Caixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Contra_Vale_Emitido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Produto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Desconto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Comissao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Importar_Tabela_Caixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StiGroupBox25 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkMultiLojas_Nao_Importar_Nao_Exibir_no_Cardapio As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Codigo_Referencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Fornecedor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Mais_Vendidos_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Ordenacao_Touch_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Promocoes_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Adicionais_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Local_Impressao_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Preco_Venda_Estoque As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMultiLojas_Nao_Importar_Tributos_Estoque As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents chkVendas_RS_Obriga_ID_Consumidor As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPedirSomenteCPF As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtGeral_Email As Controles.TextoNumerico
    Friend WithEvents Label45 As System.Windows.Forms.Label
    ''' <summary>
    ''' This tab page is declared apart from the pages listed further down. Declaration order has no
    ''' effect on the order of pages inside the tab control.
    ''' </summary>
    Friend WithEvents TabPage_Config_SocioTorcedor As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCaminhoIntegracaoSocioTorcedor As System.Windows.Forms.Label
    ''' <summary>
    ''' Dim makes this a Private Boolean that starts as False. As a plain field it is not reset
    ''' automatically between uses.
    ''' </summary>
    Dim blnLoading As Boolean
    ''' <summary>
    ''' This string starts as Nothing, as does Num_NFe_Atual_NFCe further down. VB's = operator
    ''' treats Nothing like an empty string, but calling an instance method such as Trim on it
    ''' throws NullReferenceException.
    ''' </summary>
    Private Num_Serie_Atual_NFCe As String
    Friend WithEvents txtCodigoEmpresaTEF As Controles.TextoNumerico
    Friend WithEvents lblCodigoEmpresaTEF As System.Windows.Forms.Label
    Friend WithEvents txtIPServidorTEF As Controles.TextoNumerico
    Friend WithEvents lblIpServidor As System.Windows.Forms.Label
    Friend WithEvents chkPerifericos_TEF_Direcao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPerifericos_Caminho_TEF_Discado As Controles.TextoNumerico
    Friend WithEvents lblCaminhoTEFDiscado As System.Windows.Forms.Label
    Friend WithEvents txtPerifericos_Caminho_TEF_Hipercard As Controles.TextoNumerico
    Friend WithEvents lblCaminhoTEFDedicado As System.Windows.Forms.Label
    Friend WithEvents txtPerifericos_Vias_TEF As Controles.TextoNumerico
    Friend WithEvents chkPerifericos_TEF_Varios_Cupons_Cartao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNViasTEF As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents cboTipoTef As Stimulsoft.Controls.StiComboBox
    ''' <summary>
    ''' A Panel's Visible and Enabled properties apply to all of its child controls, so each of
    ''' these panels can show or hide a whole set of fields as a unit.
    ''' </summary>
    Friend WithEvents pnlTefComanda As System.Windows.Forms.Panel
    Friend WithEvents StiGroupBox46 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents pnlTef As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlTefDll As System.Windows.Forms.Panel
    Friend WithEvents StiGroupBox47 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents txtNumeroViasTef As Controles.TextoNumerico
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroTerminalTef As Controles.TextoNumerico
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoLojaTef As Controles.TextoNumerico
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents txtServidorTef As Controles.TextoNumerico
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Private Num_NFe_Atual_NFCe As String
    ''' <summary>
    ''' This is a plain WinForms Button, so unlike the bar items it raises Click.
    ''' </summary>
    Friend WithEvents btnIncluirTefDll As System.Windows.Forms.Button
    Friend WithEvents txtPortaTef As Controles.TextoNumerico
    Friend WithEvents lblPortaTef As System.Windows.Forms.Label
    Friend WithEvents StiGroupBox48 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkEntradaMercadoriaValidarNFeOnline As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntradaMercadoriaBaixarXMLNFe As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents txtMensagemPinPad As Controles.TextoNumerico
    Friend WithEvents cbPortaPinPad As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cboProtocoloTef As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents txtEstabelecimentoTef As Controles.TextoNumerico
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents chkBalcao_PedirAtendenteAgente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnMenuConfiguracoesSAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtMascaraIntegracaoCatraca As Controles.TextoNumerico
    Friend WithEvents Label126 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTipController manages the tooltips shown for the DevExpress controls that are linked
    ''' to it.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents chkRecebimentoComanda As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkTEF_HabilitarCieloPremia As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This identifier contains an accented letter, which VB accepts because identifiers may use
    ''' Unicode letters. Every reference must spell it with the same accent, even though case does
    ''' not matter.
    ''' </summary>
    Friend WithEvents chkTEF_PermitirCréditoParcelado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEntrega_Imprimir_Conferencia_ExpedicaoPedido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblModalidadeFrete As System.Windows.Forms.Label
    Friend WithEvents cboModalidadeFrete As Stimulsoft.Controls.StiComboBox
    Friend WithEvents chkCobrarTaxaEntregaComoFrete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkBalcao_Pedir_Dados_Consumidor_ECF_Recebimento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPerifericos_Imprimir_Relatorios_na_Impressora_de_Caixa As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkGerarArquivoFechamentoMDB As DevExpress.XtraEditors.CheckEdit

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The XtraTabControl hosts the tab pages declared after it. A page held in a field appears
    ''' only while it is in the control's TabPages collection.
    ''' </summary>
    Friend WithEvents TabControlConfiguracoes As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage_Config_Balcao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Boqueta As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Cartao_Consumo As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Compras As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Conta As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Controles As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Financeiro As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Multilojas As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Perifericos As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Rede As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Vendas As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabPage_Config_Fechamento_Caixa As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' The numbered names of these group boxes carry no meaning. Which settings each one holds can
    ''' be seen only from the controls placed inside it.
    ''' </summary>
    Friend WithEvents StiGroupBox1 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox2 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox4 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents StiGroupBox6 As Stimulsoft.Controls.StiGroupBox
End Class
