Imports ClassesSelleRioNet.Produtos
Imports SelleRioNet.Acesso
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports SelleRio.Classes
Imports CalendarioSelleRioNet
Imports TalraRel.Balcao.Fidelidade
Imports System.Runtime.InteropServices
Imports VintaSoft.Twain
Imports Util.Util.Controles
Imports CyleTia.Util.GerenciamentoMesasItinerantes

Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

#Region " Código gerado pelo Windows Form Designer "

    'OBS: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Frm_Balcao_Touch))
        Me.PbDesconto.DisabledGradient = True
        Me.PbDesconto.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(25, Byte), CType(25, Byte), CType(12, Byte))
        Me.PbDesconto.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbDesconto.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbDesconto.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbDesconto.DownGradient = True
        Me.PbDesconto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbDesconto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbDesconto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PbDesconto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbDesconto.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbDesconto.ForeColor = System.Drawing.Color.LightYellow
        Me.PbDesconto.Gradient = True
        Me.PbDesconto.GradientColor1 = System.Drawing.Color.FromArgb(CType(25, Byte), CType(25, Byte), CType(12, Byte))
        Me.PbDesconto.GradientColor2 = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbDesconto.Image = CType(resources.GetObject("PbDesconto.Image"), System.Drawing.Image)
        Me.PbDesconto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbDesconto.Location = New System.Drawing.Point(362, -10)
        Me.PbDesconto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbDesconto.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbDesconto.MouseInForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(224, Byte))
        Me.PbDesconto.MouseInGradient = True
        Me.PbDesconto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbDesconto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbDesconto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbDesconto.Name = "PbDesconto"
        Me.PbDesconto.ShowDefaultBorder = False
        Me.PbDesconto.ShowFocusBorder = False
        Me.PbDesconto.Size = New System.Drawing.Size(80, 58)
        Me.PbDesconto.TabIndex = 9
        Me.PbDesconto.Text = "Desconto"
        Me.PbDesconto.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbDesconto.TextMargins = "0;0;0;0"
        Me.PbDesconto.TextWrap = True
        Me.PbDesconto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCustomized
        '
        'PWBTProduto1
        '
        Me.PWBTProduto1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PWBTProduto1.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PWBTProduto1.BackColor = System.Drawing.SystemColors.Control
        Me.PWBTProduto1.BorderColor = System.Drawing.Color.FromArgb(CType(105, Byte), CType(105, Byte), CType(105, Byte))
        Me.PWBTProduto1.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PWBTProduto1.CornerRoundingLevel = "2;2;2;2"
        Me.PWBTProduto1.CornerStyle = "2;2;2;2"
        Me.PWBTProduto1.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PWBTProduto1.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto1.DisabledGradient = True
        Me.PWBTProduto1.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PWBTProduto1.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(135, Byte), CType(206, Byte), CType(250, Byte))
        Me.PWBTProduto1.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PWBTProduto1.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto1.DownGradient = True
        Me.PWBTProduto1.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PWBTProduto1.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PWBTProduto1.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PWBTProduto1.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PWBTProduto1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PWBTProduto1.ForeColor = System.Drawing.Color.Navy
        Me.PWBTProduto1.Gradient = True
        Me.PWBTProduto1.GradientColor1 = System.Drawing.Color.FromArgb(CType(67, Byte), CType(97, Byte), CType(161, Byte))
        Me.PWBTProduto1.GradientColor2 = System.Drawing.Color.FromArgb(CType(135, Byte), CType(206, Byte), CType(250, Byte))
        Me.PWBTProduto1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PWBTProduto1.ImageMargins = "4;3;6;6"
        Me.PWBTProduto1.Location = New System.Drawing.Point(26, 126)
        Me.PWBTProduto1.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(105, Byte), CType(105, Byte), CType(105, Byte))
        Me.PWBTProduto1.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PWBTProduto1.MouseInForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PWBTProduto1.MouseInGradient = True
        Me.PWBTProduto1.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PWBTProduto1.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PWBTProduto1.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PWBTProduto1.Name = "PWBTProduto1"
        Me.PWBTProduto1.ShowDefaultBorder = False
        Me.PWBTProduto1.ShowFocusBorder = False
        Me.PWBTProduto1.Size = New System.Drawing.Size(80, 64)
        Me.PWBTProduto1.TabIndex = 16
        Me.PWBTProduto1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PWBTProduto1.TextMargins = "0;0;0;0"
        Me.PWBTProduto1.TextWrap = True
        Me.PWBTProduto1.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeDefault
        '
        'PbPedido_IdentificaCliente
        '
        Me.PbPedido_IdentificaCliente.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PbPedido_IdentificaCliente.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbPedido_IdentificaCliente.BackColor = System.Drawing.SystemColors.Control
        Me.PbPedido_IdentificaCliente.BorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbPedido_IdentificaCliente.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbPedido_IdentificaCliente.CornerRoundingLevel = "2;2;2;2"
        Me.PbPedido_IdentificaCliente.CornerStyle = "2;2;2;2"
        Me.PbPedido_IdentificaCliente.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbPedido_IdentificaCliente.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbPedido_IdentificaCliente.DisabledGradient = True
        Me.PbPedido_IdentificaCliente.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(25, Byte), CType(25, Byte), CType(12, Byte))
        Me.PbPedido_IdentificaCliente.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbPedido_IdentificaCliente.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbPedido_IdentificaCliente.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbPedido_IdentificaCliente.DownGradient = True
        Me.PbPedido_IdentificaCliente.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbPedido_IdentificaCliente.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbPedido_IdentificaCliente.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PbPedido_IdentificaCliente.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbPedido_IdentificaCliente.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbPedido_IdentificaCliente.ForeColor = System.Drawing.Color.LightYellow
        Me.PbPedido_IdentificaCliente.Gradient = True
        Me.PbPedido_IdentificaCliente.GradientColor1 = System.Drawing.Color.FromArgb(CType(25, Byte), CType(25, Byte), CType(12, Byte))
        Me.PbPedido_IdentificaCliente.GradientColor2 = System.Drawing.Color.FromArgb(CType(70, Byte), CType(130, Byte), CType(180, Byte))
        Me.PbPedido_IdentificaCliente.Image = CType(resources.GetObject("PbPedido_IdentificaCliente.Image"), System.Drawing.Image)
        Me.PbPedido_IdentificaCliente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PbPedido_IdentificaCliente.ImageList = Me.ImageList3
        Me.PbPedido_IdentificaCliente.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbPedido_IdentificaCliente.Location = New System.Drawing.Point(26, 55)
        Me.PbPedido_IdentificaCliente.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbPedido_IdentificaCliente.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PbPedido_IdentificaCliente.MouseInForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(224, Byte))
        Me.PbPedido_IdentificaCliente.MouseInGradient = True
        Me.PbPedido_IdentificaCliente.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(255, Byte), CType(255, Byte), CType(220, Byte))
        Me.PbPedido_IdentificaCliente.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(192, Byte), CType(91, Byte))
        Me.PbPedido_IdentificaCliente.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbPedido_IdentificaCliente.Name = "PbPedido_IdentificaCliente"
        Me.PbPedido_IdentificaCliente.ShowDefaultBorder = False
        Me.PbPedido_IdentificaCliente.ShowFocusBorder = False
        Me.PbPedido_IdentificaCliente.Size = New System.Drawing.Size(80, 58)
        Me.PbPedido_IdentificaCliente.TabIndex = 8
        Me.PbPedido_IdentificaCliente.Text = "Ped/Cliente"
        Me.PbPedido_IdentificaCliente.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PbPedido_IdentificaCliente.TextMargins = "0;0;0;0"
        Me.PbPedido_IdentificaCliente.TextWrap = True
        Me.PbPedido_IdentificaCliente.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeCustomized
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(336, 496)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 24)
        Me.Label12.TabIndex = 147
        Me.Label12.Text = "Cor Clara: 177; 192; 140"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(504, 416)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 24)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "Cor escura: 83; 87; 62"
        Me.Label13.Visible = False
        '
        'PnProdutos
        '
        Me.PnProdutos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnProdutos.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnProdutos.Controls.Add(Me.PWBtNPessoas)
        Me.PnProdutos.Controls.Add(Me.Panel4)
        Me.PnProdutos.Controls.Add(Me.PblblOperador)
        Me.PnProdutos.Controls.Add(Me.PwbAdicional)
        Me.PnProdutos.Controls.Add(Me.PbtxtOperador)
        Me.PnProdutos.Controls.Add(Me.PbRodapeVersaoAtual)
        Me.PnProdutos.Controls.Add(Me.PWBtHora)
        Me.PnProdutos.Controls.Add(Me.pbNumero4)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo12)
        Me.PnProdutos.Controls.Add(Me.pbProduto)
        Me.PnProdutos.Controls.Add(Me.pbCodigoApaga)
        Me.PnProdutos.Controls.Add(Me.pbNumero0)
        Me.PnProdutos.Controls.Add(Me.pbNumero3)
        Me.PnProdutos.Controls.Add(Me.pbNumero2)
        Me.PnProdutos.Controls.Add(Me.pbNumero1)
        Me.PnProdutos.Controls.Add(Me.pbNumero6)
        Me.PnProdutos.Controls.Add(Me.pbNumero5)
        Me.PnProdutos.Controls.Add(Me.pbNumero8)
        Me.PnProdutos.Controls.Add(Me.pbNumero7)
        Me.PnProdutos.Controls.Add(Me.pbNumero9)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupoDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupoSobe)
        Me.PnProdutos.Controls.Add(Me.PWBtTicketMedio)
        Me.PnProdutos.Controls.Add(Me.PbFim)
        Me.PnProdutos.Controls.Add(Me.PbCancelaUltimo)
        Me.PnProdutos.Controls.Add(Me.PbFuncao)
        Me.PnProdutos.Controls.Add(Me.PbCancelaTudo)
        Me.PnProdutos.Controls.Add(Me.PbTrocaProduto)
        Me.PnProdutos.Controls.Add(Me.PbDesconto)
        Me.PnProdutos.Controls.Add(Me.PbCardapio)
        Me.PnProdutos.Controls.Add(Me.btMudaOpTela)
        Me.PnProdutos.Controls.Add(Me.PbPedido_IdentificaCliente)
        Me.PnProdutos.Controls.Add(Me.PbRecebimento)
        Me.PnProdutos.Controls.Add(Me.PbCancelaItem)
        Me.PnProdutos.Controls.Add(Me.PbMudaOperador_FechaConta)
        Me.PnProdutos.Controls.Add(Me.PWBTProdutoDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo11)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo10)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo9)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo8)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo7)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo6)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo5)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo4)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo3)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo2)
        Me.PnProdutos.Controls.Add(Me.PWBtGrupo1)
        Me.PnProdutos.Controls.Add(Me.pbMapa)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto36)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto30)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto29)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto26)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto25)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto35)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto34)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto33)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto32)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto31)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto28)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto27)
        Me.PnProdutos.Controls.Add(Me.PwBtObservacaoDigitada)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoesDesce)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoesSobe)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto24)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto23)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto22)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto21)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto20)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto19)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto18)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto17)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto16)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto15)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto14)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto13)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto12)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto11)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto10)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto9)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto8)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto7)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto6)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto5)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto4)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto3)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto2)
        Me.PnProdutos.Controls.Add(Me.PWBTProduto1)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes6)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes14)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes7)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes13)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes12)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes5)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes18)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes11)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes4)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes17)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes10)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes3)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes16)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes9)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes15)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes8)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes2)
        Me.PnProdutos.Controls.Add(Me.PWBtObservacoes1)
        Me.PnProdutos.Controls.Add(Me.PWBTProdutoSobe)
        Me.PnProdutos.Controls.Add(Me.PwbMaisVendidos)
        Me.PnProdutos.Location = New System.Drawing.Point(416, 0)
        Me.PnProdutos.Name = "PnProdutos"
        Me.PnProdutos.Size = New System.Drawing.Size(608, 732)
        Me.PnProdutos.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.IO2)
        Me.Panel4.Controls.Add(Me.IO1)
        Me.Panel4.Controls.Add(Me.txtEntregador)
        Me.Panel4.Controls.Add(Me.txtPedido)
        Me.Panel4.Controls.Add(Me.PbMenuOperacoes)
        Me.Panel4.Controls.Add(Me.txtPromoter)
        Me.Panel4.Controls.Add(Me.txtContador_ECF)
        Me.Panel4.Controls.Add(Me.ListaFinaliza)
        Me.Panel4.Controls.Add(Me.lblnPessoas)
        Me.Panel4.Controls.Add(Me.lblFecharOperador)
        Me.Panel4.Controls.Add(Me.txtSubgrupoSelect)
        Me.Panel4.Controls.Add(Me.txtContadorInteiros)
        Me.Panel4.Controls.Add(Me.txtEntregarMesa)
        Me.Panel4.Controls.Add(Me.ListaAgrupadas)
        Me.Panel4.Controls.Add(Me.lblTempoParado)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtTaxaEntrega)
        Me.Panel4.Location = New System.Drawing.Point(536, 196)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(48, 28)
        Me.Panel4.TabIndex = 227
        Me.Panel4.Visible = False
        '
        'IO2
        '
        Me.IO2.ContainingControl = Me
        Me.IO2.Enabled = True
        Me.IO2.Location = New System.Drawing.Point(360, 88)
        Me.IO2.Name = "IO2"
        Me.IO2.OcxState = CType(resources.GetObject("IO2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO2.Size = New System.Drawing.Size(48, 48)
        Me.IO2.TabIndex = 424
        '
        'IO1
        '
        Me.IO1.ContainingControl = Me
        Me.IO1.Enabled = True
        Me.IO1.Location = New System.Drawing.Point(360, 24)
        Me.IO1.Name = "IO1"
        Me.IO1.OcxState = CType(resources.GetObject("IO1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.IO1.Size = New System.Drawing.Size(48, 48)
        Me.IO1.TabIndex = 423
        '
        'txtEntregador
        '
        Me.txtEntregador.ForeColor = System.Drawing.Color.Navy
        Me.txtEntregador.Location = New System.Drawing.Point(152, 184)
        Me.txtEntregador.Name = "txtEntregador"
        Me.txtEntregador.Size = New System.Drawing.Size(104, 23)
        Me.txtEntregador.TabIndex = 422
        Me.txtEntregador.Text = "txtEntregador"
        Me.txtEntregador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEntregador.Visible = False
        '
        'txtPedido
        '
        Me.txtPedido.ForeColor = System.Drawing.Color.Navy
        Me.txtPedido.Location = New System.Drawing.Point(152, 152)
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Size = New System.Drawing.Size(104, 23)
        Me.txtPedido.TabIndex = 421
        Me.txtPedido.Text = "txtPedido"
        Me.txtPedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtPedido.Visible = False
        '
        'PbMenuOperacoes
        '
        Me.PbMenuOperacoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PbMenuOperacoes.BackColor = System.Drawing.SystemColors.Control
        Me.PbMenuOperacoes.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PbMenuOperacoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbMenuOperacoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbMenuOperacoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PbMenuOperacoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(128, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DisabledGradient = True
        Me.PbMenuOperacoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.DownGradient = True
        Me.PbMenuOperacoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PbMenuOperacoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PbMenuOperacoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PbMenuOperacoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PbMenuOperacoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PbMenuOperacoes.ForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.Gradient = True
        Me.PbMenuOperacoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.Image = CType(resources.GetObject("PbMenuOperacoes.Image"), System.Drawing.Image)
        Me.PbMenuOperacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PbMenuOperacoes.ImageMargins = "5;1;5;5"
        Me.PbMenuOperacoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(0, Byte), CType(255, Byte))
        Me.PbMenuOperacoes.Location = New System.Drawing.Point(16, 152)
        Me.PbMenuOperacoes.Menu = True
        Me.PbMenuOperacoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleStandardMenuButton
        Me.PbMenuOperacoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MenuForeColor = System.Drawing.Color.Navy
        Me.PbMenuOperacoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuSelecionaPrograma, Me.PbMenuTelaCartao, Me.PbMenuTelaMesa, Me.PbMenuTelaEntrega, Me.PbMenuTelaBalcao})
        Me.PbMenuOperacoes.MenuSelectionForeColor = System.Drawing.Color.Black
        Me.PbMenuOperacoes.MenuSidebar = True
        Me.PbMenuOperacoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PbMenuOperacoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        Me.PbMenuOperacoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PbMenuOperacoes.MouseInGradient = True
        Me.PbMenuOperacoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PbMenuOperacoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PbMenuOperacoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PbMenuOperacoes.Name = "PbMenuOperacoes"
        Me.PbMenuOperacoes.ShowDefaultBorder = False
        Me.PbMenuOperacoes.Size = New System.Drawing.Size(112, 30)
        Me.PbMenuOperacoes.TabIndex = 420
        Me.PbMenuOperacoes.Text = "&Operações"
        Me.PbMenuOperacoes.TextMargins = "16;0;0;0"
        Me.PbMenuOperacoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeDefault
        '
        'PbMenuSelecionaPrograma
        '
        Me.PbMenuSelecionaPrograma.Index = 0
        Me.PbMenuSelecionaPrograma.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.PbMenuSelecionaPrograma.Text = "SelleRio PED"
        '
        'PbMenuTelaCartao
        '
        Me.PbMenuTelaCartao.Index = 1
        Me.PbMenuTelaCartao.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.PbMenuTelaCartao.Text = "Tela de Cartão"
        '
        'PbMenuTelaMesa
        '
        Me.PbMenuTelaMesa.Index = 2
        Me.PbMenuTelaMesa.Shortcut = System.Windows.Forms.Shortcut.F10
        Me.PbMenuTelaMesa.Text = "Tela de Mesa"
        '
        'PbMenuTelaEntrega
        '
        Me.PbMenuTelaEntrega.Index = 3
        Me.PbMenuTelaEntrega.Shortcut = System.Windows.Forms.Shortcut.F11
        Me.PbMenuTelaEntrega.Text = "Tela de Entregas"
        '
        'PbMenuTelaBalcao
        '
        Me.PbMenuTelaBalcao.Index = 4
        Me.PbMenuTelaBalcao.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.PbMenuTelaBalcao.Text = "Tela de Balcão"
        '
        'txtPromoter
        '
        Me.txtPromoter.ForeColor = System.Drawing.Color.Navy
        Me.txtPromoter.Location = New System.Drawing.Point(16, 192)
        Me.txtPromoter.Name = "txtPromoter"
        Me.txtPromoter.Size = New System.Drawing.Size(104, 23)
        Me.txtPromoter.TabIndex = 419
        Me.txtPromoter.Text = "txtPromoter"
        Me.txtPromoter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtPromoter.Visible = False
        '
        'txtContador_ECF
        '
        Me.txtContador_ECF.ForeColor = System.Drawing.Color.Navy
        Me.txtContador_ECF.Location = New System.Drawing.Point(240, 112)
        Me.txtContador_ECF.Name = "txtContador_ECF"
        Me.txtContador_ECF.Size = New System.Drawing.Size(104, 23)
        Me.txtContador_ECF.TabIndex = 234
        Me.txtContador_ECF.Text = "txtContador_ECF"
        Me.txtContador_ECF.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtContador_ECF.Visible = False
        '
        'ListaFinaliza
        '
        Me.ListaFinaliza.BackColor = System.Drawing.Color.LightCyan
        Me.ListaFinaliza.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaFinaliza.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Coluna1})
        Me.ListaFinaliza.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaFinaliza.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(64, Byte))
        Me.ListaFinaliza.FullRowSelect = True
        Me.ListaFinaliza.GridLines = True
        Me.ListaFinaliza.HideSelection = False
        Me.ListaFinaliza.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaFinaliza.Location = New System.Drawing.Point(128, 104)
        Me.ListaFinaliza.MultiSelect = False
        Me.ListaFinaliza.Name = "ListaFinaliza"
        Me.ListaFinaliza.Size = New System.Drawing.Size(88, 32)
        Me.ListaFinaliza.TabIndex = 233
        Me.ListaFinaliza.View = System.Windows.Forms.View.Details
        Me.ListaFinaliza.Visible = False
        '
        'Coluna1
        '
        Me.Coluna1.Text = "Mesas"
        Me.Coluna1.Width = 80
        '
        'lblnPessoas
        '
        Me.lblnPessoas.ForeColor = System.Drawing.Color.Navy
        Me.lblnPessoas.Location = New System.Drawing.Point(16, 112)
        Me.lblnPessoas.Name = "lblnPessoas"
        Me.lblnPessoas.Size = New System.Drawing.Size(104, 23)
        Me.lblnPessoas.TabIndex = 231
        Me.lblnPessoas.Text = "lblnPessoas"
        Me.lblnPessoas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblnPessoas.Visible = False
        '
        'lblFecharOperador
        '
        Me.lblFecharOperador.ForeColor = System.Drawing.Color.Navy
        Me.lblFecharOperador.Location = New System.Drawing.Point(240, 72)
        Me.lblFecharOperador.Name = "lblFecharOperador"
        Me.lblFecharOperador.Size = New System.Drawing.Size(104, 23)
        Me.lblFecharOperador.TabIndex = 230
        Me.lblFecharOperador.Text = "lblFecharOperador"
        Me.lblFecharOperador.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFecharOperador.Visible = False
        '
        'txtSubgrupoSelect
        '
        Me.txtSubgrupoSelect.ForeColor = System.Drawing.Color.Navy
        Me.txtSubgrupoSelect.Location = New System.Drawing.Point(112, 72)
        Me.txtSubgrupoSelect.Name = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.Size = New System.Drawing.Size(104, 23)
        Me.txtSubgrupoSelect.TabIndex = 229
        Me.txtSubgrupoSelect.Text = "txtSubgrupoSelect"
        Me.txtSubgrupoSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSubgrupoSelect.Visible = False
        '
        'txtContadorInteiros
        '
        Me.txtContadorInteiros.ForeColor = System.Drawing.Color.Navy
        Me.txtContadorInteiros.Location = New System.Drawing.Point(112, 40)
        Me.txtContadorInteiros.Name = "txtContadorInteiros"
        Me.txtContadorInteiros.Size = New System.Drawing.Size(104, 23)
        Me.txtContadorInteiros.TabIndex = 228
        Me.txtContadorInteiros.Text = "txtContadorInteiros"
        Me.txtContadorInteiros.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtContadorInteiros.Visible = False
        '
        'txtEntregarMesa
        '
        Me.txtEntregarMesa.ForeColor = System.Drawing.Color.Navy
        Me.txtEntregarMesa.Location = New System.Drawing.Point(8, 40)
        Me.txtEntregarMesa.Name = "txtEntregarMesa"
        Me.txtEntregarMesa.Size = New System.Drawing.Size(96, 23)
        Me.txtEntregarMesa.TabIndex = 225
        Me.txtEntregarMesa.Text = "txtEntregarMesa"
        Me.txtEntregarMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtEntregarMesa.Visible = False
        '
        'ListaAgrupadas
        '
        Me.ListaAgrupadas.BackColor = System.Drawing.Color.LightCyan
        Me.ListaAgrupadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListaAgrupadas.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Col_Cartao, Me.Col_CodigoCliente, Me.Col_NomeCliente, Me.Col_Limite, Me.Col_Consumacao, Me.Col_DifConsumacao, Me.Col_Sexo, Me.Col_VIP})
        Me.ListaAgrupadas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaAgrupadas.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(64, Byte))
        Me.ListaAgrupadas.FullRowSelect = True
        Me.ListaAgrupadas.GridLines = True
        Me.ListaAgrupadas.HideSelection = False
        Me.ListaAgrupadas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ListaAgrupadas.Location = New System.Drawing.Point(15, 67)
        Me.ListaAgrupadas.MultiSelect = False
        Me.ListaAgrupadas.Name = "ListaAgrupadas"
        Me.ListaAgrupadas.Size = New System.Drawing.Size(88, 32)
        Me.ListaAgrupadas.TabIndex = 226
        Me.ListaAgrupadas.View = System.Windows.Forms.View.Details
        Me.ListaAgrupadas.Visible = False
        '
        'Col_Cartao
        '
        Me.Col_Cartao.Text = "Cartão"
        Me.Col_Cartao.Width = 10
        '
        'Col_CodigoCliente
        '
        Me.Col_CodigoCliente.Text = "Código Cliente"
        Me.Col_CodigoCliente.Width = 10
        '
        'Col_NomeCliente
        '
        Me.Col_NomeCliente.Text = "Nome Cliente"
        Me.Col_NomeCliente.Width = 10
        '
        'Col_Limite
        '
        Me.Col_Limite.Text = "Limite"
        Me.Col_Limite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Limite.Width = 10
        '
        'Col_Consumacao
        '
        Me.Col_Consumacao.Text = "Consumação"
        Me.Col_Consumacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_Consumacao.Width = 10
        '
        'Col_DifConsumacao
        '
        Me.Col_DifConsumacao.Text = "Diferença Consumação"
        Me.Col_DifConsumacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Col_DifConsumacao.Width = 10
        '
        'Col_Sexo
        '
        Me.Col_Sexo.Text = "Sexo"
        Me.Col_Sexo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_Sexo.Width = 10
        '
        'Col_VIP
        '
        Me.Col_VIP.Text = "VIP"
        Me.Col_VIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Col_VIP.Width = 10
        '
        'lblTempoParado
        '
        Me.lblTempoParado.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoParado.Location = New System.Drawing.Point(232, 40)
        Me.lblTempoParado.Name = "lblTempoParado"
        Me.lblTempoParado.Size = New System.Drawing.Size(96, 23)
        Me.lblTempoParado.TabIndex = 228
        Me.lblTempoParado.Text = "lblTempoParado"
        Me.lblTempoParado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(-24, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 24)
        Me.Label8.TabIndex = 227
        Me.Label8.Text = "Objetos"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label8.Visible = False
        '
        'txtTaxaEntrega
        '
        Me.txtTaxaEntrega.BackColor = System.Drawing.Color.Transparent
        Me.txtTaxaEntrega.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaEntrega.ForeColor = System.Drawing.Color.LavenderBlush
        Me.txtTaxaEntrega.Location = New System.Drawing.Point(-8, 0)
        Me.txtTaxaEntrega.Name = "txtTaxaEntrega"
        Me.txtTaxaEntrega.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTaxaEntrega.Size = New System.Drawing.Size(56, 22)
        Me.txtTaxaEntrega.TabIndex = 252
        Me.txtTaxaEntrega.Text = "0,00"
        Me.txtTaxaEntrega.Visible = False
        '
        'PblblOperador
        '
        Me.PblblOperador.Active = False
        Me.PblblOperador.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PblblOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PblblOperador.BackColor = System.Drawing.SystemColors.Control
        Me.PblblOperador.Bevel = 0
        Me.PblblOperador.BorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(0, Byte))
        Me.PblblOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PblblOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PblblOperador.CornerRoundingLevel = "0;0;0;0"
        Me.PblblOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PblblOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PblblOperador.DisabledGradient = True
        Me.PblblOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PblblOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PblblOperador.DownGradient = True
        Me.PblblOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PblblOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PblblOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PblblOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PblblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PblblOperador.ForeColor = System.Drawing.Color.Navy
        Me.PblblOperador.Gradient = True
        Me.PblblOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(203, Byte), CType(225, Byte), CType(252, Byte))
        Me.PblblOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(125, Byte), CType(165, Byte), CType(224, Byte))
        Me.PblblOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PblblOperador.Location = New System.Drawing.Point(0, 714)
        Me.PblblOperador.Menu = True
        Me.PblblOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.asdMenuButtonStyleStandardMenuButton
        Me.PblblOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(106, Byte), CType(140, Byte), CType(203, Byte))
        Me.PblblOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PblblOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.asdBorderStyleNone
        Me.PblblOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.PblblOperador.MouseInGradient = True
        Me.PblblOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(41, Byte), CType(93, Byte), CType(167, Byte))
        Me.PblblOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(91, Byte), CType(123, Byte), CType(167, Byte))
        Me.PblblOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PblblOperador.Name = "PblblOperador"
        Me.PblblOperador.ShowDefaultBorder = False
        Me.PblblOperador.ShowMenuButtonTriangle = False
        Me.PblblOperador.Size = New System.Drawing.Size(56, 18)
        Me.PblblOperador.TabIndex = 222
        Me.PblblOperador.Text = "Operador:"
        Me.PblblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PblblOperador.TextMargins = "0;0;0;0"
        Me.PblblOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.asdXPColorSchemeDefault
        '
        'PwbAdicional
        '
        Me.PwbAdicional.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PwbAdicional.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.asdAppearanceStyleXP
        Me.PwbAdicional.BackColor = System.Drawing.SystemColors.Control
        Me.PwbAdicional.BorderColor = System.Drawing.Color.FromArgb(CType(105, Byte), CType(105, Byte), CType(105, Byte))
        Me.PwbAdicional.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.asdClickSoundDefault
        Me.PwbAdicional.CornerRoundingLevel = "2;2;2;2"
        Me.PwbAdicional.CornerStyle = "2;2;2;2"
        Me.PwbAdicional.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(11, Byte), CType(0, Byte), CType(0, Byte))
        Me.PwbAdicional.DisabledFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbAdicional.DisabledGradient = True
        Me.PwbAdicional.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(210, Byte), CType(105, Byte), CType(30, Byte))
        Me.PwbAdicional.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(240, Byte), CType(230, Byte), CType(140, Byte))
        Me.PwbAdicional.DownBorderColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwbAdicional.DownFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbAdicional.DownGradient = True
        Me.PwbAdicional.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(247, Byte), CType(218, Byte), CType(124, Byte))
        Me.PwbAdicional.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(232, Byte), CType(127, Byte), CType(8, Byte))
        Me.PwbAdicional.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.asdGradientStyleVariant2
        Me.PwbAdicional.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.asdFlatStyleStandard
        Me.PwbAdicional.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwbAdicional.ForeColor = System.Drawing.Color.Navy
        Me.PwbAdicional.Gradient = True
        Me.PwbAdicional.GradientColor1 = System.Drawing.Color.FromArgb(CType(210, Byte), CType(105, Byte), CType(30, Byte))
        Me.PwbAdicional.GradientColor2 = System.Drawing.Color.FromArgb(CType(240, Byte), CType(230, Byte), CType(140, Byte))
        Me.PwbAdicional.Image = CType(resources.GetObject("PwbAdicional.Image"), System.Drawing.Image)
        Me.PwbAdicional.ImageMargins = "0;0;0;0"
        Me.PwbAdicional.Location = New System.Drawing.Point(534, 270)
        Me.PwbAdicional.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(105, Byte), CType(105, Byte), CType(105, Byte))
        Me.PwbAdicional.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PwbAdicional.MouseInForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(0, Byte), CType(128, Byte))
        Me.PwbAdicional.MouseInGradient = True
    End Sub

#End Region


End Class
