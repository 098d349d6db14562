Imports System.ComponentModel
Imports ClassesMisterChefNet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports MenuPAF
Imports TorneVan
Imports TecladoTouch.FrmNumerico
Imports TalraRel.ClasseIntegracaoSocioTorcedor

Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Balcao_Touch))
        Me.Label7 = New Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.PnProdutos = New Panel
        Me.btnMenuFiscal = New SimpleButtonMenuPAF
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnDesconto = New SimpleButton
        Me.btnMapa = New SimpleButton
        Me.btnTicketMedio = New SimpleButton
        Me.btnNPessoas = New SimpleButton
        Me.btnProdutoDesce = New SimpleButton
        Me.btnProdutoSobe = New SimpleButton
        Me.btnAdicional = New SimpleButton
        Me.btnMaisVendidos = New SimpleButton
        Me.btnObservacaoDigitada = New SimpleButton
        Me.btnObservacoesDesce = New SimpleButton
        Me.btnObservacoesSobe = New SimpleButton
        Me.lblHora = New LabelControl
        Me.btnGrupoDesce = New SimpleButton
        Me.btnGrupoSobe = New SimpleButton
        Me.btnFim = New SimpleButton
        Me.btnTrocaProduto = New SimpleButton
        Me.btnCancelaUltimo = New SimpleButton
        Me.btnCancelaItem = New SimpleButton
        Me.btnCancelaTudo = New SimpleButton
        Me.btnPedido_IdentificaCliente = New SimpleButton
        Me.btnFuncao = New SimpleButton
        Me.btnCardapio = New SimpleButton
        Me.btnMudaOperador_FechaConta = New SimpleButton
        Me.btnRecebimento = New SimpleButton
        Me.btnProduto31 = New Controles.BotaoTouch
        Me.btnProduto32 = New Controles.BotaoTouch
        Me.btnProduto33 = New Controles.BotaoTouch
        Me.btnProduto34 = New Controles.BotaoTouch
        Me.btnProduto35 = New Controles.BotaoTouch
        Me.btnProduto36 = New Controles.BotaoTouch
        Me.btnObservacoes18 = New SimpleButton
        Me.btnObservacoes17 = New SimpleButton
        Me.btnObservacoes16 = New SimpleButton
        Me.btnObservacoes15 = New SimpleButton
        Me.btnObservacoes14 = New SimpleButton
        Me.btnObservacoes13 = New SimpleButton
        Me.btnProduto25 = New Controles.BotaoTouch
        Me.btnProduto26 = New Controles.BotaoTouch
        Me.btnProduto27 = New Controles.BotaoTouch
        Me.btnProduto28 = New Controles.BotaoTouch
        Me.btnProduto29 = New Controles.BotaoTouch
        Me.btnProduto30 = New Controles.BotaoTouch
        Me.btnObservacoes12 = New SimpleButton
        Me.btnObservacoes11 = New SimpleButton
        Me.btnObservacoes10 = New SimpleButton
        Me.btnObservacoes9 = New SimpleButton
        Me.btnObservacoes8 = New SimpleButton
        Me.btnObservacoes7 = New SimpleButton
        Me.btnObservacoes6 = New SimpleButton
        Me.btnObservacoes5 = New SimpleButton
        Me.btnObservacoes4 = New SimpleButton
        Me.btnObservacoes3 = New SimpleButton
        Me.btnObservacoes2 = New SimpleButton
        Me.btnObservacoes1 = New SimpleButton
        Me.LblSetor = New LabelControl
        Me.lblRodapeVersaoAtual = New LabelControl
        Me.txtOperador = New LabelControl
        Me.lblOperador = New LabelControl
        Me.btnGrupo12 = New Controles.BotaoTouch
        Me.btnGrupo11 = New Controles.BotaoTouch
        Me.btnGrupo10 = New Controles.BotaoTouch
        Me.btnGrupo9 = New Controles.BotaoTouch
        Me.btnGrupo8 = New Controles.BotaoTouch
        Me.btnGrupo7 = New Controles.BotaoTouch
        Me.btnGrupo6 = New Controles.BotaoTouch
        Me.btnGrupo5 = New Controles.BotaoTouch
        Me.btnGrupo4 = New Controles.BotaoTouch
        Me.btnGrupo3 = New Controles.BotaoTouch
        Me.btnGrupo2 = New Controles.BotaoTouch
        Me.btnGrupo1 = New Controles.BotaoTouch
        Me.btnProduto = New SimpleButton
        Me.btnNumero0 = New SimpleButton
        Me.btnCodigoApaga = New SimpleButton
        Me.btnNumero3 = New SimpleButton
        Me.btnNumero2 = New SimpleButton
        Me.btnNumero1 = New SimpleButton
        Me.btnNumero6 = New SimpleButton
        Me.btnNumero5 = New SimpleButton
        Me.btnNumero4 = New SimpleButton
        Me.btnNumero9 = New SimpleButton
        Me.btnNumero8 = New SimpleButton
        Me.btnNumero7 = New SimpleButton
        Me.btnProduto1 = New Controles.BotaoTouch
        Me.btnProduto2 = New Controles.BotaoTouch
        Me.btnProduto3 = New Controles.BotaoTouch
        Me.btnProduto4 = New Controles.BotaoTouch
        Me.btnProduto5 = New Controles.BotaoTouch
        Me.btnProduto6 = New Controles.BotaoTouch
        Me.btnProduto7 = New Controles.BotaoTouch
        Me.btnProduto8 = New Controles.BotaoTouch
        Me.btnProduto9 = New Controles.BotaoTouch
        Me.btnProduto10 = New Controles.BotaoTouch
        Me.btnProduto11 = New Controles.BotaoTouch
        Me.btnProduto12 = New Controles.BotaoTouch
        Me.btnProduto13 = New Controles.BotaoTouch
        Me.btnProduto14 = New Controles.BotaoTouch
        Me.btnProduto15 = New Controles.BotaoTouch
        Me.btnProduto16 = New Controles.BotaoTouch
        Me.btnProduto17 = New Controles.BotaoTouch
        Me.btnProduto18 = New Controles.BotaoTouch
        Me.btnProduto19 = New Controles.BotaoTouch
        Me.btnProduto20 = New Controles.BotaoTouch
        Me.btnProduto21 = New Controles.BotaoTouch
        Me.btnProduto22 = New Controles.BotaoTouch
        Me.btnProduto23 = New Controles.BotaoTouch
        Me.btnProduto24 = New Controles.BotaoTouch
        Me.Panel4 = New Panel
        Me.SimpleButton1 = New SimpleButton
        Me.lblAtendenteRepique = New System.Windows.Forms.Label
        Me.txtEntregador = New System.Windows.Forms.Label
        Me.txtPedido = New System.Windows.Forms.Label
        Me.txtPromoter = New System.Windows.Forms.Label
        Me.ListaFinaliza = New System.Windows.Forms.ListView
        Me.Coluna1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblnPessoas = New System.Windows.Forms.Label
        Me.lblFecharOperador = New System.Windows.Forms.Label
        Me.txtSubgrupoSelect = New System.Windows.Forms.Label
        Me.txtContadorInteiros = New System.Windows.Forms.Label
        Me.txtEntregarMesa = New System.Windows.Forms.Label
        Me.ListaAgrupadas = New System.Windows.Forms.ListView
        Me.Col_Cartao = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_CodigoCliente = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_NomeCliente = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Limite = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Consumacao = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_DifConsumacao = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Sexo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_VIP = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblTempoParado = New System.Windows.Forms.Label
        Me.txtTaxaEntrega = New System.Windows.Forms.Label
        Me.Panel3 = New Panel
        Me.lblTotal = New LabelControl
        Me.txtTotal = New LabelControl
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.txtDesconto = New System.Windows.Forms.Label
        Me.lblDesconto = New System.Windows.Forms.Label
        Me.lblServico = New System.Windows.Forms.Label
        Me.txtServico = New System.Windows.Forms.Label
        Me.txtSubtotal2 = New System.Windows.Forms.Label
        Me.txtSubtotal = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel2 = New Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New Label
        Me.PnListaTotal = New Panel
        Me.lstProduto = New Controles.MCListView
        Me.Col_Produto = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Qtde = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Valor = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Item = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_ItemECF = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Fracionado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColCodigo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_QtdeDecimal = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Preco = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Unidade = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Adicional = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_AdicionalMin = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_DiferencaFracionado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_ItemExcluido = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Subgrupo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_QtdeCombo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_QtdeRestante = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_ControleCombo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_ComboAdicionado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_CodigoCombo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Atendente = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Data = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Promotor = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Observacao = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_Hora = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Col_ComboCancelado = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.lblAlerta = New LabelControl
        Me.Panel1 = New Panel
        Me.btnOfertasFidelidadeWeb = New SimpleButton
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnMenos1 = New SimpleButton
        Me.btnMais1 = New SimpleButton
        Me.lblQtde = New System.Windows.Forms.Label
        Me.btnPedidosPendentes = New SimpleButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.btnMais2 = New SimpleButton
        Me.btnMenos2 = New SimpleButton
        Me.btnAgupaCartoes = New SimpleButton
        Me.btnListaDesce = New SimpleButton
        Me.btnListaSobe = New SimpleButton
        Me.PbAtendenteCodigo = New LabelControl
        Me.PbAtendenteNome = New LabelControl
        Me.txtMesa = New LabelControl
        Me.lblOperacao = New LabelControl
        Me.txtContador_ECF = New System.Windows.Forms.Label
        Me.lblCupons = New System.Windows.Forms.Label
        Me.lblItens = New System.Windows.Forms.Label
        Me.lblObservacao = New System.Windows.Forms.Label
        Me.pctLogotipo = New System.Windows.Forms.PictureBox
        Me.txtCodBarra = New System.Windows.Forms.TextBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.lblRespostaTEF = New LabelControl
        Me.lblAguarde2 = New LabelControl
        Me.LabelControl2 = New LabelControl
        Me.ImageList4 = New System.Windows.Forms.ImageList(Me.components)
        Me.PnProdutos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnListaTotal.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pctLogotipo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(12, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 19)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Operador: Carlos"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'PnProdutos
        '
        Me.PnProdutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnProdutos.Controls.Add(Me.btnMenuFiscal)
        Me.PnProdutos.Controls.Add(Me.btnDesconto)
        Me.PnProdutos.Controls.Add(Me.btnMapa)
        Me.PnProdutos.Controls.Add(Me.btnTicketMedio)
        Me.PnProdutos.Controls.Add(Me.btnNPessoas)
        Me.PnProdutos.Controls.Add(Me.btnProdutoDesce)
        Me.PnProdutos.Controls.Add(Me.btnProdutoSobe)
        Me.PnProdutos.Controls.Add(Me.btnAdicional)
        Me.PnProdutos.Controls.Add(Me.btnMaisVendidos)
        Me.PnProdutos.Controls.Add(Me.btnObservacaoDigitada)
        Me.PnProdutos.Controls.Add(Me.btnObservacoesDesce)
        Me.PnProdutos.Controls.Add(Me.btnObservacoesSobe)
        Me.PnProdutos.Controls.Add(Me.lblHora)
        Me.PnProdutos.Controls.Add(Me.btnGrupoDesce)
        Me.PnProdutos.Controls.Add(Me.btnGrupoSobe)
        Me.PnProdutos.Controls.Add(Me.btnFim)
        Me.PnProdutos.Controls.Add(Me.btnTrocaProduto)
        Me.PnProdutos.Controls.Add(Me.btnCancelaUltimo)
        Me.PnProdutos.Controls.Add(Me.btnCancelaItem)
        Me.PnProdutos.Controls.Add(Me.btnCancelaTudo)
        Me.PnProdutos.Controls.Add(Me.btnPedido_IdentificaCliente)
        Me.PnProdutos.Controls.Add(Me.btnFuncao)
        Me.PnProdutos.Controls.Add(Me.btnCardapio)
        Me.PnProdutos.Controls.Add(Me.btnMudaOperador_FechaConta)
        Me.PnProdutos.Controls.Add(Me.btnRecebimento)
        Me.PnProdutos.Controls.Add(Me.btnProduto31)
        Me.PnProdutos.Controls.Add(Me.btnProduto32)
        Me.PnProdutos.Controls.Add(Me.btnProduto33)
        Me.PnProdutos.Controls.Add(Me.btnProduto34)
        Me.PnProdutos.Controls.Add(Me.btnProduto35)
        Me.PnProdutos.Controls.Add(Me.btnProduto36)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes18)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes17)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes16)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes15)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes14)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes13)
        Me.PnProdutos.Controls.Add(Me.btnProduto25)
        Me.PnProdutos.Controls.Add(Me.btnProduto26)
        Me.PnProdutos.Controls.Add(Me.btnProduto27)
        Me.PnProdutos.Controls.Add(Me.btnProduto28)
        Me.PnProdutos.Controls.Add(Me.btnProduto29)
        Me.PnProdutos.Controls.Add(Me.btnProduto30)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes12)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes11)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes10)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes9)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes8)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes7)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes6)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes5)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes4)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes3)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes2)
        Me.PnProdutos.Controls.Add(Me.btnObservacoes1)
        Me.PnProdutos.Controls.Add(Me.LblSetor)
        Me.PnProdutos.Controls.Add(Me.lblRodapeVersaoAtual)
        Me.PnProdutos.Controls.Add(Me.txtOperador)
        Me.PnProdutos.Controls.Add(Me.lblOperador)
        Me.PnProdutos.Controls.Add(Me.btnGrupo12)
        Me.PnProdutos.Controls.Add(Me.btnGrupo11)
        Me.PnProdutos.Controls.Add(Me.btnGrupo10)
        Me.PnProdutos.Controls.Add(Me.btnGrupo9)
        Me.PnProdutos.Controls.Add(Me.btnGrupo8)
        Me.PnProdutos.Controls.Add(Me.btnGrupo7)
        Me.PnProdutos.Controls.Add(Me.btnGrupo6)
        Me.PnProdutos.Controls.Add(Me.btnGrupo5)
        Me.PnProdutos.Controls.Add(Me.btnGrupo4)
        Me.PnProdutos.Controls.Add(Me.btnGrupo3)
        Me.PnProdutos.Controls.Add(Me.btnGrupo2)
        Me.PnProdutos.Controls.Add(Me.btnGrupo1)
        Me.PnProdutos.Controls.Add(Me.btnProduto)
        Me.PnProdutos.Controls.Add(Me.btnNumero0)
        Me.PnProdutos.Controls.Add(Me.btnCodigoApaga)
        Me.PnProdutos.Controls.Add(Me.btnNumero3)
        Me.PnProdutos.Controls.Add(Me.btnNumero2)
        Me.PnProdutos.Controls.Add(Me.btnNumero1)
        Me.PnProdutos.Controls.Add(Me.btnNumero6)
        Me.PnProdutos.Controls.Add(Me.btnNumero5)
        Me.PnProdutos.Controls.Add(Me.btnNumero4)
        Me.PnProdutos.Controls.Add(Me.btnNumero9)
        Me.PnProdutos.Controls.Add(Me.btnNumero8)
        Me.PnProdutos.Controls.Add(Me.btnNumero7)
        Me.PnProdutos.Controls.Add(Me.btnProduto1)
        Me.PnProdutos.Controls.Add(Me.btnProduto2)
        Me.PnProdutos.Controls.Add(Me.btnProduto3)
        Me.PnProdutos.Controls.Add(Me.btnProduto4)
        Me.PnProdutos.Controls.Add(Me.btnProduto5)
        Me.PnProdutos.Controls.Add(Me.btnProduto6)
        Me.PnProdutos.Controls.Add(Me.btnProduto7)
        Me.PnProdutos.Controls.Add(Me.btnProduto8)
        Me.PnProdutos.Controls.Add(Me.btnProduto9)
        Me.PnProdutos.Controls.Add(Me.btnProduto10)
        Me.PnProdutos.Controls.Add(Me.btnProduto11)
        Me.PnProdutos.Controls.Add(Me.btnProduto12)
        Me.PnProdutos.Controls.Add(Me.btnProduto13)
        Me.PnProdutos.Controls.Add(Me.btnProduto14)
        Me.PnProdutos.Controls.Add(Me.btnProduto15)
        Me.PnProdutos.Controls.Add(Me.btnProduto16)
        Me.PnProdutos.Controls.Add(Me.btnProduto17)
        Me.PnProdutos.Controls.Add(Me.btnProduto18)
        Me.PnProdutos.Controls.Add(Me.btnProduto19)
        Me.PnProdutos.Controls.Add(Me.btnProduto20)
        Me.PnProdutos.Controls.Add(Me.btnProduto21)
        Me.PnProdutos.Controls.Add(Me.btnProduto22)
        Me.PnProdutos.Controls.Add(Me.btnProduto23)
        Me.PnProdutos.Controls.Add(Me.btnProduto24)
        Me.PnProdutos.Controls.Add(Me.Panel4)
        Me.PnProdutos.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnProdutos.Location = New System.Drawing.Point(410, 0)
        Me.PnProdutos.Name = "PnProdutos"
        Me.PnProdutos.Size = New System.Drawing.Size(608, 769)
        Me.PnProdutos.TabIndex = 0
        '
        'btnMenuFiscal
        '
        Me.btnMenuFiscal.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMenuFiscal.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMenuFiscal.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnMenuFiscal.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMenuFiscal.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnMenuFiscal.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMenuFiscal.Appearance.Options.UseBackColor = True
        Me.btnMenuFiscal.Appearance.Options.UseBorderColor = True
        Me.btnMenuFiscal.Appearance.Options.UseFont = True
        Me.btnMenuFiscal.Appearance.Options.UseForeColor = True
        Me.btnMenuFiscal.Appearance.Options.UseTextOptions = True
        Me.btnMenuFiscal.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnMenuFiscal.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMenuFiscal.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMenuFiscal.ComCLS = Nothing
        Me.btnMenuFiscal.ExibirItensECF = False
        Me.btnMenuFiscal.FontMenu = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMenuFiscal.ForeColorMenu = System.Drawing.Color.Navy
        Me.btnMenuFiscal.ImageIndex = 9
        Me.btnMenuFiscal.ImageList = Me.ImageList3
        Me.btnMenuFiscal.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMenuFiscal.Location = New System.Drawing.Point(446, 3)
        Me.btnMenuFiscal.Name = "btnMenuFiscal"
        Me.btnMenuFiscal.Size = New System.Drawing.Size(80, 64)
        Me.btnMenuFiscal.TabIndex = 592
        Me.btnMenuFiscal.Text = "Menu Fiscal"
        Me.btnMenuFiscal.UsarECF = Nothing
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "cancelaitem.ico")
        Me.ImageList3.Images.SetKeyName(1, "cancelatudo.ico")
        Me.ImageList3.Images.SetKeyName(2, "cancelaultimo.ico")
        Me.ImageList3.Images.SetKeyName(3, "desconto.ico")
        Me.ImageList3.Images.SetKeyName(4, "FechaConta.ico")
        Me.ImageList3.Images.SetKeyName(5, "FechaConta2.ico")
        Me.ImageList3.Images.SetKeyName(6, "fim.ico")
        Me.ImageList3.Images.SetKeyName(7, "funcoes.ico")
        Me.ImageList3.Images.SetKeyName(8, "MapaMesa.ico")
        Me.ImageList3.Images.SetKeyName(9, "MenuFiscal.ico")
        Me.ImageList3.Images.SetKeyName(10, "Operador.ico")
        Me.ImageList3.Images.SetKeyName(11, "pedido.ico")
        Me.ImageList3.Images.SetKeyName(12, "produtos.ico")
        Me.ImageList3.Images.SetKeyName(13, "recebe.ico")
        Me.ImageList3.Images.SetKeyName(14, "trocaitem.ico")
        '
        'btnDesconto
        '
        Me.btnDesconto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDesconto.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnDesconto.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnDesconto.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnDesconto.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnDesconto.Appearance.Options.UseBackColor = True
        Me.btnDesconto.Appearance.Options.UseBorderColor = True
        Me.btnDesconto.Appearance.Options.UseFont = True
        Me.btnDesconto.Appearance.Options.UseForeColor = True
        Me.btnDesconto.Appearance.Options.UseTextOptions = True
        Me.btnDesconto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnDesconto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnDesconto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnDesconto.ImageIndex = 3
        Me.btnDesconto.ImageList = Me.ImageList3
        Me.btnDesconto.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnDesconto.Location = New System.Drawing.Point(362, 3)
        Me.btnDesconto.Name = "btnDesconto"
        Me.btnDesconto.Size = New System.Drawing.Size(80, 64)
        Me.btnDesconto.TabIndex = 573
        Me.btnDesconto.Text = "Desconto"
        '
        'btnMapa
        '
        Me.btnMapa.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMapa.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnMapa.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnMapa.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMapa.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnMapa.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnMapa.Appearance.Options.UseBackColor = True
        Me.btnMapa.Appearance.Options.UseBorderColor = True
        Me.btnMapa.Appearance.Options.UseFont = True
        Me.btnMapa.Appearance.Options.UseForeColor = True
        Me.btnMapa.Appearance.Options.UseTextOptions = True
        Me.btnMapa.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnMapa.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMapa.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMapa.ImageIndex = 8
        Me.btnMapa.ImageList = Me.ImageList3
        Me.btnMapa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnMapa.Location = New System.Drawing.Point(362, 3)
        Me.btnMapa.Name = "btnMapa"
        Me.btnMapa.Size = New System.Drawing.Size(80, 64)
        Me.btnMapa.TabIndex = 591
        Me.btnMapa.Text = "Mapa"
        '
        'btnTicketMedio
        '
        Me.btnTicketMedio.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTicketMedio.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnTicketMedio.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnTicketMedio.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnTicketMedio.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnTicketMedio.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnTicketMedio.Appearance.Options.UseBackColor = True
        Me.btnTicketMedio.Appearance.Options.UseBorderColor = True
        Me.btnTicketMedio.Appearance.Options.UseFont = True
        Me.btnTicketMedio.Appearance.Options.UseForeColor = True
        Me.btnTicketMedio.Appearance.Options.UseTextOptions = True
        Me.btnTicketMedio.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnTicketMedio.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnTicketMedio.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnTicketMedio.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTicketMedio.Location = New System.Drawing.Point(534, 73)
        Me.btnTicketMedio.Name = "btnTicketMedio"
        Me.btnTicketMedio.Size = New System.Drawing.Size(48, 58)
        Me.btnTicketMedio.TabIndex = 590
        Me.btnTicketMedio.Text = "Ticket Medio"
        '
        'btnNPessoas
        '
        Me.btnNPessoas.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNPessoas.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(12, Byte), Integer))
        Me.btnNPessoas.Appearance.BackColor2 = System.Drawing.Color.SteelBlue
        Me.btnNPessoas.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnNPessoas.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnNPessoas.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnNPessoas.Appearance.Options.UseBackColor = True
        Me.btnNPessoas.Appearance.Options.UseBorderColor = True
        Me.btnNPessoas.Appearance.Options.UseFont = True
        Me.btnNPessoas.Appearance.Options.UseForeColor = True
        Me.btnNPessoas.Appearance.Options.UseTextOptions = True
        Me.btnNPessoas.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnNPessoas.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnNPessoas.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNPessoas.Location = New System.Drawing.Point(534, 8)
        Me.btnNPessoas.Name = "btnNPessoas"
        Me.btnNPessoas.Size = New System.Drawing.Size(48, 58)
        Me.btnNPessoas.TabIndex = 589
        Me.btnNPessoas.Text = "Pessoa"
        '
        'btnProdutoDesce
        '
        Me.btnProdutoDesce.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProdutoDesce.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProdutoDesce.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProdutoDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnProdutoDesce.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnProdutoDesce.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnProdutoDesce.Appearance.Options.UseBackColor = True
        Me.btnProdutoDesce.Appearance.Options.UseBorderColor = True
        Me.btnProdutoDesce.Appearance.Options.UseFont = True
        Me.btnProdutoDesce.Appearance.Options.UseForeColor = True
        Me.btnProdutoDesce.Appearance.Options.UseTextOptions = True
        Me.btnProdutoDesce.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnProdutoDesce.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnProdutoDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnProdutoDesce.Image = My.Resources.Resources.baixo
        Me.btnProdutoDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnProdutoDesce.Location = New System.Drawing.Point(534, 360)
        Me.btnProdutoDesce.Name = "btnProdutoDesce"
        Me.btnProdutoDesce.Size = New System.Drawing.Size(48, 64)
        Me.btnProdutoDesce.TabIndex = 588
        '
        'btnProdutoSobe
        '
        Me.btnProdutoSobe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProdutoSobe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(161, Byte), Integer))
        Me.btnProdutoSobe.Appearance.BackColor2 = System.Drawing.Color.LightSkyBlue
        Me.btnProdutoSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnProdutoSobe.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnProdutoSobe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnProdutoSobe.Appearance.Options.UseBackColor = True
        Me.btnProdutoSobe.Appearance.Options.UseBorderColor = True
        Me.btnProdutoSobe.Appearance.Options.UseFont = True
        Me.btnProdutoSobe.Appearance.Options.UseForeColor = True
        Me.btnProdutoSobe.Appearance.Options.UseTextOptions = True
        Me.btnProdutoSobe.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnProdutoSobe.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnProdutoSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnProdutoSobe.Image = My.Resources.Resources.cima
        Me.btnProdutoSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnProdutoSobe.Location = New System.Drawing.Point(534, 144)
        Me.btnProdutoSobe.Name = "btnProdutoSobe"
        Me.btnProdutoSobe.Size = New System.Drawing.Size(48, 64)
        Me.btnProdutoSobe.TabIndex = 587
        '
        'btnAdicional
        '
        Me.btnAdicional.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAdicional.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnAdicional.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnAdicional.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnAdicional.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdicional.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnAdicional.Appearance.Options.UseBackColor = True
        Me.btnAdicional.Appearance.Options.UseBorderColor = True
        Me.btnAdicional.Appearance.Options.UseFont = True
        Me.btnAdicional.Appearance.Options.UseForeColor = True
        Me.btnAdicional.Appearance.Options.UseTextOptions = True
        Me.btnAdicional.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnAdicional.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnAdicional.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnAdicional.Image = My.Resources.Resources.Adicional
        Me.btnAdicional.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnAdicional.Location = New System.Drawing.Point(534, 288)
        Me.btnAdicional.Name = "btnAdicional"
        Me.btnAdicional.Size = New System.Drawing.Size(48, 64)
        Me.btnAdicional.TabIndex = 586
        '
        'btnMaisVendidos
        '
        Me.btnMaisVendidos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnMaisVendidos.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnMaisVendidos.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnMaisVendidos.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnMaisVendidos.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnMaisVendidos.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnMaisVendidos.Appearance.Options.UseBackColor = True
        Me.btnMaisVendidos.Appearance.Options.UseBorderColor = True
        Me.btnMaisVendidos.Appearance.Options.UseFont = True
        Me.btnMaisVendidos.Appearance.Options.UseForeColor = True
        Me.btnMaisVendidos.Appearance.Options.UseTextOptions = True
        Me.btnMaisVendidos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnMaisVendidos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnMaisVendidos.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnMaisVendidos.Image = My.Resources.Resources.MaisVendidos
        Me.btnMaisVendidos.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnMaisVendidos.Location = New System.Drawing.Point(534, 218)
        Me.btnMaisVendidos.Name = "btnMaisVendidos"
        Me.btnMaisVendidos.Size = New System.Drawing.Size(48, 64)
        Me.btnMaisVendidos.TabIndex = 585
        '
        'btnObservacaoDigitada
        '
        Me.btnObservacaoDigitada.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacaoDigitada.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacaoDigitada.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacaoDigitada.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacaoDigitada.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacaoDigitada.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacaoDigitada.Appearance.Options.UseBackColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseBorderColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseFont = True
        Me.btnObservacaoDigitada.Appearance.Options.UseForeColor = True
        Me.btnObservacaoDigitada.Appearance.Options.UseTextOptions = True
        Me.btnObservacaoDigitada.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacaoDigitada.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacaoDigitada.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacaoDigitada.Image = My.Resources.Resources.obsdigitada
        Me.btnObservacaoDigitada.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnObservacaoDigitada.Location = New System.Drawing.Point(534, 491)
        Me.btnObservacaoDigitada.Name = "btnObservacaoDigitada"
        Me.btnObservacaoDigitada.Size = New System.Drawing.Size(48, 48)
        Me.btnObservacaoDigitada.TabIndex = 584
        '
        'btnObservacoesDesce
        '
        Me.btnObservacoesDesce.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoesDesce.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoesDesce.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoesDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoesDesce.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoesDesce.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoesDesce.Appearance.Options.UseBackColor = True
        Me.btnObservacoesDesce.Appearance.Options.UseBorderColor = True
        Me.btnObservacoesDesce.Appearance.Options.UseFont = True
        Me.btnObservacoesDesce.Appearance.Options.UseForeColor = True
        Me.btnObservacoesDesce.Appearance.Options.UseTextOptions = True
        Me.btnObservacoesDesce.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoesDesce.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoesDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoesDesce.Image = My.Resources.Resources.baixo
        Me.btnObservacoesDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnObservacoesDesce.Location = New System.Drawing.Point(534, 543)
        Me.btnObservacoesDesce.Name = "btnObservacoesDesce"
        Me.btnObservacoesDesce.Size = New System.Drawing.Size(48, 48)
        Me.btnObservacoesDesce.TabIndex = 583
        '
        'btnObservacoesSobe
        '
        Me.btnObservacoesSobe.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnObservacoesSobe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.btnObservacoesSobe.Appearance.BackColor2 = System.Drawing.Color.LightYellow
        Me.btnObservacoesSobe.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnObservacoesSobe.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnObservacoesSobe.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnObservacoesSobe.Appearance.Options.UseBackColor = True
        Me.btnObservacoesSobe.Appearance.Options.UseBorderColor = True
        Me.btnObservacoesSobe.Appearance.Options.UseFont = True
        Me.btnObservacoesSobe.Appearance.Options.UseForeColor = True
        Me.btnObservacoesSobe.Appearance.Options.UseTextOptions = True
        Me.btnObservacoesSobe.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnObservacoesSobe.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnObservacoesSobe.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnObservacoesSobe.Image = My.Resources.Resources.cima
        Me.btnObservacoesSobe.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnObservacoesSobe.Location = New System.Drawing.Point(534, 439)
        Me.btnObservacoesSobe.Name = "btnObservacoesSobe"
        Me.btnObservacoesSobe.Size = New System.Drawing.Size(48, 48)
        Me.btnObservacoesSobe.TabIndex = 582
        '
        'lblHora
        '
        Me.lblHora.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHora.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblHora.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblHora.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblHora.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblHora.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblHora.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblHora.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblHora.Location = New System.Drawing.Point(521, 751)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(87, 18)
        Me.lblHora.TabIndex = 489
        Me.lblHora.Text = "23/08/2012 15:20"
        '
        'btnGrupoDesce
        '
        Me.btnGrupoDesce.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnGrupoDesce.Appearance.BackColor = System.Drawing.Color.Chocolate
        Me.btnGrupoDesce.Appearance.BackColor2 = System.Drawing.Color.Khaki
        Me.btnGrupoDesce.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnGrupoDesce.Appearance.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnGrupoDesce.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.btnGrupoDesce.Appearance.Options.UseBackColor = True
        Me.btnGrupoDesce.Appearance.Options.UseBorderColor = True
        Me.btnGrupoDesce.Appearance.Options.UseFont = True
        Me.btnGrupoDesce.Appearance.Options.UseForeColor = True
        Me.btnGrupoDesce.Appearance.Options.UseTextOptions = True
        Me.btnGrupoDesce.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.btnGrupoDesce.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnGrupoDesce.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnGrupoDesce.Image = My.Resources.Resources.baixo
        Me.btnGrupoDesce.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnGrupoDesce.Location = New System.Drawing.Point(534, 677)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
