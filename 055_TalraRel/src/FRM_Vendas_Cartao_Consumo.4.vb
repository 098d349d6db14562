Imports System.Data.SqlClient
Imports SegurancaMisterChef.SegurancaMisterChef
Imports MisterChefNet.Classes
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System
Imports System.Runtime.Serialization.Formatters
Imports System.Runtime.Serialization.Formatters.Binary
Imports IOLib
Imports AxIOLib
Imports System.Security.Cryptography
Imports System.Windows.forms
Imports System.Math
Imports Stimulsoft.Report
Imports Stimulsoft.Report.Components
Imports TorneVan
Imports System.Drawing.Image
Imports System.Drawing
Imports CalendarioMisterChefNet.clsCalendario
Imports System.Xml.XPath
Imports DevExpress.Shared.CommandLine
Imports System.Management
Imports System.Timers
Imports MisterNetECF.PrintCodeBarECF
Imports System.Web.Mail
Imports Controles

Partial Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FRM_Vendas_Cartao_Consumo))
        '
        'PbBarraNomeProprietario
        '
        PbBarraNomeProprietario.DisabledImage = CType(resources.GetObject("PbBarraNomeProprietario.DisabledImage"), System.Drawing.Image)
        PbBarraNomeProprietario.DisabledImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbBarraNomeProprietario.DisabledImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PbBarraNomeProprietario.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbBarraNomeProprietario.DownFont = New System.Drawing.Font("Arial", 8.25!)
        PbBarraNomeProprietario.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbBarraNomeProprietario.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbBarraNomeProprietario.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbBarraNomeProprietario.EnableDownProperties = False
        PbBarraNomeProprietario.EnableMouseInProperties = False
        PbBarraNomeProprietario.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbBarraNomeProprietario.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        PbBarraNomeProprietario.ForeColor = System.Drawing.Color.Navy
        PbBarraNomeProprietario.Gradient = True
        PbBarraNomeProprietario.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbBarraNomeProprietario.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbBarraNomeProprietario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbBarraNomeProprietario.ImageEffectWhenMouseDown = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Lighten
        PbBarraNomeProprietario.ImageEffectWhenMouseOver = Pelvatra.PowerTouch.PowerButtonEnum.asdImageEffect.Darken
        PbBarraNomeProprietario.ImageMargins = "5;5;5;5"
        PbBarraNomeProprietario.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PbBarraNomeProprietario.Location = New System.Drawing.Point(0, 32)
        PbBarraNomeProprietario.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbBarraNomeProprietario.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        PbBarraNomeProprietario.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PowerButtonMenuItem1})
        PbBarraNomeProprietario.MenuSidebar = True
        PbBarraNomeProprietario.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbBarraNomeProprietario.MouseInFont = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        PbBarraNomeProprietario.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbBarraNomeProprietario.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbBarraNomeProprietario.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbBarraNomeProprietario.Name = "PbBarraNomeProprietario"
        PbBarraNomeProprietario.ShowDefaultBorder = False
        PbBarraNomeProprietario.Size = New System.Drawing.Size(1024, 36)
        PbBarraNomeProprietario.TabIndex = 8
        PbBarraNomeProprietario.TabStop = False
        PbBarraNomeProprietario.Text = "NOME DO PROPRIETÁRIO"
        PbBarraNomeProprietario.TextMargins = "10;5;0;0"
        PbBarraNomeProprietario.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PowerButtonMenuItem1
        '
        PowerButtonMenuItem1.Index = 0
        PowerButtonMenuItem1.Shortcut = System.Windows.Forms.Shortcut.F4
        PowerButtonMenuItem1.SidebarImage = CType(resources.GetObject("PowerButtonMenuItem1.SidebarImage"), System.Drawing.Image)
        PowerButtonMenuItem1.Text = "Fechar Conta"
        '
        'ImageList3
        '
        ImageList3.ImageSize = New System.Drawing.Size(32, 32)
        ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        ImageList2.ImageSize = New System.Drawing.Size(17, 14)
        ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList1
        '
        ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Timer1
        '
        Timer1.Enabled = True
        Timer1.Interval = 60000
        Timer1.SynchronizingObject = Me
        '
        'pboxMesaAberta
        '
        pboxMesaAberta.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pboxMesaAberta.Image = CType(resources.GetObject("pboxMesaAberta.Image"), System.Drawing.Image)
        pboxMesaAberta.Location = New System.Drawing.Point(872, 33)
        pboxMesaAberta.Name = "pboxMesaAberta"
        pboxMesaAberta.Size = New System.Drawing.Size(48, 34)
        pboxMesaAberta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        pboxMesaAberta.TabIndex = 289
        pboxMesaAberta.TabStop = False
        pboxMesaAberta.Visible = False
        '
        'pboxMesaFechada
        '
        pboxMesaFechada.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pboxMesaFechada.Image = CType(resources.GetObject("pboxMesaFechada.Image"), System.Drawing.Image)
        pboxMesaFechada.Location = New System.Drawing.Point(920, 33)
        pboxMesaFechada.Name = "pboxMesaFechada"
        pboxMesaFechada.Size = New System.Drawing.Size(48, 34)
        pboxMesaFechada.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        pboxMesaFechada.TabIndex = 290
        pboxMesaFechada.TabStop = False
        pboxMesaFechada.Visible = False
        '
        'pboxSemMesa
        '
        pboxSemMesa.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pboxSemMesa.Location = New System.Drawing.Point(968, 33)
        pboxSemMesa.Name = "pboxSemMesa"
        pboxSemMesa.Size = New System.Drawing.Size(48, 34)
        pboxSemMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        pboxSemMesa.TabIndex = 291
        pboxSemMesa.TabStop = False
        pboxSemMesa.Visible = False
        '
        'PbMenuConfiguracoes
        '
        PbMenuConfiguracoes.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbMenuConfiguracoes.BackColor = System.Drawing.SystemColors.Control
        PbMenuConfiguracoes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbMenuConfiguracoes.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbMenuConfiguracoes.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbMenuConfiguracoes.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbMenuConfiguracoes.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        PbMenuConfiguracoes.DisabledGradient = True
        PbMenuConfiguracoes.DisabledGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbMenuConfiguracoes.DisabledGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbMenuConfiguracoes.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbMenuConfiguracoes.DownFont = New System.Drawing.Font("Arial", 8.25!)
        PbMenuConfiguracoes.DownGradient = True
        PbMenuConfiguracoes.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(218, Byte), Integer), CType(CType(124, Byte), Integer))
        PbMenuConfiguracoes.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(8, Byte), Integer))
        PbMenuConfiguracoes.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbMenuConfiguracoes.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbMenuConfiguracoes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbMenuConfiguracoes.ForeColor = System.Drawing.Color.Navy
        PbMenuConfiguracoes.Gradient = True
        PbMenuConfiguracoes.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbMenuConfiguracoes.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbMenuConfiguracoes.Image = CType(resources.GetObject("PbMenuConfiguracoes.Image"), System.Drawing.Image)
        PbMenuConfiguracoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbMenuConfiguracoes.ImageMargins = "4;1;0;0"
        PbMenuConfiguracoes.ImageTransparentColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        PbMenuConfiguracoes.Location = New System.Drawing.Point(520, 0)
        PbMenuConfiguracoes.Menu = True
        PbMenuConfiguracoes.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbMenuConfiguracoes.MenuFont = New System.Drawing.Font("Arial", 8.25!)
        PbMenuConfiguracoes.MenuForeColor = System.Drawing.Color.Navy
        PbMenuConfiguracoes.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracaoGeral, Me.PbMenuConfiguracaoBNF, Me.PbMenuConfiguracaoLicenca, Me.PbMenuConfiguracaoSobre})
        PbMenuConfiguracoes.MenuSelectionForeColor = System.Drawing.Color.Black
        PbMenuConfiguracoes.MenuSidebar = True
        PbMenuConfiguracoes.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbMenuConfiguracoes.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbMenuConfiguracoes.MouseInFont = New System.Drawing.Font("Arial", 8.25!)
        PbMenuConfiguracoes.MouseInForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbMenuConfiguracoes.MouseInGradient = True
        PbMenuConfiguracoes.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbMenuConfiguracoes.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        PbMenuConfiguracoes.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbMenuConfiguracoes.Name = "PbMenuConfiguracoes"
        PbMenuConfiguracoes.ShowDefaultBorder = False
        PbMenuConfiguracoes.Size = New System.Drawing.Size(136, 30)
        PbMenuConfiguracoes.TabIndex = 8
        PbMenuConfiguracoes.Text = "Co&nfigurações"
        PbMenuConfiguracoes.TextMargins = "16;0;0;0"
        PbMenuConfiguracoes.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbMenuConfiguracaoGeral
        '
        PbMenuConfiguracaoGeral.Index = 0
        PbMenuConfiguracaoGeral.Text = "Geral"
        '
        'PbMenuConfiguracaoBNF
        '
        PbMenuConfiguracaoBNF.Index = 1
        PbMenuConfiguracaoBNF.MenuItems.AddRange(New Pelvatra.PowerTouch.PowerButtonMenuItem() {Me.PbMenuConfiguracaoBNFNumero, Me.PbMenuConfiguracaoBNFDesbloqueio})
        PbMenuConfiguracaoBNF.Text = "BNF"
        '
        'PbMenuConfiguracaoBNFNumero
        '
        PbMenuConfiguracaoBNFNumero.Index = 0
        PbMenuConfiguracaoBNFNumero.Text = "Ajustar Numeração do Bloco"
        '
        'PbMenuConfiguracaoBNFDesbloqueio
        '
        PbMenuConfiguracaoBNFDesbloqueio.Index = 1
        PbMenuConfiguracaoBNFDesbloqueio.Text = "Desbloquear Numeração Atual"
        '
        'PbMenuConfiguracaoLicenca
        '
        PbMenuConfiguracaoLicenca.Index = 2
        PbMenuConfiguracaoLicenca.Text = "Licenças"
        '
        'PbMenuConfiguracaoSobre
        '
        PbMenuConfiguracaoSobre.Index = 3
        PbMenuConfiguracaoSobre.Text = "Sobre"
        '
        'lstProduto
        '
        lstProduto.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        lstProduto.BackColor = System.Drawing.Color.LightCyan
        lstProduto.BorderStyle = System.Windows.Forms.BorderStyle.None
        lstProduto.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnCodigo, Me.ColunaProduto, Me.ColunaQtde, Me.ColunaPreco, Me.ColunaValor, Me.ColunaAtendente, Me.ColunaItem, Me.ColunaHora, Me.ColunaPromotor, Me.ColunaObservacao, Me.ColunaUnidade})
        lstProduto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        lstProduto.FullRowSelect = True
        lstProduto.GridLines = True
        lstProduto.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        lstProduto.HideSelection = False
        lstProduto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        lstProduto.LargeImageList = ImageList2
        lstProduto.Location = New System.Drawing.Point(8, 303)
        lstProduto.MultiSelect = False
        lstProduto.Name = "lstProduto"
        lstProduto.Size = New System.Drawing.Size(1007, 242)
        lstProduto.SmallImageList = ImageList2
        lstProduto.TabIndex = 1
        lstProduto.View = System.Windows.Forms.View.Details
        '
        'ColumnCodigo
        '
        ColumnCodigo.Text = "Cód."
        ColumnCodigo.Width = 100
        '
        'ColunaProduto
        '
        ColunaProduto.Text = "Produto"
        ColunaProduto.Width = 338
        '
        'ColunaQtde
        '
        ColunaQtde.Text = "Qtde"
        ColunaQtde.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColunaQtde.Width = 84
        '
        'ColunaPreco
        '
        ColunaPreco.Text = "Preço"
        ColunaPreco.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColunaPreco.Width = 80
        '
        'ColunaValor
        '
        ColunaValor.Text = "Valor"
        ColunaValor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        ColunaValor.Width = 75
        '
        'ColunaAtendente
        '
        ColunaAtendente.Text = "Atendente"
        ColunaAtendente.Width = 92
        '
        'ColunaItem
        '
        ColunaItem.Text = "It."
        ColunaItem.Width = 40
        '
        'ColunaHora
        '
        ColunaHora.Text = "Hora"
        ColunaHora.Width = 65
        '
        'ColunaPromotor
        '
        ColunaPromotor.Text = "Promotor"
        '
        'ColunaObservacao
        '
        ColunaObservacao.Text = "Observação"
        ColunaObservacao.Width = 0
        '
        'ColunaUnidade
        '
        ColunaUnidade.Text = "Un"
        ColunaUnidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        ColunaUnidade.Width = 50
        '
        'PbRodapeVersaoAtual
        '
        PbRodapeVersaoAtual.Active = False
        PbRodapeVersaoAtual.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbRodapeVersaoAtual.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbRodapeVersaoAtual.BackColor = System.Drawing.SystemColors.Control
        PbRodapeVersaoAtual.Bevel = 0
        PbRodapeVersaoAtual.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapeVersaoAtual.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapeVersaoAtual.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapeVersaoAtual.CornerRoundingLevel = "0;0;0;0"
        PbRodapeVersaoAtual.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapeVersaoAtual.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeVersaoAtual.DisabledGradient = True
        PbRodapeVersaoAtual.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapeVersaoAtual.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeVersaoAtual.DownGradient = True
        PbRodapeVersaoAtual.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeVersaoAtual.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeVersaoAtual.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbRodapeVersaoAtual.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbRodapeVersaoAtual.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbRodapeVersaoAtual.ForeColor = System.Drawing.Color.LightCyan
        PbRodapeVersaoAtual.Gradient = True
        PbRodapeVersaoAtual.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbRodapeVersaoAtual.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeVersaoAtual.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbRodapeVersaoAtual.Location = New System.Drawing.Point(-1, 691)
        PbRodapeVersaoAtual.Menu = True
        PbRodapeVersaoAtual.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbRodapeVersaoAtual.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbRodapeVersaoAtual.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapeVersaoAtual.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapeVersaoAtual.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeVersaoAtual.MouseInGradient = True
        PbRodapeVersaoAtual.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeVersaoAtual.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeVersaoAtual.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapeVersaoAtual.Name = "PbRodapeVersaoAtual"
        PbRodapeVersaoAtual.ShowDefaultBorder = False
        PbRodapeVersaoAtual.ShowMenuButtonTriangle = False
        PbRodapeVersaoAtual.Size = New System.Drawing.Size(753, 18)
        PbRodapeVersaoAtual.TabIndex = 307
        PbRodapeVersaoAtual.TabStop = False
        PbRodapeVersaoAtual.Text = "F3 - Imprime  |  F4 - Conta  |  F5 - Recebe  |  F7 - Transfere  |  F8 - Canc. Op" & _
            ".  |  (-) Canc. Último"
        PbRodapeVersaoAtual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbRodapeVersaoAtual.TextMargins = "2;0;0;2"
        PbRodapeVersaoAtual.TextWrap = True
        PbRodapeVersaoAtual.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbRodapelblOperador
        '
        PbRodapelblOperador.Active = False
        PbRodapelblOperador.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbRodapelblOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbRodapelblOperador.BackColor = System.Drawing.SystemColors.Control
        PbRodapelblOperador.Bevel = 0
        PbRodapelblOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapelblOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapelblOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapelblOperador.CornerRoundingLevel = "0;0;0;0"
        PbRodapelblOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapelblOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapelblOperador.DisabledGradient = True
        PbRodapelblOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapelblOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapelblOperador.DownGradient = True
        PbRodapelblOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapelblOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapelblOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbRodapelblOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbRodapelblOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbRodapelblOperador.ForeColor = System.Drawing.Color.LightCyan
        PbRodapelblOperador.Gradient = True
        PbRodapelblOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbRodapelblOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapelblOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbRodapelblOperador.Location = New System.Drawing.Point(752, 691)
        PbRodapelblOperador.Menu = True
        PbRodapelblOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbRodapelblOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbRodapelblOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapelblOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapelblOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapelblOperador.MouseInGradient = True
        PbRodapelblOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapelblOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapelblOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapelblOperador.Name = "PbRodapelblOperador"
        PbRodapelblOperador.ShowDefaultBorder = False
        PbRodapelblOperador.ShowMenuButtonTriangle = False
        PbRodapelblOperador.Size = New System.Drawing.Size(48, 18)
        PbRodapelblOperador.TabIndex = 306
        PbRodapelblOperador.TabStop = False
        PbRodapelblOperador.Text = "Op.:"
        PbRodapelblOperador.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PbRodapelblOperador.TextMargins = "0;-2;5;0"
        PbRodapelblOperador.TextWrap = True
        PbRodapelblOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbRodapeHora
        '
        PbRodapeHora.Active = False
        PbRodapeHora.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbRodapeHora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbRodapeHora.BackColor = System.Drawing.SystemColors.Control
        PbRodapeHora.Bevel = 0
        PbRodapeHora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapeHora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapeHora.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapeHora.CornerRoundingLevel = "0;0;0;0"
        PbRodapeHora.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapeHora.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeHora.DisabledGradient = True
        PbRodapeHora.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapeHora.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeHora.DownGradient = True
        PbRodapeHora.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeHora.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeHora.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbRodapeHora.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbRodapeHora.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbRodapeHora.ForeColor = System.Drawing.Color.LightCyan
        PbRodapeHora.Gradient = True
        PbRodapeHora.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbRodapeHora.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeHora.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbRodapeHora.Location = New System.Drawing.Point(936, 691)
        PbRodapeHora.Menu = True
        PbRodapeHora.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbRodapeHora.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbRodapeHora.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapeHora.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapeHora.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapeHora.MouseInGradient = True
        PbRodapeHora.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeHora.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapeHora.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapeHora.Name = "PbRodapeHora"
        PbRodapeHora.ShowDefaultBorder = False
        PbRodapeHora.ShowMenuButtonTriangle = False
        PbRodapeHora.Size = New System.Drawing.Size(88, 18)
        PbRodapeHora.TabIndex = 305
        PbRodapeHora.TabStop = False
        PbRodapeHora.Text = "Hora"
        PbRodapeHora.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PbRodapeHora.TextMargins = "0;0;8;0"
        PbRodapeHora.TextWrap = True
        PbRodapeHora.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbRodapetxtOperador
        '
        PbRodapetxtOperador.Active = False
        PbRodapetxtOperador.Anchor = (CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbRodapetxtOperador.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbRodapetxtOperador.BackColor = System.Drawing.SystemColors.Control
        PbRodapetxtOperador.Bevel = 0
        PbRodapetxtOperador.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapetxtOperador.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapetxtOperador.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapetxtOperador.CornerRoundingLevel = "0;0;0;0"
        PbRodapetxtOperador.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbRodapetxtOperador.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapetxtOperador.DisabledGradient = True
        PbRodapetxtOperador.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapetxtOperador.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapetxtOperador.DownGradient = True
        PbRodapetxtOperador.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapetxtOperador.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapetxtOperador.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbRodapetxtOperador.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbRodapetxtOperador.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbRodapetxtOperador.ForeColor = System.Drawing.Color.LightCyan
        PbRodapetxtOperador.Gradient = True
        PbRodapetxtOperador.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        PbRodapetxtOperador.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapetxtOperador.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbRodapetxtOperador.Location = New System.Drawing.Point(800, 691)
        PbRodapetxtOperador.Menu = True
        PbRodapetxtOperador.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbRodapetxtOperador.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbRodapetxtOperador.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbRodapetxtOperador.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbRodapetxtOperador.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbRodapetxtOperador.MouseInGradient = True
        PbRodapetxtOperador.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapetxtOperador.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbRodapetxtOperador.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbRodapetxtOperador.Name = "PbRodapetxtOperador"
        PbRodapetxtOperador.ShowDefaultBorder = False
        PbRodapetxtOperador.ShowMenuButtonTriangle = False
        PbRodapetxtOperador.Size = New System.Drawing.Size(139, 18)
        PbRodapetxtOperador.TabIndex = 304
        PbRodapetxtOperador.TabStop = False
        PbRodapetxtOperador.Text = "USUARIO MASTER"
        PbRodapetxtOperador.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbRodapetxtOperador.TextMargins = "3;0;0;0"
        PbRodapetxtOperador.TextWrap = True
        PbRodapetxtOperador.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'ListaAgrupadas
        '
        ListaAgrupadas.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        ListaAgrupadas.BackColor = System.Drawing.Color.LightCyan
        ListaAgrupadas.BorderStyle = System.Windows.Forms.BorderStyle.None
        ListaAgrupadas.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ListaAgrupadas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        ListaAgrupadas.FullRowSelect = True
        ListaAgrupadas.GridLines = True
        ListaAgrupadas.HideSelection = False
        ListaAgrupadas.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ListaAgrupadas.Location = New System.Drawing.Point(8, 558)
        ListaAgrupadas.MultiSelect = False
        ListaAgrupadas.Name = "ListaAgrupadas"
        ListaAgrupadas.Size = New System.Drawing.Size(1007, 121)
        ListaAgrupadas.TabIndex = 2
        ListaAgrupadas.View = System.Windows.Forms.View.Details
        '
        'pboxStatusMesa
        '
        pboxStatusMesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        pboxStatusMesa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        pboxStatusMesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        pboxStatusMesa.ForeColor = System.Drawing.SystemColors.Desktop
        pboxStatusMesa.Location = New System.Drawing.Point(76, 20)
        pboxStatusMesa.Name = "pboxStatusMesa"
        pboxStatusMesa.Size = New System.Drawing.Size(38, 35)
        pboxStatusMesa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        pboxStatusMesa.TabIndex = 293
        pboxStatusMesa.TabStop = False
        '
        'txtStatusMesa
        '
        txtStatusMesa.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        txtStatusMesa.BackColor = System.Drawing.Color.Transparent
        txtStatusMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtStatusMesa.ForeColor = System.Drawing.Color.Navy
        txtStatusMesa.Location = New System.Drawing.Point(59, 68)
        txtStatusMesa.Name = "txtStatusMesa"
        txtStatusMesa.Size = New System.Drawing.Size(72, 16)
        txtStatusMesa.TabIndex = 292
        txtStatusMesa.Text = "Agrupada"
        txtStatusMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNumeroItens
        '
        txtNumeroItens.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        txtNumeroItens.BackColor = System.Drawing.Color.Transparent
        txtNumeroItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumeroItens.ForeColor = System.Drawing.Color.Navy
        txtNumeroItens.Location = New System.Drawing.Point(135, 128)
        txtNumeroItens.Name = "txtNumeroItens"
        txtNumeroItens.Size = New System.Drawing.Size(48, 27)
        txtNumeroItens.TabIndex = 291
        txtNumeroItens.Text = "5"
        txtNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNumeroItens
        '
        lblNumeroItens.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        lblNumeroItens.BackColor = System.Drawing.Color.Transparent
        lblNumeroItens.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblNumeroItens.ForeColor = System.Drawing.Color.Navy
        lblNumeroItens.Location = New System.Drawing.Point(8, 128)
        lblNumeroItens.Name = "lblNumeroItens"
        lblNumeroItens.Size = New System.Drawing.Size(128, 27)
        lblNumeroItens.TabIndex = 290
        lblNumeroItens.Text = "Numero do Item:"
        lblNumeroItens.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMesa
        '
        txtMesa.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        txtMesa.BackColor = System.Drawing.Color.Transparent
        txtMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMesa.ForeColor = System.Drawing.Color.Navy
        txtMesa.Location = New System.Drawing.Point(135, 96)
        txtMesa.Name = "txtMesa"
        txtMesa.Size = New System.Drawing.Size(48, 27)
        txtMesa.TabIndex = 289
        txtMesa.Text = "10"
        txtMesa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMesa
        '
        lblMesa.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        lblMesa.BackColor = System.Drawing.Color.Transparent
        lblMesa.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblMesa.ForeColor = System.Drawing.Color.Navy
        lblMesa.Location = New System.Drawing.Point(8, 96)
        lblMesa.Name = "lblMesa"
        lblMesa.Size = New System.Drawing.Size(128, 27)
        lblMesa.TabIndex = 288
        lblMesa.Text = "Mesa Escolhida:"
        lblMesa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTotalAberto
        '
        txtTotalAberto.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        txtTotalAberto.BackColor = System.Drawing.Color.Transparent
        txtTotalAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTotalAberto.ForeColor = System.Drawing.Color.Navy
        txtTotalAberto.Location = New System.Drawing.Point(135, 160)
        txtTotalAberto.Name = "txtTotalAberto"
        txtTotalAberto.Size = New System.Drawing.Size(48, 27)
        txtTotalAberto.TabIndex = 287
        txtTotalAberto.Text = "58"
        txtTotalAberto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalAberto
        '
        lblTotalAberto.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        lblTotalAberto.BackColor = System.Drawing.Color.Transparent
        lblTotalAberto.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTotalAberto.ForeColor = System.Drawing.Color.Navy
        lblTotalAberto.Location = New System.Drawing.Point(8, 160)
        lblTotalAberto.Name = "lblTotalAberto"
        lblTotalAberto.Size = New System.Drawing.Size(136, 27)
        lblTotalAberto.TabIndex = 286
        lblTotalAberto.Text = "Total de Cartões :"
        lblTotalAberto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PbHeaderAtendente
        '
        PbHeaderAtendente.Active = False
        PbHeaderAtendente.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbHeaderAtendente.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbHeaderAtendente.BackColor = System.Drawing.SystemColors.Control
        PbHeaderAtendente.Bevel = 0
        PbHeaderAtendente.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderAtendente.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderAtendente.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderAtendente.CornerRoundingLevel = "0;0;0;0"
        PbHeaderAtendente.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderAtendente.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderAtendente.DisabledGradient = True
        PbHeaderAtendente.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderAtendente.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderAtendente.DownGradient = True
        PbHeaderAtendente.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderAtendente.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderAtendente.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbHeaderAtendente.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbHeaderAtendente.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbHeaderAtendente.ForeColor = System.Drawing.Color.White
        PbHeaderAtendente.Gradient = True
        PbHeaderAtendente.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        PbHeaderAtendente.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderAtendente.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbHeaderAtendente.Location = New System.Drawing.Point(688, 302)
        PbHeaderAtendente.Menu = True
        PbHeaderAtendente.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbHeaderAtendente.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbHeaderAtendente.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderAtendente.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderAtendente.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderAtendente.MouseInGradient = True
        PbHeaderAtendente.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderAtendente.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderAtendente.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderAtendente.Name = "PbHeaderAtendente"
        PbHeaderAtendente.ShowDefaultBorder = False
        PbHeaderAtendente.ShowMenuButtonTriangle = False
        PbHeaderAtendente.Size = New System.Drawing.Size(88, 21)
        PbHeaderAtendente.TabIndex = 317
        PbHeaderAtendente.TabStop = False
        PbHeaderAtendente.Text = "Atendente"
        PbHeaderAtendente.TextMargins = "1;0;15;0"
        PbHeaderAtendente.TextWrap = True
        PbHeaderAtendente.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbHeaderValor
        '
        PbHeaderValor.Active = False
        PbHeaderValor.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbHeaderValor.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbHeaderValor.BackColor = System.Drawing.SystemColors.Control
        PbHeaderValor.Bevel = 0
        PbHeaderValor.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderValor.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderValor.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderValor.CornerRoundingLevel = "0;0;0;0"
        PbHeaderValor.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderValor.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderValor.DisabledGradient = True
        PbHeaderValor.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderValor.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderValor.DownGradient = True
        PbHeaderValor.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderValor.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderValor.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbHeaderValor.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbHeaderValor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbHeaderValor.ForeColor = System.Drawing.Color.White
        PbHeaderValor.Gradient = True
        PbHeaderValor.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        PbHeaderValor.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderValor.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbHeaderValor.Location = New System.Drawing.Point(608, 302)
        PbHeaderValor.Menu = True
        PbHeaderValor.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbHeaderValor.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbHeaderValor.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderValor.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderValor.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderValor.MouseInGradient = True
        PbHeaderValor.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderValor.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderValor.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderValor.Name = "PbHeaderValor"
        PbHeaderValor.ShowDefaultBorder = False
        PbHeaderValor.ShowMenuButtonTriangle = False
        PbHeaderValor.Size = New System.Drawing.Size(80, 21)
        PbHeaderValor.TabIndex = 316
        PbHeaderValor.TabStop = False
        PbHeaderValor.Text = "Valor"
        PbHeaderValor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        PbHeaderValor.TextMargins = "0;0;3;0"
        PbHeaderValor.TextWrap = True
        PbHeaderValor.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbHeaderProduto
        '
        PbHeaderProduto.Active = False
        PbHeaderProduto.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbHeaderProduto.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbHeaderProduto.BackColor = System.Drawing.SystemColors.Control
        PbHeaderProduto.Bevel = 0
        PbHeaderProduto.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderProduto.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderProduto.ClickSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderProduto.CornerRoundingLevel = "0;0;0;0"
        PbHeaderProduto.DisabledBorderColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderProduto.DisabledFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderProduto.DisabledGradient = True
        PbHeaderProduto.DownBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderProduto.DownFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderProduto.DownGradient = True
        PbHeaderProduto.DownGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderProduto.DownGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderProduto.DownGradientStyleVariant = Pelvatra.PowerTouch.PowerButtonEnum.asdGradientStyleVariant.VariantTwo
        PbHeaderProduto.FlatStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdFlatStyle.Flat
        PbHeaderProduto.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PbHeaderProduto.ForeColor = System.Drawing.Color.White
        PbHeaderProduto.Gradient = True
        PbHeaderProduto.GradientColor1 = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(237, Byte), Integer))
        PbHeaderProduto.GradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderProduto.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        PbHeaderProduto.Location = New System.Drawing.Point(105, 302)
        PbHeaderProduto.Menu = True
        PbHeaderProduto.MenuButtonStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdMenuButtonStyle.SideBySide
        PbHeaderProduto.MenuSelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(106, Byte), Integer), CType(CType(140, Byte), Integer), CType(CType(203, Byte), Integer))
        PbHeaderProduto.MouseInBorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        PbHeaderProduto.MouseInBorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
        PbHeaderProduto.MouseInFont = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        PbHeaderProduto.MouseInGradient = True
        PbHeaderProduto.MouseInGradientColor1 = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderProduto.MouseInGradientColor2 = System.Drawing.Color.FromArgb(CType(CType(91, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(167, Byte), Integer))
        PbHeaderProduto.MouseInSound = Pelvatra.PowerTouch.PowerButtonEnum.asdClickSound.Default
        PbHeaderProduto.Name = "PbHeaderProduto"
        PbHeaderProduto.ShowDefaultBorder = False
        PbHeaderProduto.ShowMenuButtonTriangle = False
        PbHeaderProduto.Size = New System.Drawing.Size(343, 21)
        PbHeaderProduto.TabIndex = 314
        PbHeaderProduto.TabStop = False
        PbHeaderProduto.Text = "Produto"
        PbHeaderProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        PbHeaderProduto.TextMargins = "6;0;0;0"
        PbHeaderProduto.TextWrap = True
        PbHeaderProduto.XPColorScheme = Pelvatra.PowerTouch.PowerButtonEnum.asdXPColorScheme.Default
        '
        'PbHeaderHora
        '
        PbHeaderHora.Active = False
        PbHeaderHora.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        PbHeaderHora.AppearanceStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdAppearanceStyle.XPLook
        PbHeaderHora.BackColor = System.Drawing.SystemColors.Control
        PbHeaderHora.Bevel = 0
        PbHeaderHora.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        PbHeaderHora.BorderStyle = Pelvatra.PowerTouch.PowerButtonEnum.asdBorderStyle.Default
    End Sub

End Class
