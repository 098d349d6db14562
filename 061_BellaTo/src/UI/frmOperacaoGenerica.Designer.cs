namespace BellaTo.UI
{
    partial class frmOperacaoGenerica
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmOperacaoGenerica));
            this.bmrMenu = new DevExpress.XtraBars.BarManager();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList();
            this.cboMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuConfirma = new DevExpress.XtraBars.BarButtonItem();
            this.btnEncerrar = new DevExpress.XtraBars.BarButtonItem();
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel();
            this.lblBarraRodape = new DevExpress.XtraEditors.LabelControl();
            this.groupDadosAdicionais = new Stimulsoft.Controls.StiGroupBox();
            this.lblDadosAdicionais = new System.Windows.Forms.Label();
            this.btn0 = new DevExpress.XtraEditors.SimpleButton();
            this.btn3 = new DevExpress.XtraEditors.SimpleButton();
            this.btn2 = new DevExpress.XtraEditors.SimpleButton();
            this.btn1 = new DevExpress.XtraEditors.SimpleButton();
            this.btn6 = new DevExpress.XtraEditors.SimpleButton();
            this.btn5 = new DevExpress.XtraEditors.SimpleButton();
            this.btn4 = new DevExpress.XtraEditors.SimpleButton();
            this.btn9 = new DevExpress.XtraEditors.SimpleButton();
            this.btn7 = new DevExpress.XtraEditors.SimpleButton();
            this.btn8 = new DevExpress.XtraEditors.SimpleButton();
            this.btnConfirma = new DevExpress.XtraEditors.SimpleButton();
            this.btnLimpar = new DevExpress.XtraEditors.SimpleButton();
            this.btnFim = new DevExpress.XtraEditors.SimpleButton();
            this.txtDisplay = new Controles.TextoNumerico();
            this.btnponto = new DevExpress.XtraEditors.SimpleButton();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            this.groupDadosAdicionais.SuspendLayout();
            this.SuspendLayout();
            // 
            // bmrMenu
            // 
            this.bmrMenu.AllowShowToolbarsPopup = false;
            this.bmrMenu.DockControls.Add(this.BarDockControl1);
            this.bmrMenu.DockControls.Add(this.BarDockControl2);
            this.bmrMenu.DockControls.Add(this.BarDockControl3);
            this.bmrMenu.DockControls.Add(this.BarDockControl4);
            this.bmrMenu.DockWindowTabFont = new System.Drawing.Font("Arial", 8.5F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.bmrMenu.Form = this;
            this.bmrMenu.Images = this.imlMenu;
            this.bmrMenu.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.cboMenuOperacoes,
            this.btnEncerrar,
            this.btnMenuConfirma});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 22;
            this.bmrMenu.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemImageEdit1,
            this.RepositoryItemTextEdit1});
            this.bmrMenu.ShowCloseButton = true;
            // 
            // BarDockControl1
            // 
            this.BarDockControl1.CausesValidation = false;
            this.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.BarDockControl1.Location = new System.Drawing.Point(0, 0);
            this.BarDockControl1.Size = new System.Drawing.Size(296, 0);
            // 
            // BarDockControl2
            // 
            this.BarDockControl2.CausesValidation = false;
            this.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarDockControl2.Location = new System.Drawing.Point(0, 357);
            this.BarDockControl2.Size = new System.Drawing.Size(296, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 0);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 357);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(296, 0);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 357);
            // 
            // imlMenu
            // 
            this.imlMenu.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imlMenu.ImageStream")));
            this.imlMenu.TransparentColor = System.Drawing.Color.Transparent;
            this.imlMenu.Images.SetKeyName(0, "1247.bmp");
            this.imlMenu.Images.SetKeyName(1, "79.bmp");
            this.imlMenu.Images.SetKeyName(2, "PbMenuOperacoes.Image.png");
            this.imlMenu.Images.SetKeyName(3, "btn7.BackgroundImage.jpg");
            // 
            // cboMenuOperacoes
            // 
            this.cboMenuOperacoes.Caption = "&Operações";
            this.cboMenuOperacoes.Id = 0;
            this.cboMenuOperacoes.ImageIndex = 2;
            this.cboMenuOperacoes.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuConfirma)});
            this.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy;
            this.cboMenuOperacoes.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = true;
            this.cboMenuOperacoes.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(153)))), ((int)(((byte)(187)))), ((int)(((byte)(234)))));
            this.cboMenuOperacoes.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy;
            this.cboMenuOperacoes.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseBackColor = true;
            this.cboMenuOperacoes.MenuAppearance.SideStrip.Options.UseForeColor = true;
            this.cboMenuOperacoes.Name = "cboMenuOperacoes";
            this.cboMenuOperacoes.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            this.cboMenuOperacoes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never;
            // 
            // btnMenuConfirma
            // 
            this.btnMenuConfirma.Caption = "Continua";
            this.btnMenuConfirma.Id = 19;
            this.btnMenuConfirma.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2);
            this.btnMenuConfirma.Name = "btnMenuConfirma";
            this.btnMenuConfirma.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuConfirma_ItemClick);
            // 
            // btnEncerrar
            // 
            this.btnEncerrar.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            this.btnEncerrar.Caption = "&Fim";
            this.btnEncerrar.Id = 18;
            this.btnEncerrar.ImageIndex = 1;
            this.btnEncerrar.Name = "btnEncerrar";
            this.btnEncerrar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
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
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
            // 
            // lblBarraRodape
            // 
            this.lblBarraRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.lblBarraRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.lblBarraRodape.Appearance.Font = new System.Drawing.Font("Arial", 8.25F);
            this.lblBarraRodape.Appearance.ForeColor = System.Drawing.Color.Navy;
            this.lblBarraRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblBarraRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblBarraRodape.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblBarraRodape.Location = new System.Drawing.Point(0, 338);
            this.lblBarraRodape.Name = "lblBarraRodape";
            this.lblBarraRodape.Size = new System.Drawing.Size(296, 19);
            this.lblBarraRodape.TabIndex = 474;
            this.lblBarraRodape.Text = "   F2 ou Enter - Continua  ";
            // 
            // groupDadosAdicionais
            // 
            this.groupDadosAdicionais.Controls.Add(this.btnponto);
            this.groupDadosAdicionais.Controls.Add(this.lblDadosAdicionais);
            this.groupDadosAdicionais.Controls.Add(this.btn0);
            this.groupDadosAdicionais.Controls.Add(this.btn3);
            this.groupDadosAdicionais.Controls.Add(this.btn2);
            this.groupDadosAdicionais.Controls.Add(this.btn1);
            this.groupDadosAdicionais.Controls.Add(this.btn6);
            this.groupDadosAdicionais.Controls.Add(this.btn5);
            this.groupDadosAdicionais.Controls.Add(this.btn4);
            this.groupDadosAdicionais.Controls.Add(this.btn9);
            this.groupDadosAdicionais.Controls.Add(this.btn7);
            this.groupDadosAdicionais.Controls.Add(this.btn8);
            this.groupDadosAdicionais.Controls.Add(this.btnConfirma);
            this.groupDadosAdicionais.Controls.Add(this.btnLimpar);
            this.groupDadosAdicionais.Controls.Add(this.btnFim);
            this.groupDadosAdicionais.Controls.Add(this.txtDisplay);
            this.groupDadosAdicionais.Dock = System.Windows.Forms.DockStyle.Fill;
            this.groupDadosAdicionais.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.groupDadosAdicionais.ForeColor = System.Drawing.Color.Navy;
            this.groupDadosAdicionais.Location = new System.Drawing.Point(0, 0);
            this.groupDadosAdicionais.Name = "groupDadosAdicionais";
            this.groupDadosAdicionais.Padding = new System.Windows.Forms.Padding(6, 16, 6, 6);
            this.groupDadosAdicionais.Size = new System.Drawing.Size(296, 338);
            this.groupDadosAdicionais.TabIndex = 475;
            // 
            // lblDadosAdicionais
            // 
            this.lblDadosAdicionais.AutoSize = true;
            this.lblDadosAdicionais.Font = new System.Drawing.Font("Arial Narrow", 11.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblDadosAdicionais.ForeColor = System.Drawing.Color.Navy;
            this.lblDadosAdicionais.Location = new System.Drawing.Point(12, 9);
            this.lblDadosAdicionais.Name = "lblDadosAdicionais";
            this.lblDadosAdicionais.Size = new System.Drawing.Size(117, 20);
            this.lblDadosAdicionais.TabIndex = 505;
            this.lblDadosAdicionais.Text = "Dados Adicionais";
            this.lblDadosAdicionais.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // btn0
            // 
            this.btn0.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn0.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn0.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn0.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn0.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn0.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn0.Appearance.Options.UseBackColor = true;
            this.btn0.Appearance.Options.UseBorderColor = true;
            this.btn0.Appearance.Options.UseFont = true;
            this.btn0.Appearance.Options.UseForeColor = true;
            this.btn0.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn0.Location = new System.Drawing.Point(84, 279);
            this.btn0.Name = "btn0";
            this.btn0.Size = new System.Drawing.Size(64, 56);
            this.btn0.TabIndex = 504;
            this.btn0.Text = "0";
            this.btn0.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn3
            // 
            this.btn3.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn3.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn3.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn3.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn3.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn3.Appearance.Options.UseBackColor = true;
            this.btn3.Appearance.Options.UseBorderColor = true;
            this.btn3.Appearance.Options.UseFont = true;
            this.btn3.Appearance.Options.UseForeColor = true;
            this.btn3.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn3.Location = new System.Drawing.Point(156, 217);
            this.btn3.Name = "btn3";
            this.btn3.Size = new System.Drawing.Size(64, 56);
            this.btn3.TabIndex = 503;
            this.btn3.Text = "3";
            this.btn3.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn2
            // 
            this.btn2.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn2.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn2.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn2.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn2.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn2.Appearance.Options.UseBackColor = true;
            this.btn2.Appearance.Options.UseBorderColor = true;
            this.btn2.Appearance.Options.UseFont = true;
            this.btn2.Appearance.Options.UseForeColor = true;
            this.btn2.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn2.Location = new System.Drawing.Point(84, 217);
            this.btn2.Name = "btn2";
            this.btn2.Size = new System.Drawing.Size(64, 56);
            this.btn2.TabIndex = 502;
            this.btn2.Text = "2";
            this.btn2.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn1
            // 
            this.btn1.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn1.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn1.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn1.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn1.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn1.Appearance.Options.UseBackColor = true;
            this.btn1.Appearance.Options.UseBorderColor = true;
            this.btn1.Appearance.Options.UseFont = true;
            this.btn1.Appearance.Options.UseForeColor = true;
            this.btn1.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn1.Location = new System.Drawing.Point(12, 217);
            this.btn1.Name = "btn1";
            this.btn1.Size = new System.Drawing.Size(64, 56);
            this.btn1.TabIndex = 501;
            this.btn1.Text = "1";
            this.btn1.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn6
            // 
            this.btn6.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn6.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn6.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn6.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn6.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn6.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn6.Appearance.Options.UseBackColor = true;
            this.btn6.Appearance.Options.UseBorderColor = true;
            this.btn6.Appearance.Options.UseFont = true;
            this.btn6.Appearance.Options.UseForeColor = true;
            this.btn6.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn6.Location = new System.Drawing.Point(156, 152);
            this.btn6.Name = "btn6";
            this.btn6.Size = new System.Drawing.Size(64, 56);
            this.btn6.TabIndex = 500;
            this.btn6.Text = "6";
            this.btn6.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn5
            // 
            this.btn5.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn5.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn5.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn5.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn5.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn5.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn5.Appearance.Options.UseBackColor = true;
            this.btn5.Appearance.Options.UseBorderColor = true;
            this.btn5.Appearance.Options.UseFont = true;
            this.btn5.Appearance.Options.UseForeColor = true;
            this.btn5.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn5.Location = new System.Drawing.Point(84, 152);
            this.btn5.Name = "btn5";
            this.btn5.Size = new System.Drawing.Size(64, 56);
            this.btn5.TabIndex = 499;
            this.btn5.Text = "5";
            this.btn5.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn4
            // 
            this.btn4.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn4.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn4.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn4.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn4.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn4.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn4.Appearance.Options.UseBackColor = true;
            this.btn4.Appearance.Options.UseBorderColor = true;
            this.btn4.Appearance.Options.UseFont = true;
            this.btn4.Appearance.Options.UseForeColor = true;
            this.btn4.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn4.Location = new System.Drawing.Point(12, 152);
            this.btn4.Name = "btn4";
            this.btn4.Size = new System.Drawing.Size(64, 56);
            this.btn4.TabIndex = 498;
            this.btn4.Text = "4";
            this.btn4.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn9
            // 
            this.btn9.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn9.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn9.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn9.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn9.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn9.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn9.Appearance.Options.UseBackColor = true;
            this.btn9.Appearance.Options.UseBorderColor = true;
            this.btn9.Appearance.Options.UseFont = true;
            this.btn9.Appearance.Options.UseForeColor = true;
            this.btn9.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn9.Location = new System.Drawing.Point(156, 89);
            this.btn9.Name = "btn9";
            this.btn9.Size = new System.Drawing.Size(64, 56);
            this.btn9.TabIndex = 497;
            this.btn9.Text = "9";
            this.btn9.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn7
            // 
            this.btn7.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn7.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn7.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn7.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn7.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn7.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn7.Appearance.Options.UseBackColor = true;
            this.btn7.Appearance.Options.UseBorderColor = true;
            this.btn7.Appearance.Options.UseFont = true;
            this.btn7.Appearance.Options.UseForeColor = true;
            this.btn7.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn7.Location = new System.Drawing.Point(12, 89);
            this.btn7.Name = "btn7";
            this.btn7.Size = new System.Drawing.Size(64, 56);
            this.btn7.TabIndex = 496;
            this.btn7.Text = "7";
            this.btn7.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btn8
            // 
            this.btn8.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btn8.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btn8.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btn8.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btn8.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btn8.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btn8.Appearance.Options.UseBackColor = true;
            this.btn8.Appearance.Options.UseBorderColor = true;
            this.btn8.Appearance.Options.UseFont = true;
            this.btn8.Appearance.Options.UseForeColor = true;
            this.btn8.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btn8.Location = new System.Drawing.Point(84, 89);
            this.btn8.Name = "btn8";
            this.btn8.Size = new System.Drawing.Size(64, 56);
            this.btn8.TabIndex = 495;
            this.btn8.Text = "8";
            this.btn8.Click += new System.EventHandler(this.btn0_Click);
            // 
            // btnConfirma
            // 
            this.btnConfirma.Appearance.BackColor = System.Drawing.Color.ForestGreen;
            this.btnConfirma.Appearance.BackColor2 = System.Drawing.Color.LightGreen;
            this.btnConfirma.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnConfirma.Appearance.Font = new System.Drawing.Font("Arial", 16F, System.Drawing.FontStyle.Bold);
            this.btnConfirma.Appearance.ForeColor = System.Drawing.Color.White;
            this.btnConfirma.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnConfirma.Appearance.Options.UseBackColor = true;
            this.btnConfirma.Appearance.Options.UseBorderColor = true;
            this.btnConfirma.Appearance.Options.UseFont = true;
            this.btnConfirma.Appearance.Options.UseForeColor = true;
            this.btnConfirma.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnConfirma.Location = new System.Drawing.Point(228, 217);
            this.btnConfirma.Name = "btnConfirma";
            this.btnConfirma.Size = new System.Drawing.Size(64, 119);
            this.btnConfirma.TabIndex = 494;
            this.btnConfirma.Text = "Enter";
            this.btnConfirma.Click += new System.EventHandler(this.btnConfirma_Click);
            // 
            // btnLimpar
            // 
            this.btnLimpar.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(64)))), ((int)(((byte)(0)))));
            this.btnLimpar.Appearance.BackColor2 = System.Drawing.Color.SandyBrown;
            this.btnLimpar.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnLimpar.Appearance.Font = new System.Drawing.Font("Arial", 14F, System.Drawing.FontStyle.Bold);
            this.btnLimpar.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btnLimpar.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnLimpar.Appearance.Options.UseBackColor = true;
            this.btnLimpar.Appearance.Options.UseBorderColor = true;
            this.btnLimpar.Appearance.Options.UseFont = true;
            this.btnLimpar.Appearance.Options.UseForeColor = true;
            this.btnLimpar.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnLimpar.Location = new System.Drawing.Point(12, 279);
            this.btnLimpar.Name = "btnLimpar";
            this.btnLimpar.Size = new System.Drawing.Size(64, 56);
            this.btnLimpar.TabIndex = 493;
            this.btnLimpar.Text = "Limpa";
            this.btnLimpar.Click += new System.EventHandler(this.btnLimpar_Click);
            // 
            // btnFim
            // 
            this.btnFim.Appearance.BackColor = System.Drawing.Color.Maroon;
            this.btnFim.Appearance.BackColor2 = System.Drawing.Color.OrangeRed;
            this.btnFim.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnFim.Appearance.Font = new System.Drawing.Font("Arial", 14F, System.Drawing.FontStyle.Bold);
            this.btnFim.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btnFim.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnFim.Appearance.Options.UseBackColor = true;
            this.btnFim.Appearance.Options.UseBorderColor = true;
            this.btnFim.Appearance.Options.UseFont = true;
            this.btnFim.Appearance.Options.UseForeColor = true;
            this.btnFim.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnFim.Location = new System.Drawing.Point(228, 89);
            this.btnFim.Name = "btnFim";
            this.btnFim.Size = new System.Drawing.Size(64, 56);
            this.btnFim.TabIndex = 492;
            this.btnFim.Text = "Fim";
            this.btnFim.Click += new System.EventHandler(this.btnFim_Click);
            // 
            // txtDisplay
            // 
            this.txtDisplay.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.txtDisplay.AutoCompletar = Controles.TextoNumerico.SimNao.Sim;
            this.txtDisplay.BackColor = System.Drawing.Color.White;
            this.txtDisplay.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco;
            this.txtDisplay.EnterTab = Controles.TextoNumerico.SimNao.Nao;
            this.txtDisplay.Foco = Controles.TextoNumerico.TipoGotFocus.SelectTudo;
            this.txtDisplay.Font = new System.Drawing.Font("Arial", 26F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.txtDisplay.ForeColor = System.Drawing.Color.Navy;
            this.txtDisplay.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico;
            this.txtDisplay.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal;
            this.txtDisplay.Location = new System.Drawing.Point(12, 34);
            this.txtDisplay.MaxLength = 8;
            this.txtDisplay.MostrarMensagem = true;
            this.txtDisplay.Name = "txtDisplay";
            this.txtDisplay.Size = new System.Drawing.Size(276, 47);
            this.txtDisplay.TabIndex = 491;
            this.txtDisplay.TabStop = false;
            this.txtDisplay.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtDisplay_KeyDown);
            // 
            // btnponto
            // 
            this.btnponto.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btnponto.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btnponto.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnponto.Appearance.Font = new System.Drawing.Font("Arial", 36F, System.Drawing.FontStyle.Bold);
            this.btnponto.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btnponto.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnponto.Appearance.Options.UseBackColor = true;
            this.btnponto.Appearance.Options.UseBorderColor = true;
            this.btnponto.Appearance.Options.UseFont = true;
            this.btnponto.Appearance.Options.UseForeColor = true;
            this.btnponto.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnponto.Location = new System.Drawing.Point(156, 279);
            this.btnponto.Name = "btnponto";
            this.btnponto.Size = new System.Drawing.Size(64, 56);
            this.btnponto.TabIndex = 480;
            this.btnponto.Text = ",";
            this.btnponto.Click += new System.EventHandler(this.btnponto_Click);
            // 
            // frmOperacaoGenerica
            // 
            this.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.AutoSize = true;
            this.ClientSize = new System.Drawing.Size(296, 357);
            this.ControlBox = false;
            this.Controls.Add(this.groupDadosAdicionais);
            this.Controls.Add(this.lblBarraRodape);
            this.Controls.Add(this.BarDockControl3);
            this.Controls.Add(this.BarDockControl4);
            this.Controls.Add(this.BarDockControl2);
            this.Controls.Add(this.BarDockControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmOperacaoGenerica";
            this.ShowIcon = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Dados Adicionais ::";
            this.Paint += new System.Windows.Forms.PaintEventHandler(this.frmOperacaoGenerica_Paint);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.frmOperacaoGenerica_KeyDown);
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            this.groupDadosAdicionais.ResumeLayout(false);
            this.groupDadosAdicionais.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        internal DevExpress.XtraBars.BarManager bmrMenu;
        internal DevExpress.XtraBars.BarSubItem cboMenuOperacoes;
        internal DevExpress.XtraBars.BarButtonItem btnMenuConfirma;
        internal DevExpress.XtraBars.BarButtonItem btnEncerrar;
        internal DevExpress.XtraBars.BarDockControl BarDockControl1;
        internal DevExpress.XtraBars.BarDockControl BarDockControl2;
        internal DevExpress.XtraBars.BarDockControl BarDockControl3;
        internal DevExpress.XtraBars.BarDockControl BarDockControl4;
        internal System.Windows.Forms.ImageList imlMenu;
        internal DevExpress.XtraEditors.Repository.RepositoryItemImageEdit RepositoryItemImageEdit1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal DevExpress.XtraEditors.LabelControl lblBarraRodape;
        private Stimulsoft.Controls.StiGroupBox groupDadosAdicionais;
        internal DevExpress.XtraEditors.SimpleButton btn0;
        internal DevExpress.XtraEditors.SimpleButton btn3;
        internal DevExpress.XtraEditors.SimpleButton btn2;
        internal DevExpress.XtraEditors.SimpleButton btn1;
        internal DevExpress.XtraEditors.SimpleButton btn6;
        internal DevExpress.XtraEditors.SimpleButton btn5;
        internal DevExpress.XtraEditors.SimpleButton btn4;
        internal DevExpress.XtraEditors.SimpleButton btn9;
        internal DevExpress.XtraEditors.SimpleButton btn7;
        internal DevExpress.XtraEditors.SimpleButton btn8;
        internal DevExpress.XtraEditors.SimpleButton btnConfirma;
        internal DevExpress.XtraEditors.SimpleButton btnLimpar;
        internal DevExpress.XtraEditors.SimpleButton btnFim;
        internal Controles.TextoNumerico txtDisplay;
        internal System.Windows.Forms.Label lblDadosAdicionais;
        internal DevExpress.XtraEditors.SimpleButton btnponto;
    }
}
