namespace IntegracaoiRestaurante
{
    partial class frmIntervaloSincronizacaoiRestaurante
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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmIntervaloSincronizacaoiRestaurante));
            this.bmrMenu = new DevExpress.XtraBars.BarManager(this.components);
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.barSubItem1 = new DevExpress.XtraBars.BarSubItem();
            this.barBtnAlterar = new DevExpress.XtraBars.BarButtonItem();
            this.barBtnCancelar = new DevExpress.XtraBars.BarButtonItem();
            this.barBtnGravar = new DevExpress.XtraBars.BarButtonItem();
            this.barBtnExcluir = new DevExpress.XtraBars.BarButtonItem();
            this.barBtnFim = new DevExpress.XtraBars.BarButtonItem();
            this.barDockControlTop = new DevExpress.XtraBars.BarDockControl();
            this.barDockControlBottom = new DevExpress.XtraBars.BarDockControl();
            this.barDockControlLeft = new DevExpress.XtraBars.BarDockControl();
            this.barDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList(this.components);
            this.barBtnGrupoSugrupos = new DevExpress.XtraBars.BarButtonItem();
            this.barFasesSubgrupo = new DevExpress.XtraBars.BarButtonItem();
            this.barButtonItem1 = new DevExpress.XtraBars.BarButtonItem();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.lblBarraRodape = new DevExpress.XtraEditors.LabelControl();
            this.pnlGeral = new System.Windows.Forms.Panel();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.lblFase = new System.Windows.Forms.Label();
            this.txtIntervalo = new Controles.TextoNumerico();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            this.pnlGeral.SuspendLayout();
            this.GroupBox1.SuspendLayout();
            this.SuspendLayout();
            // 
            // bmrMenu
            // 
            this.bmrMenu.AllowShowToolbarsPopup = false;
            this.bmrMenu.Bars.AddRange(new DevExpress.XtraBars.Bar[] {
            this.bar1});
            this.bmrMenu.DockControls.Add(this.barDockControlTop);
            this.bmrMenu.DockControls.Add(this.barDockControlBottom);
            this.bmrMenu.DockControls.Add(this.barDockControlLeft);
            this.bmrMenu.DockControls.Add(this.barDockControl1);
            this.bmrMenu.Form = this;
            this.bmrMenu.Images = this.imlMenu;
            this.bmrMenu.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.barSubItem1,
            this.barBtnFim,
            this.barBtnAlterar,
            this.barBtnGrupoSugrupos,
            this.barFasesSubgrupo,
            this.barBtnCancelar,
            this.barBtnGravar,
            this.barBtnExcluir,
            this.barButtonItem1});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 54;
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
            this.bar1.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.barSubItem1),
            new DevExpress.XtraBars.LinkPersistInfo(this.barBtnFim)});
            this.bar1.OptionsBar.AllowQuickCustomization = false;
            this.bar1.OptionsBar.DrawDragBorder = false;
            this.bar1.OptionsBar.MultiLine = true;
            this.bar1.OptionsBar.UseWholeRow = true;
            this.bar1.Text = "Tools";
            // 
            // barSubItem1
            // 
            this.barSubItem1.Caption = "&Operações";
            this.barSubItem1.Id = 0;
            this.barSubItem1.ImageIndex = 1;
            this.barSubItem1.ItemAppearance.Disabled.BackColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Disabled.BorderColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Disabled.ForeColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Disabled.Options.UseBackColor = true;
            this.barSubItem1.ItemAppearance.Disabled.Options.UseBorderColor = true;
            this.barSubItem1.ItemAppearance.Disabled.Options.UseForeColor = true;
            this.barSubItem1.ItemAppearance.Hovered.BackColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Hovered.BorderColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Hovered.Options.UseBackColor = true;
            this.barSubItem1.ItemAppearance.Hovered.Options.UseBorderColor = true;
            this.barSubItem1.ItemAppearance.Normal.BorderColor = System.Drawing.Color.Lime;
            this.barSubItem1.ItemAppearance.Normal.Options.UseBorderColor = true;
            this.barSubItem1.ItemAppearance.Pressed.BackColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Pressed.BorderColor = System.Drawing.Color.RosyBrown;
            this.barSubItem1.ItemAppearance.Pressed.Options.UseBackColor = true;
            this.barSubItem1.ItemAppearance.Pressed.Options.UseBorderColor = true;
            this.barSubItem1.ItemInMenuAppearance.Disabled.BackColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Disabled.BorderColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Disabled.ForeColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Disabled.Options.UseBackColor = true;
            this.barSubItem1.ItemInMenuAppearance.Disabled.Options.UseBorderColor = true;
            this.barSubItem1.ItemInMenuAppearance.Disabled.Options.UseForeColor = true;
            this.barSubItem1.ItemInMenuAppearance.Hovered.BackColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Hovered.BorderColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Hovered.ForeColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Hovered.Options.UseBackColor = true;
            this.barSubItem1.ItemInMenuAppearance.Hovered.Options.UseBorderColor = true;
            this.barSubItem1.ItemInMenuAppearance.Hovered.Options.UseForeColor = true;
            this.barSubItem1.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            this.barSubItem1.ItemInMenuAppearance.Normal.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            this.barSubItem1.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.RoyalBlue;
            this.barSubItem1.ItemInMenuAppearance.Normal.Options.UseBackColor = true;
            this.barSubItem1.ItemInMenuAppearance.Normal.Options.UseBorderColor = true;
            this.barSubItem1.ItemInMenuAppearance.Normal.Options.UseForeColor = true;
            this.barSubItem1.ItemInMenuAppearance.Pressed.BackColor = System.Drawing.Color.White;
            this.barSubItem1.ItemInMenuAppearance.Pressed.BorderColor = System.Drawing.Color.White;
            this.barSubItem1.ItemInMenuAppearance.Pressed.Options.UseBackColor = true;
            this.barSubItem1.ItemInMenuAppearance.Pressed.Options.UseBorderColor = true;
            this.barSubItem1.LargeImageIndex = 1;
            this.barSubItem1.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.barBtnAlterar)});
            this.barSubItem1.MenuAppearance.AppearanceMenu.Normal.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.barSubItem1.MenuAppearance.AppearanceMenu.Normal.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.barSubItem1.MenuAppearance.AppearanceMenu.Normal.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.barSubItem1.MenuAppearance.AppearanceMenu.Normal.ForeColor = System.Drawing.Color.Navy;
            this.barSubItem1.MenuAppearance.AppearanceMenu.Normal.Options.UseForeColor = true;
            this.barSubItem1.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.White;
            this.barSubItem1.MenuAppearance.SideStrip.BackColor2 = System.Drawing.Color.White;
            this.barSubItem1.MenuAppearance.SideStrip.BorderColor = System.Drawing.Color.White;
            this.barSubItem1.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy;
            this.barSubItem1.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.barSubItem1.MenuAppearance.SideStrip.Options.UseForeColor = true;
            this.barSubItem1.Name = "barSubItem1";
            this.barSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            // 
            // barBtnAlterar
            // 
            this.barBtnAlterar.Caption = "&Alterar";
            this.barBtnAlterar.Id = 22;
            this.barBtnAlterar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2);
            this.barBtnAlterar.Name = "barBtnAlterar";
            this.barBtnAlterar.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.barBtnAlterar_ItemClick);
            // 
            // barBtnCancelar
            // 
            this.barBtnCancelar.Caption = "&Cancelar Operação";
            this.barBtnCancelar.Id = 50;
            this.barBtnCancelar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4);
            this.barBtnCancelar.Name = "barBtnCancelar";
            // 
            // barBtnGravar
            // 
            this.barBtnGravar.Caption = "&Gravar Dados na Ficha";
            this.barBtnGravar.Id = 51;
            this.barBtnGravar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5);
            this.barBtnGravar.Name = "barBtnGravar";
            // 
            // barBtnExcluir
            // 
            this.barBtnExcluir.Caption = "&Elimina Ficha";
            this.barBtnExcluir.Id = 52;
            this.barBtnExcluir.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6);
            this.barBtnExcluir.Name = "barBtnExcluir";
            // 
            // barBtnFim
            // 
            this.barBtnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            this.barBtnFim.Caption = "&Fim";
            this.barBtnFim.Id = 21;
            this.barBtnFim.ImageIndex = 0;
            this.barBtnFim.Name = "barBtnFim";
            this.barBtnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            this.barBtnFim.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.barBtnFim_ItemClick);
            // 
            // barDockControlTop
            // 
            this.barDockControlTop.CausesValidation = false;
            this.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.barDockControlTop.Location = new System.Drawing.Point(0, 0);
            this.barDockControlTop.Size = new System.Drawing.Size(268, 37);
            // 
            // barDockControlBottom
            // 
            this.barDockControlBottom.CausesValidation = false;
            this.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.barDockControlBottom.Location = new System.Drawing.Point(0, 146);
            this.barDockControlBottom.Size = new System.Drawing.Size(268, 0);
            // 
            // barDockControlLeft
            // 
            this.barDockControlLeft.CausesValidation = false;
            this.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left;
            this.barDockControlLeft.Location = new System.Drawing.Point(0, 37);
            this.barDockControlLeft.Size = new System.Drawing.Size(0, 109);
            // 
            // barDockControl1
            // 
            this.barDockControl1.CausesValidation = false;
            this.barDockControl1.Dock = System.Windows.Forms.DockStyle.Right;
            this.barDockControl1.Location = new System.Drawing.Point(268, 37);
            this.barDockControl1.Size = new System.Drawing.Size(0, 109);
            // 
            // imlMenu
            // 
            this.imlMenu.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imlMenu.ImageStream")));
            this.imlMenu.TransparentColor = System.Drawing.Color.Transparent;
            this.imlMenu.Images.SetKeyName(0, "79.bmp");
            this.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png");
            this.imlMenu.Images.SetKeyName(2, "PowerButtonAnterior.Image.gif");
            this.imlMenu.Images.SetKeyName(3, "PowerButtonProximo.Image.gif");
            this.imlMenu.Images.SetKeyName(4, "Cadastro.png");
            this.imlMenu.Images.SetKeyName(5, "Icon2.png");
            // 
            // barBtnGrupoSugrupos
            // 
            this.barBtnGrupoSugrupos.Caption = "Grupos e Subgrupos";
            this.barBtnGrupoSugrupos.Id = 48;
            this.barBtnGrupoSugrupos.Name = "barBtnGrupoSugrupos";
            // 
            // barFasesSubgrupo
            // 
            this.barFasesSubgrupo.Caption = "Fases Subgrupo";
            this.barFasesSubgrupo.Id = 49;
            this.barFasesSubgrupo.Name = "barFasesSubgrupo";
            // 
            // barButtonItem1
            // 
            this.barButtonItem1.Caption = "Gravar";
            this.barButtonItem1.Id = 53;
            this.barButtonItem1.Name = "barButtonItem1";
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
            this.lblBarraRodape.Location = new System.Drawing.Point(0, 127);
            this.lblBarraRodape.Name = "lblBarraRodape";
            this.lblBarraRodape.Size = new System.Drawing.Size(268, 19);
            this.lblBarraRodape.TabIndex = 478;
            this.lblBarraRodape.Text = "F2 - Alterar";
            // 
            // pnlGeral
            // 
            this.pnlGeral.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.pnlGeral.BackColor = System.Drawing.Color.WhiteSmoke;
            this.pnlGeral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlGeral.Controls.Add(this.GroupBox1);
            this.pnlGeral.Location = new System.Drawing.Point(5, 41);
            this.pnlGeral.Name = "pnlGeral";
            this.pnlGeral.Size = new System.Drawing.Size(258, 80);
            this.pnlGeral.TabIndex = 479;
            // 
            // GroupBox1
            // 
            this.GroupBox1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.GroupBox1.Controls.Add(this.txtIntervalo);
            this.GroupBox1.Controls.Add(this.lblFase);
            this.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue;
            this.GroupBox1.Location = new System.Drawing.Point(4, 3);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(246, 67);
            this.GroupBox1.TabIndex = 215;
            this.GroupBox1.TabStop = false;
            // 
            // lblFase
            // 
            this.lblFase.AutoEllipsis = true;
            this.lblFase.Font = new System.Drawing.Font("Arial", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblFase.ForeColor = System.Drawing.SystemColors.ControlText;
            this.lblFase.Location = new System.Drawing.Point(8, 28);
            this.lblFase.Name = "lblFase";
            this.lblFase.Size = new System.Drawing.Size(73, 19);
            this.lblFase.TabIndex = 214;
            this.lblFase.Text = "Segundos:";
            this.lblFase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtIntervalo
            // 
            this.txtIntervalo.AutoCompletar = Controles.TextoNumerico.SimNao.Sim;
            this.txtIntervalo.BackColor = System.Drawing.Color.White;
            this.txtIntervalo.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Branco;
            this.txtIntervalo.EnterTab = Controles.TextoNumerico.SimNao.Sim;
            this.txtIntervalo.Foco = Controles.TextoNumerico.TipoGotFocus.SelecionarTudo;
            this.txtIntervalo.ForeColor = System.Drawing.Color.Navy;
            this.txtIntervalo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro;
            this.txtIntervalo.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal;
            this.txtIntervalo.Location = new System.Drawing.Point(69, 27);
            this.txtIntervalo.MaxLength = 8;
            this.txtIntervalo.MostrarMensagem = true;
            this.txtIntervalo.Name = "txtIntervalo";
            this.txtIntervalo.Size = new System.Drawing.Size(112, 20);
            this.txtIntervalo.TabIndex = 215;
            // 
            // frmIntervaloSincronizacaoiRestaurante
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.ClientSize = new System.Drawing.Size(268, 146);
            this.Controls.Add(this.pnlGeral);
            this.Controls.Add(this.lblBarraRodape);
            this.Controls.Add(this.barDockControlLeft);
            this.Controls.Add(this.barDockControl1);
            this.Controls.Add(this.barDockControlBottom);
            this.Controls.Add(this.barDockControlTop);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmIntervaloSincronizacaoiRestaurante";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            this.Text = "Intervalo Sincronização";
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            this.pnlGeral.ResumeLayout(false);
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        internal DevExpress.XtraBars.BarManager bmrMenu;
        internal DevExpress.XtraBars.Bar bar1;
        internal DevExpress.XtraBars.BarSubItem barSubItem1;
        internal DevExpress.XtraBars.BarButtonItem barBtnAlterar;
        internal DevExpress.XtraBars.BarButtonItem barBtnFim;
        internal DevExpress.XtraBars.BarDockControl barDockControlTop;
        internal DevExpress.XtraBars.BarDockControl barDockControlBottom;
        internal DevExpress.XtraBars.BarDockControl barDockControlLeft;
        internal DevExpress.XtraBars.BarDockControl barDockControl1;
        internal System.Windows.Forms.ImageList imlMenu;
        private DevExpress.XtraBars.BarButtonItem barBtnGrupoSugrupos;
        private DevExpress.XtraBars.BarButtonItem barFasesSubgrupo;
        private DevExpress.XtraBars.BarButtonItem barBtnCancelar;
        private DevExpress.XtraBars.BarButtonItem barBtnGravar;
        private DevExpress.XtraBars.BarButtonItem barBtnExcluir;
        private DevExpress.XtraBars.BarButtonItem barButtonItem1;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal DevExpress.XtraEditors.LabelControl lblBarraRodape;
        internal System.Windows.Forms.Panel pnlGeral;
        internal System.Windows.Forms.GroupBox GroupBox1;
        internal System.Windows.Forms.Label lblFase;
        internal Controles.TextoNumerico txtIntervalo;
    }
}
