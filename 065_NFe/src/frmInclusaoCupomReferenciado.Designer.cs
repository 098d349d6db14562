namespace NFe
{
    partial class frmInclusaoCupomReferenciado
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmInclusaoCupomReferenciado));
            this.barMenu = new DevExpress.XtraBars.Bar();
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.bar2 = new DevExpress.XtraBars.Bar();
            this.bmrMenu = new DevExpress.XtraBars.BarManager();
            this.bar3 = new DevExpress.XtraBars.Bar();
            this.btnMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuGravar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuLimpar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFim = new DevExpress.XtraBars.BarButtonItem();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList();
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.bar7 = new DevExpress.XtraBars.Bar();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel();
            this.lblRodape = new DevExpress.XtraEditors.LabelControl();
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.txtNumeroECF = new DevExpress.XtraEditors.TextEdit();
            this.txtCaixaECF = new Controles.TextoNumerico();
            this.lblNumeroECF = new DevExpress.XtraEditors.LabelControl();
            this.lblCaixaECF = new DevExpress.XtraEditors.LabelControl();
            this.dteDataEmissao = new DevExpress.XtraEditors.DateEdit();
            this.lblDataEmissao = new DevExpress.XtraEditors.LabelControl();
            this.txtModelo = new Controles.TextoNumerico();
            this.lblModelo = new DevExpress.XtraEditors.LabelControl();
            this.txtNumeroCOO = new Controles.TextoNumerico();
            this.lblNumeroCOO = new DevExpress.XtraEditors.LabelControl();
            this.txtNumeroSerieECF = new Controles.TextoNumerico();
            this.lblNumeroSerieECF = new DevExpress.XtraEditors.LabelControl();
            this.grpEmissao = new System.Windows.Forms.GroupBox();
            this.txtEmitente = new Controles.TextoNumerico();
            this.cboEmissao = new Stimulsoft.Controls.StiComboBox();
            this.lblEmitente = new DevExpress.XtraEditors.LabelControl();
            this.lblEmissao = new DevExpress.XtraEditors.LabelControl();
            this.defaultLookAndFeel1 = new DevExpress.LookAndFeel.DefaultLookAndFeel();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumeroECF.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties.VistaTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties)).BeginInit();
            this.grpEmissao.SuspendLayout();
            this.SuspendLayout();
            // 
            // barMenu
            // 
            this.barMenu.BarAppearance.Normal.BackColor = System.Drawing.Color.Black;
            this.barMenu.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black;
            this.barMenu.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black;
            this.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.barMenu.BarAppearance.Normal.Options.UseBackColor = true;
            this.barMenu.BarAppearance.Normal.Options.UseBorderColor = true;
            this.barMenu.BarAppearance.Normal.Options.UseForeColor = true;
            this.barMenu.BarItemHorzIndent = 8;
            this.barMenu.BarItemVertIndent = 1;
            this.barMenu.BarName = "Tools";
            this.barMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.barMenu.DockCol = 0;
            this.barMenu.DockRow = 0;
            this.barMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.barMenu.OptionsBar.AllowQuickCustomization = false;
            this.barMenu.OptionsBar.DrawDragBorder = false;
            this.barMenu.OptionsBar.MultiLine = true;
            this.barMenu.OptionsBar.UseWholeRow = true;
            this.barMenu.Text = "Tools";
            // 
            // bar1
            // 
            this.bar1.BarAppearance.Normal.BackColor = System.Drawing.Color.Black;
            this.bar1.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black;
            this.bar1.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black;
            this.bar1.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar1.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.bar1.BarAppearance.Normal.Options.UseBackColor = true;
            this.bar1.BarAppearance.Normal.Options.UseBorderColor = true;
            this.bar1.BarAppearance.Normal.Options.UseForeColor = true;
            this.bar1.BarItemHorzIndent = 8;
            this.bar1.BarItemVertIndent = 1;
            this.bar1.BarName = "Tools";
            this.bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.bar1.DockCol = 0;
            this.bar1.DockRow = 0;
            this.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar1.OptionsBar.AllowQuickCustomization = false;
            this.bar1.OptionsBar.DrawDragBorder = false;
            this.bar1.OptionsBar.MultiLine = true;
            this.bar1.OptionsBar.UseWholeRow = true;
            this.bar1.Text = "Tools";
            // 
            // bar2
            // 
            this.bar2.BarAppearance.Normal.BackColor = System.Drawing.Color.Black;
            this.bar2.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black;
            this.bar2.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black;
            this.bar2.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar2.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.bar2.BarAppearance.Normal.Options.UseBackColor = true;
            this.bar2.BarAppearance.Normal.Options.UseBorderColor = true;
            this.bar2.BarAppearance.Normal.Options.UseForeColor = true;
            this.bar2.BarItemHorzIndent = 8;
            this.bar2.BarItemVertIndent = 1;
            this.bar2.BarName = "Tools";
            this.bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.bar2.DockCol = 0;
            this.bar2.DockRow = 0;
            this.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar2.OptionsBar.AllowQuickCustomization = false;
            this.bar2.OptionsBar.DrawDragBorder = false;
            this.bar2.OptionsBar.MultiLine = true;
            this.bar2.OptionsBar.UseWholeRow = true;
            this.bar2.Text = "Tools";
            // 
            // bmrMenu
            // 
            this.bmrMenu.AllowShowToolbarsPopup = false;
            this.bmrMenu.Bars.AddRange(new DevExpress.XtraBars.Bar[] {
            this.bar3});
            this.bmrMenu.DockControls.Add(this.BarDockControl1);
            this.bmrMenu.DockControls.Add(this.BarDockControl2);
            this.bmrMenu.DockControls.Add(this.BarDockControl3);
            this.bmrMenu.DockControls.Add(this.BarDockControl4);
            this.bmrMenu.DockWindowTabFont = new System.Drawing.Font("Arial", 8.5F);
            this.bmrMenu.Form = this;
            this.bmrMenu.Images = this.imlMenu;
            this.bmrMenu.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.btnMenuOperacoes,
            this.btnMenuFim,
            this.btnMenuGravar,
            this.btnMenuLimpar});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 34;
            this.bmrMenu.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemImageEdit1,
            this.RepositoryItemTextEdit1});
            this.bmrMenu.ShowCloseButton = true;
            // 
            // bar3
            // 
            this.bar3.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar3.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.bar3.BarAppearance.Normal.Options.UseForeColor = true;
            this.bar3.BarItemHorzIndent = 8;
            this.bar3.BarItemVertIndent = 1;
            this.bar3.BarName = "Tools";
            this.bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.bar3.DockCol = 0;
            this.bar3.DockRow = 0;
            this.bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar3.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, this.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuFim)});
            this.bar3.OptionsBar.AllowQuickCustomization = false;
            this.bar3.OptionsBar.DrawDragBorder = false;
            this.bar3.OptionsBar.MultiLine = true;
            this.bar3.OptionsBar.UseWholeRow = true;
            this.bar3.Text = "Tools";
            // 
            // btnMenuOperacoes
            // 
            this.btnMenuOperacoes.Caption = "&Operações";
            this.btnMenuOperacoes.Id = 0;
            this.btnMenuOperacoes.ImageIndex = 1;
            this.btnMenuOperacoes.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuGravar),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuLimpar)});
            this.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy;
            this.btnMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = true;
            this.btnMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(153)))), ((int)(((byte)(187)))), ((int)(((byte)(234)))));
            this.btnMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy;
            this.btnMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = true;
            this.btnMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = true;
            this.btnMenuOperacoes.Name = "btnMenuOperacoes";
            this.btnMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            // 
            // btnMenuGravar
            // 
            this.btnMenuGravar.Caption = "Gravar Dados na Ficha";
            this.btnMenuGravar.Id = 28;
            this.btnMenuGravar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5);
            this.btnMenuGravar.Name = "btnMenuGravar";
            this.btnMenuGravar.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuGravar_ItemClick);
            // 
            // btnMenuLimpar
            // 
            this.btnMenuLimpar.Caption = "Limpar Dados da Ficha";
            this.btnMenuLimpar.Id = 29;
            this.btnMenuLimpar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6);
            this.btnMenuLimpar.Name = "btnMenuLimpar";
            this.btnMenuLimpar.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuLimpar_ItemClick);
            // 
            // btnMenuFim
            // 
            this.btnMenuFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            this.btnMenuFim.Caption = "&Fim";
            this.btnMenuFim.Id = 18;
            this.btnMenuFim.ImageIndex = 0;
            this.btnMenuFim.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape);
            this.btnMenuFim.Name = "btnMenuFim";
            this.btnMenuFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            this.btnMenuFim.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuFim_ItemClick);
            // 
            // BarDockControl1
            // 
            this.BarDockControl1.CausesValidation = false;
            this.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.BarDockControl1.Location = new System.Drawing.Point(0, 0);
            this.BarDockControl1.Size = new System.Drawing.Size(557, 37);
            // 
            // BarDockControl2
            // 
            this.BarDockControl2.CausesValidation = false;
            this.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarDockControl2.Location = new System.Drawing.Point(0, 344);
            this.BarDockControl2.Size = new System.Drawing.Size(557, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 37);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 307);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(557, 37);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 307);
            // 
            // imlMenu
            // 
            this.imlMenu.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imlMenu.ImageStream")));
            this.imlMenu.TransparentColor = System.Drawing.Color.Transparent;
            this.imlMenu.Images.SetKeyName(0, "79.bmp");
            this.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png");
            this.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif");
            this.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif");
            // 
            // RepositoryItemImageEdit1
            // 
            this.RepositoryItemImageEdit1.AutoHeight = false;
            this.RepositoryItemImageEdit1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1";
            // 
            // RepositoryItemTextEdit1
            // 
            this.RepositoryItemTextEdit1.AutoHeight = false;
            this.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1";
            // 
            // bar7
            // 
            this.bar7.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar7.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.bar7.BarAppearance.Normal.Options.UseForeColor = true;
            this.bar7.BarItemHorzIndent = 8;
            this.bar7.BarItemVertIndent = 1;
            this.bar7.BarName = "Tools";
            this.bar7.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.bar7.DockCol = 0;
            this.bar7.DockRow = 0;
            this.bar7.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar7.OptionsBar.AllowQuickCustomization = false;
            this.bar7.OptionsBar.DrawDragBorder = false;
            this.bar7.OptionsBar.MultiLine = true;
            this.bar7.OptionsBar.UseWholeRow = true;
            this.bar7.Text = "Tools";
            // 
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault";
            // 
            // lblRodape
            // 
            this.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy;
            this.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblRodape.Location = new System.Drawing.Point(0, 322);
            this.lblRodape.Name = "lblRodape";
            this.lblRodape.Size = new System.Drawing.Size(557, 22);
            this.lblRodape.TabIndex = 463;
            this.lblRodape.Text = "  F5 -  Gravar   |   F6 - Limpar";
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.txtNumeroECF);
            this.panelControl1.Controls.Add(this.txtCaixaECF);
            this.panelControl1.Controls.Add(this.lblNumeroECF);
            this.panelControl1.Controls.Add(this.lblCaixaECF);
            this.panelControl1.Controls.Add(this.dteDataEmissao);
            this.panelControl1.Controls.Add(this.lblDataEmissao);
            this.panelControl1.Controls.Add(this.txtModelo);
            this.panelControl1.Controls.Add(this.lblModelo);
            this.panelControl1.Controls.Add(this.txtNumeroCOO);
            this.panelControl1.Controls.Add(this.lblNumeroCOO);
            this.panelControl1.Controls.Add(this.txtNumeroSerieECF);
            this.panelControl1.Controls.Add(this.lblNumeroSerieECF);
            this.panelControl1.Controls.Add(this.grpEmissao);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 37);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(557, 285);
            this.panelControl1.TabIndex = 0;
            // 
            // txtNumeroECF
            // 
            this.txtNumeroECF.Location = new System.Drawing.Point(366, 97);
            this.txtNumeroECF.MenuManager = this.bmrMenu;
            this.txtNumeroECF.Name = "txtNumeroECF";
            this.txtNumeroECF.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtNumeroECF.Properties.Appearance.Options.UseBorderColor = true;
            this.txtNumeroECF.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtNumeroECF.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtNumeroECF.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtNumeroECF.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtNumeroECF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtNumeroECF.Properties.Mask.EditMask = "f0";
            this.txtNumeroECF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.txtNumeroECF.Properties.MaxLength = 3;
            this.txtNumeroECF.Size = new System.Drawing.Size(175, 20);
            this.txtNumeroECF.TabIndex = 5;
            // 
            // txtCaixaECF
            // 
            this.txtCaixaECF.AutoCompletar = Controles.TextoNumerico.SimNao.Não;
            this.txtCaixaECF.BackColor = System.Drawing.Color.White;
            this.txtCaixaECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor;
            this.txtCaixaECF.EnterTab = Controles.TextoNumerico.SimNao.Não;
            this.txtCaixaECF.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto;
            this.txtCaixaECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Inteiro;
            this.txtCaixaECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao;
            this.txtCaixaECF.Location = new System.Drawing.Point(101, 126);
            this.txtCaixaECF.MaxLength = 3;
            this.txtCaixaECF.MostrarMensagem = true;
            this.txtCaixaECF.Name = "txtCaixaECF";
            this.txtCaixaECF.Size = new System.Drawing.Size(175, 21);
            this.txtCaixaECF.TabIndex = 6;
            // 
            // lblNumeroECF
            // 
            this.lblNumeroECF.Location = new System.Drawing.Point(307, 100);
            this.lblNumeroECF.Name = "lblNumeroECF";
            this.lblNumeroECF.Size = new System.Drawing.Size(38, 13);
            this.lblNumeroECF.TabIndex = 10;
            this.lblNumeroECF.Text = "Nº ECF:";
            // 
            // lblCaixaECF
            // 
            this.lblCaixaECF.Location = new System.Drawing.Point(14, 128);
            this.lblCaixaECF.Name = "lblCaixaECF";
            this.lblCaixaECF.Size = new System.Drawing.Size(53, 13);
            this.lblCaixaECF.TabIndex = 12;
            this.lblCaixaECF.Text = "Caixa ECF:";
            // 
            // dteDataEmissao
            // 
            this.dteDataEmissao.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.dteDataEmissao.EditValue = null;
            this.dteDataEmissao.EnterMoveNextControl = true;
            this.dteDataEmissao.Location = new System.Drawing.Point(101, 97);
            this.dteDataEmissao.Name = "dteDataEmissao";
            this.dteDataEmissao.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dteDataEmissao.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteDataEmissao.Size = new System.Drawing.Size(175, 20);
            this.dteDataEmissao.TabIndex = 4;
            // 
            // lblDataEmissao
            // 
            this.lblDataEmissao.Location = new System.Drawing.Point(14, 100);
            this.lblDataEmissao.Name = "lblDataEmissao";
            this.lblDataEmissao.Size = new System.Drawing.Size(68, 13);
            this.lblDataEmissao.TabIndex = 8;
            this.lblDataEmissao.Text = "Data Emissão:";
            // 
            // txtModelo
            // 
            this.txtModelo.AutoCompletar = Controles.TextoNumerico.SimNao.Não;
            this.txtModelo.BackColor = System.Drawing.Color.White;
            this.txtModelo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor;
            this.txtModelo.Enabled = false;
            this.txtModelo.EnterTab = Controles.TextoNumerico.SimNao.Não;
            this.txtModelo.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto;
            this.txtModelo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal;
            this.txtModelo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao;
            this.txtModelo.Location = new System.Drawing.Point(366, 68);
            this.txtModelo.MaxLength = 2;
            this.txtModelo.MostrarMensagem = true;
            this.txtModelo.Name = "txtModelo";
            this.txtModelo.Size = new System.Drawing.Size(175, 21);
            this.txtModelo.TabIndex = 3;
            // 
            // lblModelo
            // 
            this.lblModelo.Location = new System.Drawing.Point(307, 70);
            this.lblModelo.Name = "lblModelo";
            this.lblModelo.Size = new System.Drawing.Size(38, 13);
            this.lblModelo.TabIndex = 6;
            this.lblModelo.Text = "Modelo:";
            // 
            // txtNumeroCOO
            // 
            this.txtNumeroCOO.AutoCompletar = Controles.TextoNumerico.SimNao.Não;
            this.txtNumeroCOO.BackColor = System.Drawing.Color.White;
            this.txtNumeroCOO.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor;
            this.txtNumeroCOO.EnterTab = Controles.TextoNumerico.SimNao.Não;
            this.txtNumeroCOO.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto;
            this.txtNumeroCOO.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Inteiro;
            this.txtNumeroCOO.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao;
            this.txtNumeroCOO.Location = new System.Drawing.Point(101, 68);
            this.txtNumeroCOO.MaxLength = 6;
            this.txtNumeroCOO.MostrarMensagem = true;
            this.txtNumeroCOO.Name = "txtNumeroCOO";
            this.txtNumeroCOO.Size = new System.Drawing.Size(175, 21);
            this.txtNumeroCOO.TabIndex = 2;
            // 
            // lblNumeroCOO
            // 
            this.lblNumeroCOO.Location = new System.Drawing.Point(14, 70);
            this.lblNumeroCOO.Name = "lblNumeroCOO";
            this.lblNumeroCOO.Size = new System.Drawing.Size(75, 13);
            this.lblNumeroCOO.TabIndex = 4;
            this.lblNumeroCOO.Text = "Número (COO):";
            // 
            // txtNumeroSerieECF
            // 
            this.txtNumeroSerieECF.AutoCompletar = Controles.TextoNumerico.SimNao.Não;
            this.txtNumeroSerieECF.BackColor = System.Drawing.Color.White;
            this.txtNumeroSerieECF.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor;
            this.txtNumeroSerieECF.EnterTab = Controles.TextoNumerico.SimNao.Não;
            this.txtNumeroSerieECF.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto;
            this.txtNumeroSerieECF.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal;
            this.txtNumeroSerieECF.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao;
            this.txtNumeroSerieECF.Location = new System.Drawing.Point(101, 20);
            this.txtNumeroSerieECF.MaxLength = 20;
            this.txtNumeroSerieECF.MostrarMensagem = true;
            this.txtNumeroSerieECF.Name = "txtNumeroSerieECF";
            this.txtNumeroSerieECF.Size = new System.Drawing.Size(440, 21);
            this.txtNumeroSerieECF.TabIndex = 1;
            // 
            // lblNumeroSerieECF
            // 
            this.lblNumeroSerieECF.Location = new System.Drawing.Point(14, 22);
            this.lblNumeroSerieECF.Name = "lblNumeroSerieECF";
            this.lblNumeroSerieECF.Size = new System.Drawing.Size(65, 13);
            this.lblNumeroSerieECF.TabIndex = 2;
            this.lblNumeroSerieECF.Text = "Nº Série ECF:";
            // 
            // grpEmissao
            // 
            this.grpEmissao.Anchor = System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left | System.Windows.Forms.AnchorStyles.Right;
            this.grpEmissao.Controls.Add(this.txtEmitente);
            this.grpEmissao.Controls.Add(this.cboEmissao);
            this.grpEmissao.Controls.Add(this.lblEmitente);
            this.grpEmissao.Controls.Add(this.lblEmissao);
            this.grpEmissao.Location = new System.Drawing.Point(5, 169);
            this.grpEmissao.Name = "grpEmissao";
            this.grpEmissao.Size = new System.Drawing.Size(547, 96);
            this.grpEmissao.TabIndex = 100;
            this.grpEmissao.TabStop = false;
            this.grpEmissao.Text = "Emissão";
            // 
            // txtEmitente
            // 
            this.txtEmitente.AutoCompletar = Controles.TextoNumerico.SimNao.Não;
            this.txtEmitente.BackColor = System.Drawing.Color.White;
            this.txtEmitente.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Cor;
            this.txtEmitente.EnterTab = Controles.TextoNumerico.SimNao.Não;
            this.txtEmitente.Foco = Controles.TextoNumerico.TipoGotFocus.PrimeiroDoTexto;
            this.txtEmitente.ForeColor = System.Drawing.Color.Navy;
            this.txtEmitente.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal;
            this.txtEmitente.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Padrao;
            this.txtEmitente.Location = new System.Drawing.Point(96, 57);
            this.txtEmitente.MaxLength = 100;
            this.txtEmitente.MostrarMensagem = true;
            this.txtEmitente.Name = "txtEmitente";
            this.txtEmitente.ReadOnly = true;
            this.txtEmitente.Size = new System.Drawing.Size(445, 21);
            this.txtEmitente.TabIndex = 8;
            this.txtEmitente.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtEmitente_KeyDown);
            // 
            // cboEmissao
            // 
            this.cboEmissao.DisplayMember = "Value";
            this.cboEmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboEmissao.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.cboEmissao.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(32)))), ((int)(((byte)(31)))), ((int)(((byte)(53)))));
            this.cboEmissao.Location = new System.Drawing.Point(96, 26);
            this.cboEmissao.Name = "cboEmissao";
            this.cboEmissao.Size = new System.Drawing.Size(175, 22);
            this.cboEmissao.TabIndex = 7;
            this.cboEmissao.ValueMember = "Key";
            this.cboEmissao.SelectedIndexChanged += new System.EventHandler(this.cboEmissao_SelectedIndexChanged);
            // 
            // lblEmitente
            // 
            this.lblEmitente.Location = new System.Drawing.Point(9, 59);
            this.lblEmitente.Name = "lblEmitente";
            this.lblEmitente.Size = new System.Drawing.Size(46, 13);
            this.lblEmitente.TabIndex = 16;
            this.lblEmitente.Text = "Emitente:";
            // 
            // lblEmissao
            // 
            this.lblEmissao.Location = new System.Drawing.Point(9, 29);
            this.lblEmissao.Name = "lblEmissao";
            this.lblEmissao.Size = new System.Drawing.Size(42, 13);
            this.lblEmissao.TabIndex = 14;
            this.lblEmissao.Text = "Emissão:";
            // 
            // frmInclusaoCupomReferenciado
            // 
            this.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.ClientSize = new System.Drawing.Size(557, 344);
            this.ControlBox = false;
            this.Controls.Add(this.panelControl1);
            this.Controls.Add(this.lblRodape);
            this.Controls.Add(this.BarDockControl3);
            this.Controls.Add(this.BarDockControl4);
            this.Controls.Add(this.BarDockControl2);
            this.Controls.Add(this.BarDockControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmInclusaoCupomReferenciado";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Cupom Referenciado ::";
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            this.panelControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumeroECF.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties.VistaTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties)).EndInit();
            this.grpEmissao.ResumeLayout(false);
            this.grpEmissao.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        internal DevExpress.XtraBars.Bar barMenu;
        internal DevExpress.XtraBars.Bar bar1;
        internal DevExpress.XtraBars.Bar bar2;
        internal DevExpress.XtraBars.BarManager bmrMenu;
        internal DevExpress.XtraBars.Bar bar3;
        internal DevExpress.XtraBars.BarSubItem btnMenuOperacoes;
        internal DevExpress.XtraBars.BarButtonItem btnMenuFim;
        internal DevExpress.XtraBars.BarDockControl BarDockControl1;
        internal DevExpress.XtraBars.BarDockControl BarDockControl2;
        internal DevExpress.XtraBars.BarDockControl BarDockControl3;
        internal DevExpress.XtraBars.BarDockControl BarDockControl4;
        internal System.Windows.Forms.ImageList imlMenu;
        internal DevExpress.XtraEditors.Repository.RepositoryItemImageEdit RepositoryItemImageEdit1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1;
        internal DevExpress.XtraBars.Bar bar7;
        private DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal DevExpress.XtraEditors.LabelControl lblRodape;
        internal DevExpress.XtraBars.BarButtonItem btnMenuGravar;
        internal DevExpress.XtraBars.BarButtonItem btnMenuLimpar;
        private DevExpress.XtraEditors.PanelControl panelControl1;
        public Controles.TextoNumerico txtCaixaECF;
        private DevExpress.XtraEditors.LabelControl lblNumeroECF;
        private DevExpress.XtraEditors.LabelControl lblCaixaECF;
        public DevExpress.XtraEditors.DateEdit dteDataEmissao;
        private DevExpress.XtraEditors.LabelControl lblDataEmissao;
        public Controles.TextoNumerico txtModelo;
        private DevExpress.XtraEditors.LabelControl lblModelo;
        public Controles.TextoNumerico txtNumeroCOO;
        private DevExpress.XtraEditors.LabelControl lblNumeroCOO;
        public Controles.TextoNumerico txtNumeroSerieECF;
        private DevExpress.XtraEditors.LabelControl lblNumeroSerieECF;
        private System.Windows.Forms.GroupBox grpEmissao;
        private DevExpress.XtraEditors.LabelControl lblEmitente;
        private DevExpress.XtraEditors.LabelControl lblEmissao;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel defaultLookAndFeel1;
        internal Stimulsoft.Controls.StiComboBox cboEmissao;
        internal Controles.TextoNumerico txtEmitente;
        private DevExpress.XtraEditors.TextEdit txtNumeroECF;
    }
}
