Partial Public Class FRM_Vendas_Entrega_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

#Region " ROTINAS ANTIGAS VENDAS"
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemImageEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
    Friend WithEvents btnBalcao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBarraRodape As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
#End Region

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Bbox1 As GroupBox
    Friend WithEvents lblTrocoPara As Label
    Friend WithEvents cbTempoEntrega As Stimulsoft.Controls.StiComboBox
    Friend WithEvents cbFormaPgto As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblFormaPgto As Label
    Friend WithEvents txtTrocoPara As Controles.TextoNumerico
    Friend WithEvents lblTempoEntrega As Label
    Friend WithEvents chkBalcao As DevExpress.XtraEditors.CheckEdit
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Vendas_Entrega_Pagamento))
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnBalcao = New DevExpress.XtraEditors.SimpleButton()
        Me.Bbox1 = New System.Windows.Forms.GroupBox()
        Me.chkBalcao = New DevExpress.XtraEditors.CheckEdit()
        Me.txtTrocoPara = New Controles.TextoNumerico()
        Me.lblTrocoPara = New System.Windows.Forms.Label()
        Me.cbTempoEntrega = New Stimulsoft.Controls.StiComboBox()
        Me.cbFormaPgto = New Stimulsoft.Controls.StiComboBox()
        Me.lblFormaPgto = New System.Windows.Forms.Label()
        Me.lblTempoEntrega = New System.Windows.Forms.Label()
        Me.dlfMenu = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.bmrMenu = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barMenu = New DevExpress.XtraBars.Bar()
        Me.btnFim = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.imlMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.RepositoryItemImageEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lblBarraRodape = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        Me.Bbox1.SuspendLayout()
        CType(Me.chkBalcao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl2.Controls.Add(Me.LabelControl1)
        Me.PanelControl2.Controls.Add(Me.btnBalcao)
        Me.PanelControl2.Controls.Add(Me.Bbox1)
        Me.PanelControl2.Location = New System.Drawing.Point(8, 40)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(312, 240)
        Me.PanelControl2.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Green
        Me.LabelControl1.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
        Me.LabelControl1.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.LabelControl1.Location = New System.Drawing.Point(44, 203)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(224, 29)
        Me.LabelControl1.TabIndex = 412
        Me.LabelControl1.Text = "Pressione * para desconto"
        '
        'btnBalcao
        '
        Me.btnBalcao.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(152, Byte), Integer))
        Me.btnBalcao.Appearance.BackColor2 = System.Drawing.Color.RoyalBlue
        Me.btnBalcao.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.btnBalcao.Appearance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnBalcao.Appearance.ForeColor = System.Drawing.Color.White
        Me.btnBalcao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnBalcao.Appearance.Options.UseBackColor = True
        Me.btnBalcao.Appearance.Options.UseBorderColor = True
        Me.btnBalcao.Appearance.Options.UseFont = True
        Me.btnBalcao.Appearance.Options.UseForeColor = True
        Me.btnBalcao.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003
        Me.btnBalcao.Location = New System.Drawing.Point(12, 167)
        Me.btnBalcao.Name = "btnBalcao"
        Me.btnBalcao.Size = New System.Drawing.Size(287, 29)
        Me.btnBalcao.TabIndex = 410
        Me.btnBalcao.Text = "Pressione + para retirada no balcão"
        '
        'Bbox1
        '
        Me.Bbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bbox1.Controls.Add(Me.chkBalcao)
        Me.Bbox1.Controls.Add(Me.txtTrocoPara)
        Me.Bbox1.Controls.Add(Me.lblTrocoPara)
        Me.Bbox1.Controls.Add(Me.cbTempoEntrega)
        Me.Bbox1.Controls.Add(Me.cbFormaPgto)
        Me.Bbox1.Controls.Add(Me.lblFormaPgto)
        Me.Bbox1.Controls.Add(Me.lblTempoEntrega)
        Me.Bbox1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Bbox1.Location = New System.Drawing.Point(12, 6)
        Me.Bbox1.Name = "Bbox1"
        Me.Bbox1.Size = New System.Drawing.Size(288, 154)
        Me.Bbox1.TabIndex = 0
        Me.Bbox1.TabStop = False
        '
        'chkBalcao
        '
        Me.chkBalcao.Location = New System.Drawing.Point(216, 16)
        Me.chkBalcao.Name = "chkBalcao"
        Me.chkBalcao.Properties.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.chkBalcao.Properties.Appearance.Options.UseForeColor = True
        Me.chkBalcao.Properties.Caption = "Balcao"
        Me.chkBalcao.Size = New System.Drawing.Size(56, 19)
        Me.chkBalcao.TabIndex = 317
        Me.chkBalcao.Visible = False
        '
        'txtTrocoPara
        '
        Me.txtTrocoPara.AutoCompletar = Controles.TextoNumerico.SimNao.Nao
        Me.txtTrocoPara.BackColor = System.Drawing.Color.White
        Me.txtTrocoPara.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor_Padrão_do_Sistema
        Me.txtTrocoPara.EnterTab = Controles.TextoNumerico.SimNao.Nao
        Me.txtTrocoPara.Foco = Controles.TextoNumerico.TipoGotFocus.Cor_Padrão_do_Sistema
        Me.txtTrocoPara.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrocoPara.ForeColor = System.Drawing.Color.Navy
        Me.txtTrocoPara.Formatacao = Controles.TextoNumerico.TipoFormatacao.Moeda
        Me.txtTrocoPara.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Fonte_Padrão_Windows
        Me.txtTrocoPara.Location = New System.Drawing.Point(16, 106)
        Me.txtTrocoPara.MaxLength = 8
        Me.txtTrocoPara.Name = "txtTrocoPara"
        Me.txtTrocoPara.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTrocoPara.Size = New System.Drawing.Size(96, 29)
        Me.txtTrocoPara.TabIndex = 1
        Me.txtTrocoPara.Tag = "OBRIGATORIO"
        Me.txtTrocoPara.Text = "10,00"
        Me.txtTrocoPara.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTrocoPara
        '
        Me.lblTrocoPara.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTrocoPara.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrocoPara.ForeColor = System.Drawing.Color.Navy
        Me.lblTrocoPara.Location = New System.Drawing.Point(16, 86)
        Me.lblTrocoPara.Name = "lblTrocoPara"
        Me.lblTrocoPara.Size = New System.Drawing.Size(88, 20)
        Me.lblTrocoPara.TabIndex = 255
        Me.lblTrocoPara.Text = "Troco Para :"
        Me.lblTrocoPara.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbTempoEntrega
        '
        Me.cbTempoEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTempoEntrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTempoEntrega.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTempoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.cbTempoEntrega.Items.AddRange(New Object() {"10 MIN", "20 MIN", "30 MIN", "40 MIN", "50 MIN", "1 HORA", "1:10 HORA", "1:20 HORA", "1:30 HORA", "1:40 HORA", "1:50 HORA", "2 HORAS", "2:10 HORAS", "2:20 HORAS", "2:30 HORAS", "2:40 HORAS", "2:50 HORAS", "3 HORAS", "3:10 HORAS", "3:20 HORAS", "3:30 HORAS", "3:40 HORAS", "3:50 HORAS", "4 HORAS", "4:10 HORAS", "4:20 HORAS", "4:30 HORAS", "4:40 HORAS", "4:50 HORAS", "5 HORAS"})
        Me.cbTempoEntrega.Location = New System.Drawing.Point(128, 107)
        Me.cbTempoEntrega.Name = "cbTempoEntrega"
        Me.cbTempoEntrega.Size = New System.Drawing.Size(144, 29)
        Me.cbTempoEntrega.TabIndex = 2
        '
        'cbFormaPgto
        '
        Me.cbFormaPgto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFormaPgto.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFormaPgto.ForeColor = System.Drawing.Color.Navy
        Me.cbFormaPgto.Location = New System.Drawing.Point(14, 44)
        Me.cbFormaPgto.Name = "cbFormaPgto"
        Me.cbFormaPgto.Size = New System.Drawing.Size(258, 29)
        Me.cbFormaPgto.TabIndex = 0
        '
        'lblFormaPgto
        '
        Me.lblFormaPgto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormaPgto.ForeColor = System.Drawing.Color.Navy
        Me.lblFormaPgto.Location = New System.Drawing.Point(14, 20)
        Me.lblFormaPgto.Name = "lblFormaPgto"
        Me.lblFormaPgto.Size = New System.Drawing.Size(138, 20)
        Me.lblFormaPgto.TabIndex = 256
        Me.lblFormaPgto.Text = "Forma de Pagamento :"
        Me.lblFormaPgto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTempoEntrega
        '
        Me.lblTempoEntrega.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTempoEntrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempoEntrega.ForeColor = System.Drawing.Color.Navy
        Me.lblTempoEntrega.Location = New System.Drawing.Point(128, 86)
        Me.lblTempoEntrega.Name = "lblTempoEntrega"
        Me.lblTempoEntrega.Size = New System.Drawing.Size(112, 20)
        Me.lblTempoEntrega.TabIndex = 316
        Me.lblTempoEntrega.Text = "Tempo Previsto :"
        Me.lblTempoEntrega.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dlfMenu
        '
        Me.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault"
        '
        'bmrMenu
        '
        Me.bmrMenu.AllowShowToolbarsPopup = False
        Me.bmrMenu.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barMenu})
        Me.bmrMenu.DockControls.Add(Me.BarDockControl1)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl2)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl3)
        Me.bmrMenu.DockControls.Add(Me.BarDockControl4)
        Me.bmrMenu.DockWindowTabFont = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bmrMenu.Form = Me
        Me.bmrMenu.Images = Me.imlMenu
        Me.bmrMenu.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnFim})
        Me.bmrMenu.LargeImages = Me.imlMenu
        Me.bmrMenu.MaxItemId = 23
        Me.bmrMenu.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEdit1, Me.RepositoryItemTextEdit1})
        Me.bmrMenu.ShowCloseButton = True
        '
        'barMenu
        '
        Me.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy
        Me.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.barMenu.BarAppearance.Normal.Options.UseForeColor = True
        Me.barMenu.BarItemHorzIndent = 8
        Me.barMenu.BarItemVertIndent = 1
        Me.barMenu.BarName = "Tools"
        Me.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMenu.DockCol = 0
        Me.barMenu.DockRow = 0
        Me.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnFim)})
        Me.barMenu.OptionsBar.AllowQuickCustomization = False
        Me.barMenu.OptionsBar.DrawDragBorder = False
        Me.barMenu.OptionsBar.MultiLine = True
        Me.barMenu.OptionsBar.UseWholeRow = True
        Me.barMenu.Text = "Tools"
        '
        'btnFim
        '
        Me.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnFim.Caption = "&Fim"
        Me.btnFim.Id = 18
        Me.btnFim.ImageIndex = 0
        Me.btnFim.Name = "btnFim"
        Me.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(330, 37)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 304)
        Me.BarDockControl2.Size = New System.Drawing.Size(330, 0)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 37)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 267)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(330, 37)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 267)
        '
        'imlMenu
        '
        Me.imlMenu.ImageStream = CType(resources.GetObject("imlMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMenu.Images.SetKeyName(0, "79.bmp")
        Me.imlMenu.Images.SetKeyName(1, "PbMenuImpressos.Image.gif")
        '
        'RepositoryItemImageEdit1
        '
        Me.RepositoryItemImageEdit1.AutoHeight = False
        Me.RepositoryItemImageEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'lblBarraRodape
        '
        Me.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblBarraRodape.Appearance.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy
        Me.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBarraRodape.Location = New System.Drawing.Point(0, 285)
        Me.lblBarraRodape.Name = "lblBarraRodape"
        Me.lblBarraRodape.Size = New System.Drawing.Size(330, 19)
        Me.lblBarraRodape.TabIndex = 485
        '
        'FRM_Vendas_Entrega_Pagamento
        '
        Me.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(166, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(330, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblBarraRodape)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FRM_Vendas_Entrega_Pagamento"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = ":: Finaliza Entrega ::"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.Bbox1.ResumeLayout(False)
        Me.Bbox1.PerformLayout()
        CType(Me.chkBalcao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bmrMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
