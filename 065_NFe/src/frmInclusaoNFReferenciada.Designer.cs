namespace NFe
{
    partial class frmInclusaoNFReferenciada
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmInclusaoNFReferenciada));
            this.barMenu = new DevExpress.XtraBars.Bar();
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.bar2 = new DevExpress.XtraBars.Bar();
            this.bmrMenu = new DevExpress.XtraBars.BarManager(this.components);
            this.bar3 = new DevExpress.XtraBars.Bar();
            this.btnMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnPesquisarEmitente = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuGravar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuLimpar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFim = new DevExpress.XtraBars.BarButtonItem();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList(this.components);
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.bar7 = new DevExpress.XtraBars.Bar();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.lblRodape = new DevExpress.XtraEditors.LabelControl();
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.grpNotaFiscal = new System.Windows.Forms.GroupBox();
            this.txtSerie = new DevExpress.XtraEditors.TextEdit();
            this.txtNumero = new DevExpress.XtraEditors.TextEdit();
            this.txtChaveAcesso = new DevExpress.XtraEditors.TextEdit();
            this.dteDataEmissao = new DevExpress.XtraEditors.DateEdit();
            this.lblDataEmissao = new DevExpress.XtraEditors.LabelControl();
            this.lblSerie = new DevExpress.XtraEditors.LabelControl();
            this.lblModelo = new DevExpress.XtraEditors.LabelControl();
            this.lblNumero = new DevExpress.XtraEditors.LabelControl();
            this.lblChaveAcesso = new DevExpress.XtraEditors.LabelControl();
            this.grpTipo = new System.Windows.Forms.GroupBox();
            this.radioListTipo = new DevExpress.XtraEditors.RadioGroup();
            this.grpEmissao = new System.Windows.Forms.GroupBox();
            this.txtEmitente = new DevExpress.XtraEditors.TextEdit();
            this.cboEmissao = new Stimulsoft.Controls.StiComboBox();
            this.cboOperacao = new Stimulsoft.Controls.StiComboBox();
            this.lblEmitente = new DevExpress.XtraEditors.LabelControl();
            this.lblEmissao = new DevExpress.XtraEditors.LabelControl();
            this.lblOperacao = new DevExpress.XtraEditors.LabelControl();
            this.defaultLookAndFeel1 = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.txtModelo = new DevExpress.XtraEditors.TextEdit();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            this.grpNotaFiscal.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtSerie.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumero.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtChaveAcesso.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties.VistaTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties)).BeginInit();
            this.grpTipo.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radioListTipo.Properties)).BeginInit();
            this.grpEmissao.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtEmitente.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtModelo.Properties)).BeginInit();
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
            this.bmrMenu.DockWindowTabFont = new System.Drawing.Font("Arial", 8.5F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.bmrMenu.Form = this;
            this.bmrMenu.Images = this.imlMenu;
            this.bmrMenu.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.btnMenuOperacoes,
            this.btnMenuFim,
            this.btnMenuGravar,
            this.btnMenuLimpar,
            this.btnPesquisarEmitente});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 31;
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
            new DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, this.btnMenuOperacoes, "", true, true, true, 0, null, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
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
            new DevExpress.XtraBars.LinkPersistInfo(this.btnPesquisarEmitente),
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
            // btnPesquisarEmitente
            // 
            this.btnPesquisarEmitente.Caption = "Pesquisar Emitente";
            this.btnPesquisarEmitente.Id = 30;
            this.btnPesquisarEmitente.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2);
            this.btnPesquisarEmitente.Name = "btnPesquisarEmitente";
            this.btnPesquisarEmitente.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnPesquisarEmitente_ItemClick);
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
            this.BarDockControl2.Location = new System.Drawing.Point(0, 396);
            this.BarDockControl2.Size = new System.Drawing.Size(557, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 37);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 359);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(557, 37);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 359);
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
            // lblRodape
            // 
            this.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy;
            this.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblRodape.Location = new System.Drawing.Point(0, 374);
            this.lblRodape.Name = "lblRodape";
            this.lblRodape.Size = new System.Drawing.Size(557, 22);
            this.lblRodape.TabIndex = 467;
            this.lblRodape.Text = "  F2 - Pesquisar Emitente |  F5 -  Gravar   |   F6 - Limpar";
            // 
            // panelControl1
            // 
            this.panelControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.panelControl1.Appearance.Options.UseBackColor = true;
            this.panelControl1.Controls.Add(this.grpNotaFiscal);
            this.panelControl1.Controls.Add(this.grpTipo);
            this.panelControl1.Controls.Add(this.grpEmissao);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 37);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(557, 337);
            this.panelControl1.TabIndex = 0;
            // 
            // grpNotaFiscal
            // 
            this.grpNotaFiscal.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.grpNotaFiscal.Controls.Add(this.txtSerie);
            this.grpNotaFiscal.Controls.Add(this.txtModelo);
            this.grpNotaFiscal.Controls.Add(this.txtNumero);
            this.grpNotaFiscal.Controls.Add(this.txtChaveAcesso);
            this.grpNotaFiscal.Controls.Add(this.dteDataEmissao);
            this.grpNotaFiscal.Controls.Add(this.lblDataEmissao);
            this.grpNotaFiscal.Controls.Add(this.lblSerie);
            this.grpNotaFiscal.Controls.Add(this.lblModelo);
            this.grpNotaFiscal.Controls.Add(this.lblNumero);
            this.grpNotaFiscal.Controls.Add(this.lblChaveAcesso);
            this.grpNotaFiscal.Location = new System.Drawing.Point(6, 176);
            this.grpNotaFiscal.Name = "grpNotaFiscal";
            this.grpNotaFiscal.Size = new System.Drawing.Size(547, 155);
            this.grpNotaFiscal.TabIndex = 3;
            this.grpNotaFiscal.TabStop = false;
            this.grpNotaFiscal.Text = "Nota Fiscal";
            // 
            // txtSerie
            // 
            this.txtSerie.Enabled = false;
            this.txtSerie.EnterMoveNextControl = true;
            this.txtSerie.Location = new System.Drawing.Point(63, 121);
            this.txtSerie.MenuManager = this.bmrMenu;
            this.txtSerie.Name = "txtSerie";
            this.txtSerie.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtSerie.Properties.Appearance.Options.UseBorderColor = true;
            this.txtSerie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtSerie.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtSerie.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtSerie.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtSerie.Properties.Mask.EditMask = "d";
            this.txtSerie.Properties.MaxLength = 3;
            this.txtSerie.Size = new System.Drawing.Size(180, 20);
            this.txtSerie.TabIndex = 8;
            // 
            // txtNumero
            // 
            this.txtNumero.Enabled = false;
            this.txtNumero.EnterMoveNextControl = true;
            this.txtNumero.Location = new System.Drawing.Point(63, 84);
            this.txtNumero.MenuManager = this.bmrMenu;
            this.txtNumero.Name = "txtNumero";
            this.txtNumero.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtNumero.Properties.Appearance.Options.UseBorderColor = true;
            this.txtNumero.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtNumero.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtNumero.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtNumero.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtNumero.Properties.Mask.EditMask = "d";
            this.txtNumero.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.txtNumero.Properties.MaxLength = 9;
            this.txtNumero.Size = new System.Drawing.Size(180, 20);
            this.txtNumero.TabIndex = 6;
            // 
            // txtChaveAcesso
            // 
            this.txtChaveAcesso.EnterMoveNextControl = true;
            this.txtChaveAcesso.Location = new System.Drawing.Point(7, 48);
            this.txtChaveAcesso.MenuManager = this.bmrMenu;
            this.txtChaveAcesso.Name = "txtChaveAcesso";
            this.txtChaveAcesso.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtChaveAcesso.Properties.Appearance.Options.UseBorderColor = true;
            this.txtChaveAcesso.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtChaveAcesso.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtChaveAcesso.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtChaveAcesso.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtChaveAcesso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtChaveAcesso.Properties.Mask.EditMask = "[0-9]+";
            this.txtChaveAcesso.Properties.Mask.IgnoreMaskBlank = false;
            this.txtChaveAcesso.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.txtChaveAcesso.Properties.Mask.SaveLiteral = false;
            this.txtChaveAcesso.Properties.Mask.ShowPlaceHolders = false;
            this.txtChaveAcesso.Properties.MaxLength = 44;
            this.txtChaveAcesso.Size = new System.Drawing.Size(532, 20);
            this.txtChaveAcesso.TabIndex = 5;
            this.txtChaveAcesso.EditValueChanged += new System.EventHandler(this.txtChaveAcesso_EditValueChanged);
            // 
            // dteDataEmissao
            // 
            this.dteDataEmissao.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.dteDataEmissao.EditValue = null;
            this.dteDataEmissao.Location = new System.Drawing.Point(357, 121);
            this.dteDataEmissao.Name = "dteDataEmissao";
            this.dteDataEmissao.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dteDataEmissao.Properties.VistaTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.dteDataEmissao.Size = new System.Drawing.Size(182, 20);
            this.dteDataEmissao.TabIndex = 9;
            // 
            // lblDataEmissao
            // 
            this.lblDataEmissao.Location = new System.Drawing.Point(283, 124);
            this.lblDataEmissao.Name = "lblDataEmissao";
            this.lblDataEmissao.Size = new System.Drawing.Size(68, 13);
            this.lblDataEmissao.TabIndex = 19;
            this.lblDataEmissao.Text = "Data Emissão:";
            // 
            // lblSerie
            // 
            this.lblSerie.Location = new System.Drawing.Point(6, 124);
            this.lblSerie.Name = "lblSerie";
            this.lblSerie.Size = new System.Drawing.Size(28, 13);
            this.lblSerie.TabIndex = 17;
            this.lblSerie.Text = "Série:";
            // 
            // lblModelo
            // 
            this.lblModelo.Location = new System.Drawing.Point(283, 85);
            this.lblModelo.Name = "lblModelo";
            this.lblModelo.Size = new System.Drawing.Size(38, 13);
            this.lblModelo.TabIndex = 15;
            this.lblModelo.Text = "Modelo:";
            // 
            // lblNumero
            // 
            this.lblNumero.Location = new System.Drawing.Point(6, 85);
            this.lblNumero.Name = "lblNumero";
            this.lblNumero.Size = new System.Drawing.Size(41, 13);
            this.lblNumero.TabIndex = 13;
            this.lblNumero.Text = "Número:";
            // 
            // lblChaveAcesso
            // 
            this.lblChaveAcesso.Location = new System.Drawing.Point(6, 29);
            this.lblChaveAcesso.Name = "lblChaveAcesso";
            this.lblChaveAcesso.Size = new System.Drawing.Size(83, 13);
            this.lblChaveAcesso.TabIndex = 11;
            this.lblChaveAcesso.Text = "Chave de Acesso";
            // 
            // grpTipo
            // 
            this.grpTipo.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.grpTipo.Controls.Add(this.radioListTipo);
            this.grpTipo.Location = new System.Drawing.Point(4, 5);
            this.grpTipo.Name = "grpTipo";
            this.grpTipo.Size = new System.Drawing.Size(547, 60);
            this.grpTipo.TabIndex = 1;
            this.grpTipo.TabStop = false;
            this.grpTipo.Text = "Tipo";
            // 
            // radioListTipo
            // 
            this.radioListTipo.Location = new System.Drawing.Point(6, 23);
            this.radioListTipo.Name = "radioListTipo";
            this.radioListTipo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.radioListTipo.Properties.Appearance.Options.UseBackColor = true;
            this.radioListTipo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
            this.radioListTipo.Properties.Columns = 3;
            this.radioListTipo.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem(((short)(0)), "NF-e / NFCe"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(((short)(1)), "Nota Fiscal"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem(((short)(2)), "NF Produtor")});
            this.radioListTipo.Size = new System.Drawing.Size(535, 26);
            this.radioListTipo.TabIndex = 1;
            this.radioListTipo.SelectedIndexChanged += new System.EventHandler(this.radioListTipo_SelectedIndexChanged);
            // 
            // grpEmissao
            // 
            this.grpEmissao.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.grpEmissao.Controls.Add(this.txtEmitente);
            this.grpEmissao.Controls.Add(this.cboEmissao);
            this.grpEmissao.Controls.Add(this.cboOperacao);
            this.grpEmissao.Controls.Add(this.lblEmitente);
            this.grpEmissao.Controls.Add(this.lblEmissao);
            this.grpEmissao.Controls.Add(this.lblOperacao);
            this.grpEmissao.Location = new System.Drawing.Point(6, 74);
            this.grpEmissao.Name = "grpEmissao";
            this.grpEmissao.Size = new System.Drawing.Size(547, 96);
            this.grpEmissao.TabIndex = 2;
            this.grpEmissao.TabStop = false;
            this.grpEmissao.Text = "Emissão";
            // 
            // txtEmitente
            // 
            this.txtEmitente.EnterMoveNextControl = true;
            this.txtEmitente.Location = new System.Drawing.Point(63, 56);
            this.txtEmitente.MenuManager = this.bmrMenu;
            this.txtEmitente.Name = "txtEmitente";
            this.txtEmitente.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtEmitente.Properties.Appearance.Options.UseBorderColor = true;
            this.txtEmitente.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtEmitente.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtEmitente.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtEmitente.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtEmitente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtEmitente.Properties.Mask.EditMask = "d";
            this.txtEmitente.Properties.MaxLength = 500;
            this.txtEmitente.Size = new System.Drawing.Size(473, 20);
            this.txtEmitente.TabIndex = 4;
            this.txtEmitente.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtEmitente_KeyDown);
            // 
            // cboEmissao
            // 
            this.cboEmissao.DisplayMember = "Value";
            this.cboEmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboEmissao.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.cboEmissao.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(32)))), ((int)(((byte)(31)))), ((int)(((byte)(53)))));
            this.cboEmissao.Location = new System.Drawing.Point(357, 22);
            this.cboEmissao.Name = "cboEmissao";
            this.cboEmissao.Size = new System.Drawing.Size(182, 22);
            this.cboEmissao.TabIndex = 3;
            this.cboEmissao.ValueMember = "Key";
            this.cboEmissao.SelectedIndexChanged += new System.EventHandler(this.cboEmissao_SelectedIndexChanged);
            // 
            // cboOperacao
            // 
            this.cboOperacao.DisplayMember = "Value";
            this.cboOperacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboOperacao.Font = new System.Drawing.Font("Tahoma", 8.25F);
            this.cboOperacao.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(32)))), ((int)(((byte)(31)))), ((int)(((byte)(53)))));
            this.cboOperacao.Location = new System.Drawing.Point(63, 22);
            this.cboOperacao.Name = "cboOperacao";
            this.cboOperacao.Size = new System.Drawing.Size(181, 22);
            this.cboOperacao.TabIndex = 2;
            this.cboOperacao.ValueMember = "Key";
            // 
            // lblEmitente
            // 
            this.lblEmitente.Location = new System.Drawing.Point(6, 62);
            this.lblEmitente.Name = "lblEmitente";
            this.lblEmitente.Size = new System.Drawing.Size(46, 13);
            this.lblEmitente.TabIndex = 9;
            this.lblEmitente.Text = "Emitente:";
            // 
            // lblEmissao
            // 
            this.lblEmissao.Location = new System.Drawing.Point(283, 25);
            this.lblEmissao.Name = "lblEmissao";
            this.lblEmissao.Size = new System.Drawing.Size(42, 13);
            this.lblEmissao.TabIndex = 7;
            this.lblEmissao.Text = "Emissão:";
            // 
            // lblOperacao
            // 
            this.lblOperacao.Location = new System.Drawing.Point(6, 25);
            this.lblOperacao.Name = "lblOperacao";
            this.lblOperacao.Size = new System.Drawing.Size(51, 13);
            this.lblOperacao.TabIndex = 5;
            this.lblOperacao.Text = "Operação:";
            // 
            // txtModelo
            // 
            this.txtModelo.Enabled = false;
            this.txtModelo.EnterMoveNextControl = true;
            this.txtModelo.Location = new System.Drawing.Point(357, 82);
            this.txtModelo.MenuManager = this.bmrMenu;
            this.txtModelo.Name = "txtModelo";
            this.txtModelo.Properties.Appearance.BorderColor = System.Drawing.Color.Silver;
            this.txtModelo.Properties.Appearance.Options.UseBorderColor = true;
            this.txtModelo.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.txtModelo.Properties.AppearanceFocused.BorderColor = System.Drawing.SystemColors.Highlight;
            this.txtModelo.Properties.AppearanceFocused.Options.UseBackColor = true;
            this.txtModelo.Properties.AppearanceFocused.Options.UseBorderColor = true;
            this.txtModelo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.txtModelo.Properties.Mask.EditMask = "d";
            this.txtModelo.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric;
            this.txtModelo.Properties.MaxLength = 9;
            this.txtModelo.Size = new System.Drawing.Size(182, 20);
            this.txtModelo.TabIndex = 6;
            // 
            // frmInclusaoNFReferenciada
            // 
            this.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.ClientSize = new System.Drawing.Size(557, 396);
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
            this.Name = "frmInclusaoNFReferenciada";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Nota Fiscal Referenciada ::";
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            this.grpNotaFiscal.ResumeLayout(false);
            this.grpNotaFiscal.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtSerie.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtNumero.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtChaveAcesso.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties.VistaTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dteDataEmissao.Properties)).EndInit();
            this.grpTipo.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.radioListTipo.Properties)).EndInit();
            this.grpEmissao.ResumeLayout(false);
            this.grpEmissao.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtEmitente.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.txtModelo.Properties)).EndInit();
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
        private System.Windows.Forms.GroupBox grpNotaFiscal;
        private DevExpress.XtraEditors.DateEdit dteDataEmissao;
        private DevExpress.XtraEditors.LabelControl lblDataEmissao;
        private DevExpress.XtraEditors.LabelControl lblSerie;
        private DevExpress.XtraEditors.LabelControl lblModelo;
        private DevExpress.XtraEditors.LabelControl lblNumero;
        private DevExpress.XtraEditors.LabelControl lblChaveAcesso;
        private System.Windows.Forms.GroupBox grpTipo;
        private DevExpress.XtraEditors.RadioGroup radioListTipo;
        private System.Windows.Forms.GroupBox grpEmissao;
        private DevExpress.XtraEditors.LabelControl lblEmitente;
        private DevExpress.XtraEditors.LabelControl lblEmissao;
        private DevExpress.XtraEditors.LabelControl lblOperacao;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel defaultLookAndFeel1;
        internal Stimulsoft.Controls.StiComboBox cboEmissao;
        internal Stimulsoft.Controls.StiComboBox cboOperacao;
        private DevExpress.XtraEditors.TextEdit txtChaveAcesso;
        private DevExpress.XtraEditors.TextEdit txtEmitente;
        private DevExpress.XtraEditors.TextEdit txtSerie;
        private DevExpress.XtraEditors.TextEdit txtNumero;
        private DevExpress.XtraBars.BarButtonItem btnPesquisarEmitente;
        private DevExpress.XtraEditors.TextEdit txtModelo;
    }
}
