namespace NFe
{
    using DevExpress.Data;
    using DevExpress.Utils;
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Container;
    using DevExpress.XtraEditors.Controls;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraEditors.ViewInfo;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views;
    using DevExpress.XtraGrid.Views.Base;
    using DevExpress.XtraGrid.Views.Grid;
    using NFe.Util;
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    public partial class frmConsultaSelecaoDestinatario : DevExpress.XtraEditors.XtraForm
    {
        internal DevExpress.XtraBars.Bar barMenu;
        internal DevExpress.XtraBars.Bar bar1;
        internal DevExpress.XtraEditors.LabelControl lblRodape;
        internal DevExpress.XtraBars.Bar bar2;
        internal DevExpress.XtraBars.BarManager bmrMenu;
        internal DevExpress.XtraBars.Bar bar3;
        internal DevExpress.XtraBars.BarSubItem btnMenuOperacoes;
        internal DevExpress.XtraBars.BarButtonItem btnMenuSelecionar;
        internal DevExpress.XtraBars.BarButtonItem btnMenuFim;
        internal DevExpress.XtraBars.BarDockControl BarDockControl1;
        internal DevExpress.XtraBars.BarDockControl BarDockControl2;
        internal DevExpress.XtraBars.BarDockControl BarDockControl3;
        internal DevExpress.XtraBars.BarDockControl BarDockControl4;
        internal System.Windows.Forms.ImageList imlMenu;
        internal DevExpress.XtraBars.BarButtonItem btnMenuValidarNFe;
        internal DevExpress.XtraBars.BarButtonItem btnMenuPesqNota;
        internal DevExpress.XtraBars.BarButtonItem btnMenuExcluir;
        internal DevExpress.XtraBars.BarButtonItem btnMenuFocoPesquisa;
        internal DevExpress.XtraEditors.Repository.RepositoryItemImageEdit RepositoryItemImageEdit1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1;
        internal DevExpress.XtraBars.Bar bar7;
        private DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal System.Windows.Forms.Panel Panel1;
        internal DevExpress.XtraGrid.GridControl GridControl2;
        internal DevExpress.XtraGrid.Views.Grid.GridView GridView2;
        internal DevExpress.XtraGrid.Columns.GridColumn Col_Codigo;
        internal DevExpress.XtraGrid.Columns.GridColumn Col_Telefone;
        protected DevExpress.XtraGrid.Columns.GridColumn Col_Nome;
        internal DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox RepositoryItemImageComboBox1;
        internal DevExpress.XtraGrid.Views.Grid.GridView GridView3;
        internal System.Windows.Forms.GroupBox GroupBox1;
        internal Controles.TextoNumerico txtBuscaRapida;
        internal Stimulsoft.Controls.StiComboBox cBoxPesquisa;
        internal Stimulsoft.Controls.StiCheckBox chkRevendas;
        internal Stimulsoft.Controls.StiCheckBox chkClientes;
        internal Stimulsoft.Controls.StiButton btFiltrar;
        internal DevExpress.XtraGrid.Columns.GridColumn Col_CPF;
        internal DevExpress.XtraGrid.Columns.GridColumn Col_CNPJ;
        internal DevExpress.XtraGrid.Columns.GridColumn Col_TipoCliente;
        private IContainer components;
        private GridColumn colTipoCliente;
        internal Stimulsoft.Controls.StiComboBox cbLoja;
        internal System.Windows.Forms.Label lblLoja;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmConsultaSelecaoDestinatario));
            DevExpress.XtraGrid.GridLevelNode gridLevelNode1 = new DevExpress.XtraGrid.GridLevelNode();
            this.barMenu = new DevExpress.XtraBars.Bar();
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.lblRodape = new DevExpress.XtraEditors.LabelControl();
            this.bar2 = new DevExpress.XtraBars.Bar();
            this.bmrMenu = new DevExpress.XtraBars.BarManager(this.components);
            this.bar3 = new DevExpress.XtraBars.Bar();
            this.btnMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuSelecionar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFim = new DevExpress.XtraBars.BarButtonItem();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList(this.components);
            this.btnMenuValidarNFe = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuPesqNota = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuExcluir = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFocoPesquisa = new DevExpress.XtraBars.BarButtonItem();
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.bar7 = new DevExpress.XtraBars.Bar();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.Panel1 = new System.Windows.Forms.Panel();
            this.GridControl2 = new DevExpress.XtraGrid.GridControl();
            this.GridView2 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colTipoCliente = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_Codigo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_Nome = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_Telefone = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_CPF = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_CNPJ = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Col_TipoCliente = new DevExpress.XtraGrid.Columns.GridColumn();
            this.RepositoryItemImageComboBox1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox();
            this.GridView3 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.cbLoja = new Stimulsoft.Controls.StiComboBox();
            this.lblLoja = new System.Windows.Forms.Label();
            this.txtBuscaRapida = new Controles.TextoNumerico();
            this.cBoxPesquisa = new Stimulsoft.Controls.StiComboBox();
            this.chkRevendas = new Stimulsoft.Controls.StiCheckBox();
            this.chkClientes = new Stimulsoft.Controls.StiCheckBox();
            this.btFiltrar = new Stimulsoft.Controls.StiButton();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            this.Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.GridControl2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageComboBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView3)).BeginInit();
            this.GroupBox1.SuspendLayout();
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
            // lblRodape
            // 
            this.lblRodape.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.lblRodape.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.lblRodape.Appearance.ForeColor = System.Drawing.Color.Navy;
            this.lblRodape.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblRodape.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblRodape.Location = new System.Drawing.Point(0, 439);
            this.lblRodape.Name = "lblRodape";
            this.lblRodape.Size = new System.Drawing.Size(780, 22);
            this.lblRodape.TabIndex = 462;
            this.lblRodape.Text = "  F2 - Selecionar  ";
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
            this.btnMenuValidarNFe,
            this.btnMenuSelecionar,
            this.btnMenuPesqNota,
            this.btnMenuExcluir,
            this.btnMenuFocoPesquisa});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 27;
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
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuSelecionar)});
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
            // btnMenuSelecionar
            // 
            this.btnMenuSelecionar.Caption = "Selecionar";
            this.btnMenuSelecionar.Id = 23;
            this.btnMenuSelecionar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2);
            this.btnMenuSelecionar.Name = "btnMenuSelecionar";
            this.btnMenuSelecionar.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuSelecionar_ItemClick);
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
            this.BarDockControl1.Size = new System.Drawing.Size(780, 37);
            // 
            // BarDockControl2
            // 
            this.BarDockControl2.CausesValidation = false;
            this.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarDockControl2.Location = new System.Drawing.Point(0, 461);
            this.BarDockControl2.Size = new System.Drawing.Size(780, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 37);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 424);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(780, 37);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 424);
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
            // btnMenuValidarNFe
            // 
            this.btnMenuValidarNFe.Caption = "Validar NFe";
            this.btnMenuValidarNFe.Id = 20;
            this.btnMenuValidarNFe.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3);
            this.btnMenuValidarNFe.Name = "btnMenuValidarNFe";
            this.btnMenuValidarNFe.ShortcutKeyDisplayString = "F3";
            // 
            // btnMenuPesqNota
            // 
            this.btnMenuPesqNota.Caption = "Pesquisar Nota";
            this.btnMenuPesqNota.Id = 24;
            this.btnMenuPesqNota.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5);
            this.btnMenuPesqNota.Name = "btnMenuPesqNota";
            // 
            // btnMenuExcluir
            // 
            this.btnMenuExcluir.Caption = "Elimina Ficha";
            this.btnMenuExcluir.Id = 25;
            this.btnMenuExcluir.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6);
            this.btnMenuExcluir.Name = "btnMenuExcluir";
            // 
            // btnMenuFocoPesquisa
            // 
            this.btnMenuFocoPesquisa.Caption = "Foco Pesquisa";
            this.btnMenuFocoPesquisa.Id = 26;
            this.btnMenuFocoPesquisa.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7);
            this.btnMenuFocoPesquisa.Name = "btnMenuFocoPesquisa";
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
            // Panel1
            // 
            this.Panel1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.Panel1.BackColor = System.Drawing.Color.WhiteSmoke;
            this.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.Panel1.Controls.Add(this.GridControl2);
            this.Panel1.Controls.Add(this.GroupBox1);
            this.Panel1.Location = new System.Drawing.Point(12, 43);
            this.Panel1.Name = "Panel1";
            this.Panel1.Size = new System.Drawing.Size(756, 390);
            this.Panel1.TabIndex = 467;
            // 
            // GridControl2
            // 
            gridLevelNode1.RelationName = "Level1";
            this.GridControl2.LevelTree.Nodes.AddRange(new DevExpress.XtraGrid.GridLevelNode[] {
            gridLevelNode1});
            this.GridControl2.Location = new System.Drawing.Point(9, 88);
            this.GridControl2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat;
            this.GridControl2.MainView = this.GridView2;
            this.GridControl2.Name = "GridControl2";
            this.GridControl2.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemImageComboBox1});
            this.GridControl2.Size = new System.Drawing.Size(735, 297);
            this.GridControl2.TabIndex = 3;
            this.GridControl2.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.GridView2,
            this.GridView3});
            this.GridControl2.KeyDown += new System.Windows.Forms.KeyEventHandler(this.GridControl2_KeyDown);
            // 
            // GridView2
            // 
            this.GridView2.Appearance.ColumnFilterButton.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.ColumnFilterButton.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(132)))), ((int)(((byte)(171)))), ((int)(((byte)(228)))));
            this.GridView2.Appearance.ColumnFilterButton.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.ColumnFilterButton.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.ColumnFilterButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView2.Appearance.ColumnFilterButton.Options.UseBackColor = true;
            this.GridView2.Appearance.ColumnFilterButton.Options.UseBorderColor = true;
            this.GridView2.Appearance.ColumnFilterButton.Options.UseForeColor = true;
            this.GridView2.Appearance.ColumnFilterButtonActive.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(247)))), ((int)(((byte)(251)))), ((int)(((byte)(255)))));
            this.GridView2.Appearance.ColumnFilterButtonActive.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(154)))), ((int)(((byte)(190)))), ((int)(((byte)(243)))));
            this.GridView2.Appearance.ColumnFilterButtonActive.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(247)))), ((int)(((byte)(251)))), ((int)(((byte)(255)))));
            this.GridView2.Appearance.ColumnFilterButtonActive.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.ColumnFilterButtonActive.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBackColor = true;
            this.GridView2.Appearance.ColumnFilterButtonActive.Options.UseBorderColor = true;
            this.GridView2.Appearance.ColumnFilterButtonActive.Options.UseForeColor = true;
            this.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White;
            this.GridView2.Appearance.Empty.Options.UseBackColor = true;
            this.GridView2.Appearance.EvenRow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(231)))), ((int)(((byte)(242)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.EvenRow.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.EvenRow.Options.UseBackColor = true;
            this.GridView2.Appearance.EvenRow.Options.UseForeColor = true;
            this.GridView2.Appearance.FilterCloseButton.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.FilterCloseButton.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(132)))), ((int)(((byte)(171)))), ((int)(((byte)(228)))));
            this.GridView2.Appearance.FilterCloseButton.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.FilterCloseButton.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.FilterCloseButton.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView2.Appearance.FilterCloseButton.Options.UseBackColor = true;
            this.GridView2.Appearance.FilterCloseButton.Options.UseBorderColor = true;
            this.GridView2.Appearance.FilterCloseButton.Options.UseForeColor = true;
            this.GridView2.Appearance.FilterPanel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(62)))), ((int)(((byte)(109)))), ((int)(((byte)(185)))));
            this.GridView2.Appearance.FilterPanel.ForeColor = System.Drawing.Color.White;
            this.GridView2.Appearance.FilterPanel.Options.UseBackColor = true;
            this.GridView2.Appearance.FilterPanel.Options.UseForeColor = true;
            this.GridView2.Appearance.FixedLine.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(59)))), ((int)(((byte)(97)))), ((int)(((byte)(156)))));
            this.GridView2.Appearance.FixedLine.Options.UseBackColor = true;
            this.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.White;
            this.GridView2.Appearance.FocusedCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.GridView2.Appearance.FocusedCell.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.FocusedCell.Options.UseBackColor = true;
            this.GridView2.Appearance.FocusedCell.Options.UseFont = true;
            this.GridView2.Appearance.FocusedCell.Options.UseForeColor = true;
            this.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(49)))), ((int)(((byte)(106)))), ((int)(((byte)(197)))));
            this.GridView2.Appearance.FocusedRow.Font = new System.Drawing.Font("Arial", 8.25F);
            this.GridView2.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White;
            this.GridView2.Appearance.FocusedRow.Options.UseBackColor = true;
            this.GridView2.Appearance.FocusedRow.Options.UseFont = true;
            this.GridView2.Appearance.FocusedRow.Options.UseForeColor = true;
            this.GridView2.Appearance.FooterPanel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.FooterPanel.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(132)))), ((int)(((byte)(171)))), ((int)(((byte)(228)))));
            this.GridView2.Appearance.FooterPanel.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.FooterPanel.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.FooterPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView2.Appearance.FooterPanel.Options.UseBackColor = true;
            this.GridView2.Appearance.FooterPanel.Options.UseBorderColor = true;
            this.GridView2.Appearance.FooterPanel.Options.UseForeColor = true;
            this.GridView2.Appearance.GroupButton.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupButton.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupButton.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.GroupButton.Options.UseBackColor = true;
            this.GridView2.Appearance.GroupButton.Options.UseBorderColor = true;
            this.GridView2.Appearance.GroupButton.Options.UseForeColor = true;
            this.GridView2.Appearance.GroupFooter.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupFooter.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupFooter.ForeColor = System.Drawing.Color.Black;
            this.GridView2.Appearance.GroupFooter.Options.UseBackColor = true;
            this.GridView2.Appearance.GroupFooter.Options.UseBorderColor = true;
            this.GridView2.Appearance.GroupFooter.Options.UseForeColor = true;
            this.GridView2.Appearance.GroupPanel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(62)))), ((int)(((byte)(109)))), ((int)(((byte)(185)))));
            this.GridView2.Appearance.GroupPanel.ForeColor = System.Drawing.Color.White;
            this.GridView2.Appearance.GroupPanel.Options.UseBackColor = true;
            this.GridView2.Appearance.GroupPanel.Options.UseForeColor = true;
            this.GridView2.Appearance.GroupRow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupRow.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(193)))), ((int)(((byte)(216)))), ((int)(((byte)(247)))));
            this.GridView2.Appearance.GroupRow.Font = new System.Drawing.Font("Tahoma", 8F, System.Drawing.FontStyle.Bold);
            this.GridView2.Appearance.GroupRow.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.GroupRow.Options.UseBackColor = true;
            this.GridView2.Appearance.GroupRow.Options.UseBorderColor = true;
            this.GridView2.Appearance.GroupRow.Options.UseFont = true;
            this.GridView2.Appearance.GroupRow.Options.UseForeColor = true;
            this.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.HeaderPanel.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(132)))), ((int)(((byte)(171)))), ((int)(((byte)(228)))));
            this.GridView2.Appearance.HeaderPanel.BorderColor = System.Drawing.Color.FromArgb(((int)(((byte)(221)))), ((int)(((byte)(236)))), ((int)(((byte)(254)))));
            this.GridView2.Appearance.HeaderPanel.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.HeaderPanel.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.GridView2.Appearance.HeaderPanel.Options.UseBackColor = true;
            this.GridView2.Appearance.HeaderPanel.Options.UseBorderColor = true;
            this.GridView2.Appearance.HeaderPanel.Options.UseForeColor = true;
            this.GridView2.Appearance.HideSelectionRow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(106)))), ((int)(((byte)(153)))), ((int)(((byte)(228)))));
            this.GridView2.Appearance.HideSelectionRow.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(208)))), ((int)(((byte)(224)))), ((int)(((byte)(251)))));
            this.GridView2.Appearance.HideSelectionRow.Options.UseBackColor = true;
            this.GridView2.Appearance.HideSelectionRow.Options.UseForeColor = true;
            this.GridView2.Appearance.HorzLine.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(99)))), ((int)(((byte)(127)))), ((int)(((byte)(196)))));
            this.GridView2.Appearance.HorzLine.Options.UseBackColor = true;
            this.GridView2.Appearance.OddRow.BackColor = System.Drawing.Color.White;
            this.GridView2.Appearance.OddRow.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.OddRow.Options.UseBackColor = true;
            this.GridView2.Appearance.OddRow.Options.UseForeColor = true;
            this.GridView2.Appearance.Preview.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(249)))), ((int)(((byte)(252)))), ((int)(((byte)(255)))));
            this.GridView2.Appearance.Preview.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(88)))), ((int)(((byte)(129)))), ((int)(((byte)(185)))));
            this.GridView2.Appearance.Preview.Options.UseBackColor = true;
            this.GridView2.Appearance.Preview.Options.UseForeColor = true;
            this.GridView2.Appearance.Row.BackColor = System.Drawing.Color.White;
            this.GridView2.Appearance.Row.ForeColor = System.Drawing.Color.Navy;
            this.GridView2.Appearance.Row.Options.UseBackColor = true;
            this.GridView2.Appearance.Row.Options.UseForeColor = true;
            this.GridView2.Appearance.RowSeparator.BackColor = System.Drawing.Color.White;
            this.GridView2.Appearance.RowSeparator.Options.UseBackColor = true;
            this.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(69)))), ((int)(((byte)(126)))), ((int)(((byte)(217)))));
            this.GridView2.Appearance.SelectedRow.ForeColor = System.Drawing.Color.White;
            this.GridView2.Appearance.SelectedRow.Options.UseBackColor = true;
            this.GridView2.Appearance.SelectedRow.Options.UseForeColor = true;
            this.GridView2.Appearance.VertLine.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(99)))), ((int)(((byte)(127)))), ((int)(((byte)(196)))));
            this.GridView2.Appearance.VertLine.Options.UseBackColor = true;
            this.GridView2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple;
            this.GridView2.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colTipoCliente,
            this.Col_Codigo,
            this.Col_Nome,
            this.Col_Telefone,
            this.Col_CPF,
            this.Col_CNPJ,
            this.Col_TipoCliente});
            this.GridView2.CustomizationFormBounds = new System.Drawing.Rectangle(592, 337, 208, 154);
            this.GridView2.GridControl = this.GridControl2;
            this.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.Hidden;
            this.GridView2.GroupPanelText = "Clique no cabeçalho da coluna, arraste e solte aqui pra agrupar.";
            this.GridView2.GroupRowHeight = 0;
            this.GridView2.Name = "GridView2";
            this.GridView2.OptionsBehavior.AllowIncrementalSearch = true;
            this.GridView2.OptionsMenu.EnableGroupPanelMenu = false;
            this.GridView2.OptionsNavigation.UseTabKey = false;
            this.GridView2.OptionsPrint.PrintDetails = true;
            this.GridView2.OptionsPrint.PrintFilterInfo = true;
            this.GridView2.OptionsPrint.PrintPreview = true;
            this.GridView2.OptionsView.EnableAppearanceEvenRow = true;
            this.GridView2.OptionsView.EnableAppearanceOddRow = true;
            this.GridView2.OptionsView.ShowAutoFilterRow = true;
            this.GridView2.OptionsView.ShowFooter = true;
            this.GridView2.OptionsView.ShowGroupPanel = false;
            this.GridView2.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.False;
            this.GridView2.OptionsView.ShowIndicator = false;
            this.GridView2.PaintStyleName = "MixedXP";
            this.GridView2.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] {
            new DevExpress.XtraGrid.Columns.GridColumnSortInfo(this.Col_Codigo, DevExpress.Data.ColumnSortOrder.Ascending)});
            this.GridView2.DoubleClick += new System.EventHandler(this.GridView2_DoubleClick);
            // 
            // colTipoCliente
            // 
            this.colTipoCliente.AppearanceCell.Options.UseTextOptions = true;
            this.colTipoCliente.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center;
            this.colTipoCliente.Caption = "Tipo Destinatario";
            this.colTipoCliente.FieldName = "TipoDestinatario";
            this.colTipoCliente.Name = "colTipoCliente";
            this.colTipoCliente.OptionsColumn.AllowEdit = false;
            this.colTipoCliente.OptionsColumn.AllowFocus = false;
            this.colTipoCliente.OptionsColumn.ReadOnly = true;
            this.colTipoCliente.Visible = true;
            this.colTipoCliente.VisibleIndex = 0;
            // 
            // Col_Codigo
            // 
            this.Col_Codigo.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Codigo.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_Codigo.AppearanceCell.Options.UseFont = true;
            this.Col_Codigo.AppearanceCell.Options.UseForeColor = true;
            this.Col_Codigo.AppearanceCell.Options.UseTextOptions = true;
            this.Col_Codigo.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Codigo.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Codigo.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_Codigo.AppearanceHeader.Options.UseFont = true;
            this.Col_Codigo.AppearanceHeader.Options.UseForeColor = true;
            this.Col_Codigo.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_Codigo.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Codigo.Caption = "Codigo";
            this.Col_Codigo.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.Col_Codigo.FieldName = "Codigo";
            this.Col_Codigo.Name = "Col_Codigo";
            this.Col_Codigo.OptionsColumn.AllowEdit = false;
            this.Col_Codigo.OptionsColumn.AllowFocus = false;
            this.Col_Codigo.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_Codigo.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_Codigo.OptionsColumn.ReadOnly = true;
            this.Col_Codigo.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_Codigo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value;
            this.Col_Codigo.Visible = true;
            this.Col_Codigo.VisibleIndex = 1;
            this.Col_Codigo.Width = 65;
            // 
            // Col_Nome
            // 
            this.Col_Nome.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Nome.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_Nome.AppearanceCell.Options.UseFont = true;
            this.Col_Nome.AppearanceCell.Options.UseForeColor = true;
            this.Col_Nome.AppearanceCell.Options.UseTextOptions = true;
            this.Col_Nome.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Nome.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Nome.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_Nome.AppearanceHeader.Options.UseFont = true;
            this.Col_Nome.AppearanceHeader.Options.UseForeColor = true;
            this.Col_Nome.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_Nome.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Nome.Caption = "Nome";
            this.Col_Nome.FieldName = "Nome";
            this.Col_Nome.Name = "Col_Nome";
            this.Col_Nome.OptionsColumn.AllowEdit = false;
            this.Col_Nome.OptionsColumn.AllowFocus = false;
            this.Col_Nome.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_Nome.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_Nome.OptionsColumn.ReadOnly = true;
            this.Col_Nome.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_Nome.Visible = true;
            this.Col_Nome.VisibleIndex = 3;
            this.Col_Nome.Width = 274;
            // 
            // Col_Telefone
            // 
            this.Col_Telefone.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Telefone.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_Telefone.AppearanceCell.Options.UseFont = true;
            this.Col_Telefone.AppearanceCell.Options.UseForeColor = true;
            this.Col_Telefone.AppearanceCell.Options.UseTextOptions = true;
            this.Col_Telefone.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Telefone.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_Telefone.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_Telefone.AppearanceHeader.Options.UseFont = true;
            this.Col_Telefone.AppearanceHeader.Options.UseForeColor = true;
            this.Col_Telefone.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_Telefone.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_Telefone.Caption = "Telefone";
            this.Col_Telefone.FieldName = "Endereco.Telefone";
            this.Col_Telefone.Name = "Col_Telefone";
            this.Col_Telefone.OptionsColumn.AllowEdit = false;
            this.Col_Telefone.OptionsColumn.AllowFocus = false;
            this.Col_Telefone.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_Telefone.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_Telefone.OptionsColumn.ReadOnly = true;
            this.Col_Telefone.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_Telefone.Visible = true;
            this.Col_Telefone.VisibleIndex = 2;
            this.Col_Telefone.Width = 70;
            // 
            // Col_CPF
            // 
            this.Col_CPF.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_CPF.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_CPF.AppearanceCell.Options.UseFont = true;
            this.Col_CPF.AppearanceCell.Options.UseForeColor = true;
            this.Col_CPF.AppearanceCell.Options.UseTextOptions = true;
            this.Col_CPF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_CPF.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_CPF.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_CPF.AppearanceHeader.Options.UseFont = true;
            this.Col_CPF.AppearanceHeader.Options.UseForeColor = true;
            this.Col_CPF.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_CPF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_CPF.Caption = "CPF";
            this.Col_CPF.FieldName = "Cpf";
            this.Col_CPF.Name = "Col_CPF";
            this.Col_CPF.OptionsColumn.AllowEdit = false;
            this.Col_CPF.OptionsColumn.AllowFocus = false;
            this.Col_CPF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_CPF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_CPF.OptionsColumn.ReadOnly = true;
            this.Col_CPF.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_CPF.Visible = true;
            this.Col_CPF.VisibleIndex = 4;
            this.Col_CPF.Width = 115;
            // 
            // Col_CNPJ
            // 
            this.Col_CNPJ.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_CNPJ.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_CNPJ.AppearanceCell.Options.UseFont = true;
            this.Col_CNPJ.AppearanceCell.Options.UseForeColor = true;
            this.Col_CNPJ.AppearanceCell.Options.UseTextOptions = true;
            this.Col_CNPJ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_CNPJ.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_CNPJ.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_CNPJ.AppearanceHeader.Options.UseFont = true;
            this.Col_CNPJ.AppearanceHeader.Options.UseForeColor = true;
            this.Col_CNPJ.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_CNPJ.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_CNPJ.Caption = "CNPJ";
            this.Col_CNPJ.FieldName = "Cnpj";
            this.Col_CNPJ.Name = "Col_CNPJ";
            this.Col_CNPJ.OptionsColumn.AllowEdit = false;
            this.Col_CNPJ.OptionsColumn.AllowFocus = false;
            this.Col_CNPJ.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_CNPJ.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_CNPJ.OptionsColumn.ReadOnly = true;
            this.Col_CNPJ.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_CNPJ.Visible = true;
            this.Col_CNPJ.VisibleIndex = 5;
            this.Col_CNPJ.Width = 115;
            // 
            // Col_TipoCliente
            // 
            this.Col_TipoCliente.AppearanceCell.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_TipoCliente.AppearanceCell.ForeColor = System.Drawing.Color.Navy;
            this.Col_TipoCliente.AppearanceCell.Options.UseFont = true;
            this.Col_TipoCliente.AppearanceCell.Options.UseForeColor = true;
            this.Col_TipoCliente.AppearanceCell.Options.UseTextOptions = true;
            this.Col_TipoCliente.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_TipoCliente.AppearanceHeader.Font = new System.Drawing.Font("Arial", 8.25F);
            this.Col_TipoCliente.AppearanceHeader.ForeColor = System.Drawing.Color.Navy;
            this.Col_TipoCliente.AppearanceHeader.Options.UseFont = true;
            this.Col_TipoCliente.AppearanceHeader.Options.UseForeColor = true;
            this.Col_TipoCliente.AppearanceHeader.Options.UseTextOptions = true;
            this.Col_TipoCliente.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near;
            this.Col_TipoCliente.Caption = "Tipo Cliente";
            this.Col_TipoCliente.FieldName = "TipoClienteDescricao";
            this.Col_TipoCliente.Name = "Col_TipoCliente";
            this.Col_TipoCliente.OptionsColumn.AllowEdit = false;
            this.Col_TipoCliente.OptionsColumn.AllowFocus = false;
            this.Col_TipoCliente.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.False;
            this.Col_TipoCliente.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True;
            this.Col_TipoCliente.OptionsColumn.ReadOnly = true;
            this.Col_TipoCliente.OptionsFilter.AutoFilterCondition = DevExpress.XtraGrid.Columns.AutoFilterCondition.Like;
            this.Col_TipoCliente.Visible = true;
            this.Col_TipoCliente.VisibleIndex = 6;
            this.Col_TipoCliente.Width = 94;
            // 
            // RepositoryItemImageComboBox1
            // 
            this.RepositoryItemImageComboBox1.AutoHeight = false;
            this.RepositoryItemImageComboBox1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.RepositoryItemImageComboBox1.Items.AddRange(new DevExpress.XtraEditors.Controls.ImageComboBoxItem[] {
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("", true, 1)});
            this.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1";
            // 
            // GridView3
            // 
            this.GridView3.GridControl = this.GridControl2;
            this.GridView3.Name = "GridView3";
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.cbLoja);
            this.GroupBox1.Controls.Add(this.lblLoja);
            this.GroupBox1.Controls.Add(this.txtBuscaRapida);
            this.GroupBox1.Controls.Add(this.cBoxPesquisa);
            this.GroupBox1.Controls.Add(this.chkRevendas);
            this.GroupBox1.Controls.Add(this.chkClientes);
            this.GroupBox1.Controls.Add(this.btFiltrar);
            this.GroupBox1.ForeColor = System.Drawing.Color.RoyalBlue;
            this.GroupBox1.Location = new System.Drawing.Point(8, 8);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(736, 72);
            this.GroupBox1.TabIndex = 1;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = " Busca";
            // 
            // cbLoja
            // 
            this.cbLoja.Font = new System.Drawing.Font("Arial", 16F, System.Drawing.FontStyle.Bold);
            this.cbLoja.ForeColor = System.Drawing.Color.Navy;
            this.cbLoja.Location = new System.Drawing.Point(72, 24);
            this.cbLoja.MaxLength = 4;
            this.cbLoja.Name = "cbLoja";
            this.cbLoja.Size = new System.Drawing.Size(105, 33);
            this.cbLoja.TabIndex = 0;
            // 
            // lblLoja
            // 
            this.lblLoja.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Bold);
            this.lblLoja.ForeColor = System.Drawing.Color.Navy;
            this.lblLoja.Location = new System.Drawing.Point(16, 32);
            this.lblLoja.Name = "lblLoja";
            this.lblLoja.RightToLeft = System.Windows.Forms.RightToLeft.No;
            this.lblLoja.Size = new System.Drawing.Size(72, 20);
            this.lblLoja.TabIndex = 484;
            this.lblLoja.Text = "Loja :";
            this.lblLoja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txtBuscaRapida
            // 
            this.txtBuscaRapida.AutoCompletar = Controles.TextoNumerico.SimNao.Nao;
            this.txtBuscaRapida.CorDeFundo = Controles.TextoNumerico.TipoCorDeFundo.Nenhum;
            this.txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim;
            this.txtBuscaRapida.Foco = Controles.TextoNumerico.TipoGotFocus.Todos;
            this.txtBuscaRapida.Font = new System.Drawing.Font("Arial", 16F, System.Drawing.FontStyle.Bold);
            this.txtBuscaRapida.ForeColor = System.Drawing.Color.Navy;
            this.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro;
            this.txtBuscaRapida.FormatacaoTexto = Controles.TextoNumerico.TipoFonteEscolhida.Normal;
            this.txtBuscaRapida.Location = new System.Drawing.Point(367, 25);
            this.txtBuscaRapida.MaxLength = 100;
            this.txtBuscaRapida.MostrarMensagem = true;
            this.txtBuscaRapida.Name = "txtBuscaRapida";
            this.txtBuscaRapida.Size = new System.Drawing.Size(248, 32);
            this.txtBuscaRapida.TabIndex = 2;
            this.txtBuscaRapida.KeyDown += new System.Windows.Forms.KeyEventHandler(this.txtBuscaRapida_KeyDown);
            // 
            // cBoxPesquisa
            // 
            this.cBoxPesquisa.DisplayMember = "Value";
            this.cBoxPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cBoxPesquisa.Font = new System.Drawing.Font("Arial", 16F, System.Drawing.FontStyle.Bold);
            this.cBoxPesquisa.ForeColor = System.Drawing.Color.Navy;
            this.cBoxPesquisa.Location = new System.Drawing.Point(183, 25);
            this.cBoxPesquisa.Name = "cBoxPesquisa";
            this.cBoxPesquisa.Size = new System.Drawing.Size(160, 33);
            this.cBoxPesquisa.TabIndex = 1;
            this.cBoxPesquisa.ValueMember = "Key";
            this.cBoxPesquisa.SelectedIndexChanged += new System.EventHandler(this.cBoxPesquisa_SelectedIndexChanged);
            // 
            // chkRevendas
            // 
            this.chkRevendas.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkRevendas.ForeColor = System.Drawing.Color.Navy;
            this.chkRevendas.Image = null;
            this.chkRevendas.Location = new System.Drawing.Point(744, 20);
            this.chkRevendas.Name = "chkRevendas";
            this.chkRevendas.Size = new System.Drawing.Size(88, 19);
            this.chkRevendas.TabIndex = 5;
            this.chkRevendas.Text = "Funcionários";
            this.chkRevendas.Visible = false;
            // 
            // chkClientes
            // 
            this.chkClientes.Checked = true;
            this.chkClientes.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chkClientes.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.chkClientes.ForeColor = System.Drawing.Color.Navy;
            this.chkClientes.Image = null;
            this.chkClientes.Location = new System.Drawing.Point(744, 44);
            this.chkClientes.Name = "chkClientes";
            this.chkClientes.Size = new System.Drawing.Size(64, 19);
            this.chkClientes.TabIndex = 4;
            this.chkClientes.Text = "Clientes";
            this.chkClientes.Visible = false;
            // 
            // btFiltrar
            // 
            this.btFiltrar.BackColor = System.Drawing.Color.Transparent;
            this.btFiltrar.Font = new System.Drawing.Font("Arial", 12F, System.Drawing.FontStyle.Bold);
            this.btFiltrar.Image = null;
            this.btFiltrar.Location = new System.Drawing.Point(640, 24);
            this.btFiltrar.Name = "btFiltrar";
            this.btFiltrar.Size = new System.Drawing.Size(80, 32);
            this.btFiltrar.TabIndex = 3;
            this.btFiltrar.Text = "Filtrar";
            this.btFiltrar.UseVisualStyleBackColor = false;
            this.btFiltrar.Click += new System.EventHandler(this.btFiltrar_Click);
            // 
            // frmConsultaSelecaoDestinatario
            // 
            this.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.ClientSize = new System.Drawing.Size(780, 461);
            this.ControlBox = false;
            this.Controls.Add(this.Panel1);
            this.Controls.Add(this.lblRodape);
            this.Controls.Add(this.BarDockControl3);
            this.Controls.Add(this.BarDockControl4);
            this.Controls.Add(this.BarDockControl2);
            this.Controls.Add(this.BarDockControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmConsultaSelecaoDestinatario";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Consulta Destinatário/Remetente ::";
            this.Load += new System.EventHandler(this.frmConsultaSelecaoDestinatario_Load);
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            this.Panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.GridControl2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageComboBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.GridView3)).EndInit();
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.ResumeLayout(false);
        }
    }
}
