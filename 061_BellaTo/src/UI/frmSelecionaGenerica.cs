/*
 * A modal picker that lists a caller's dictionary of options, lets the user choose one with the
 * mouse, a touch button, F2/Enter or a digit key, and writes the chosen dictionary key into the
 * shared TefBase object's RetornoTelaOpcoes. The constructor stores the TefBase and screen
 * operation, then fills the list. Every confirm path ends in RetornaSelecao, which sets
 * DialogResult to OK and closes. The cancel paths go through Fechar and close without setting a
 * result.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using RenroNex.Extensions;
using DevExpress.XtraBars;
using BellaTo.Enumerator;

namespace BellaTo.UI
{
    /// <summary>
    /// Form whose only output is the value written into _tef.RetornoTelaOpcoes plus its
    /// DialogResult.
    /// </summary>
    public class frmSelecionaGenerica : XtraForm
    {
        private OperacaoTelaEnum _operacaoTela;
        /// <summary>
        /// Receives the selection, so it must be non-null whenever a confirm path can run.
        /// </summary>
        private TefBase _tef;

        /// <summary>
        /// Construtor para seleção de opções em tela
        /// </summary>
        /// <param name="listaOpcoes">Lista com as opções de seleção</param>
        /// <param name="tef">Objeto Tef</param>
        /// <param name="operacaoTela">Tipo Operação da tela</param>
        public frmSelecionaGenerica(Dictionary<string, string> listaOpcoes, TefBase tef, TipoTefEnum tipoTef, OperacaoTelaEnum operacaoTela)
        {
            InitializeComponent();
            
            _tef = tef;
            _operacaoTela = operacaoTela;

            // Runs after _operacaoTela is assigned because PreencherListView builds the window
            // title from it.
            PreencherListView(listaOpcoes);

            TopLevel = true;
        }

        private void btnFim_ItemClick(object sender, ItemClickEventArgs e)
        {
            Fechar();
        }

        private void btnFimTouch_Click(object sender, EventArgs e)
        {
            Fechar();
        }

        private void btnContinuaTouch_Click(object sender, EventArgs e)
        {
            RetornaSelecao();
        }

        /// <summary>
        /// Because KeyPreview is true, this handler sees keys before the focused list does.
        /// </summary>
        private void frmSelecionaFormaPagamento_KeyDown(object sender,KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.F2)
            {
                this.btnContinuaTouch_Click(null, null);
            }

            // Non-digit keys give -1, which is then compared as the text "-1".
            int teclaPress = ObterTextoTecla(e);
            for (int i = 0; i < lstFormaPagamento.Items.Count; i++)
            {
                // Matches on the displayed text, so an option shown as "2 - Débito" is picked by
                // D2 or NumPad2. Rows are tried in list order and the first match wins, so "1"
                // also matches "10 - ..." if that row comes first.
                if (lstFormaPagamento.Items[i].Text.StartsWith(teclaPress.ToString()))
                {
                    lstFormaPagamento.Items[i].Selected = true;
                    lstFormaPagamento.Items[i].Focused = true;
                    this.btnContinuaTouch_Click(null, null);
                    break;
                }
            }
        }

        /// <summary>
        /// Maps both the top-row digits and the numeric keypad digits to the same 0–9 value, and
        /// returns -1 for any other key.
        /// </summary>
        private int ObterTextoTecla(KeyEventArgs e)
        {
            switch (e.KeyCode)
            {
                case (Keys.D0):
                    return 0;
                case (Keys.D1):
                    return 1;
                case (Keys.D2):
                    return 2;
                case (Keys.D3):
                    return 3;
                case (Keys.D4):
                    return 4;
                case (Keys.D5):
                    return 5;
                case (Keys.D6):
                    return 6;
                case (Keys.D7):
                    return 7;
                case (Keys.D8):
                    return 8;
                case (Keys.D9):
                    return 9;
                case (Keys.NumPad0):
                    return 0;
                case (Keys.NumPad1):
                    return 1;
                case (Keys.NumPad2):
                    return 2;
                case (Keys.NumPad3):
                    return 3;
                case (Keys.NumPad4):
                    return 4;
                case (Keys.NumPad5):
                    return 5;
                case (Keys.NumPad6):
                    return 6;
                case (Keys.NumPad7):
                    return 7;
                case (Keys.NumPad8):
                    return 8;
                case (Keys.NumPad9):
                    return 9;
                default:
                    return (-1);
            }
        }

        /// <summary>
        /// A single click on a row confirms it at once; there is no separate select step.
        /// </summary>
        private void lstFormaPagamento_Click(object sender, EventArgs e)
        {
            this.btnContinuaTouch_Click(null, null);
        }

        private void btnContinua_ItemClick(object sender, ItemClickEventArgs e)
        {
            this.btnContinuaTouch_Click(null, null);
        }

        private void frmSelecionaFormaPagamento_Paint(object sender, PaintEventArgs e)
        {
            // Handled on every repaint, so focus keeps returning to the list and the arrow keys
            // move its selection.
            this.lstFormaPagamento.Focus();
        }

        #region Metodos

        /// <summary>
        /// Fecha o form 
        /// </summary>
        private void Fechar()
        {
            this.Close();
        }

        /// <summary>
        /// Preenche o ListView com as opções
        /// </summary>
        /// <param name="listaOpcoes">Lista de opcoes</param>
        private void PreencherListView(Dictionary<string, string> listaOpcoes)
        {
            // Replaces the designer's fixed caption with the description of the operation passed
            // to the constructor.
            this.Text = string.Format(":: {0} ::", _operacaoTela.GetEnumDescription());

            int valorInicial = 0;
            foreach (KeyValuePair<string, string> item in listaOpcoes)
            {
                // Inserting at a growing index keeps the dictionary's enumeration order. The key
                // becomes the item's Name, which is the value returned later, and the value
                // becomes the visible Text.
                lstFormaPagamento.Items.Insert(valorInicial, item.Key, item.Value, 0);
                
                valorInicial++;
            }
            // Pre-selects the first row so a confirm made before any click or arrow key has a
            // selection to read.
            lstFormaPagamento.Items[0].Selected = true;
        }

        /// <summary>
        /// Retorna o item selecionado e fecha o formulario
        /// </summary>
        private void RetornaSelecao()
        {
            // Reads the key from the focused item, or from the selected one when no item has focus,
            // because selection set in code does not move focus.
            ListViewItem itemEscolhido = lstFormaPagamento.FocusedItem ?? lstFormaPagamento.SelectedItems[0];
            // Stores the item's Name, which is the original dictionary key and not the label the
            // user saw.
            _tef.RetornoTelaOpcoes = lstFormaPagamento.Items[itemEscolhido.Index].Name;

            // OK tells a ShowDialog caller that a choice was made; Fechar closes without setting
            // it.
            this.DialogResult = DialogResult.OK;
            this.Close();
        }

        #endregion

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the layout and wires the handlers. The bar manager maps F2 to btnContinua and
        /// Escape to btnFim, and KeyPreview lets digit keys reach the form's KeyDown.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(BellaTo.UI.frmSelecionaGenerica));
            this.lblOpcao = new DevExpress.XtraEditors.LabelControl();
            this.lblBarraRodape = new DevExpress.XtraEditors.LabelControl();
            this.btnFimTouch = new DevExpress.XtraEditors.SimpleButton();
            this.btnContinuaTouch = new DevExpress.XtraEditors.SimpleButton();
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.lstFormaPagamento = new System.Windows.Forms.ListView();
            this.ColunaNome = new System.Windows.Forms.ColumnHeader();
            this.ColunaCodigo = new System.Windows.Forms.ColumnHeader();
            this.pnlPrincipal = new System.Windows.Forms.Panel();
            this.barMenu = new DevExpress.XtraBars.Bar();
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.bar2 = new DevExpress.XtraBars.Bar();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel();
            this.bmrMenu = new DevExpress.XtraBars.BarManager();
            this.bar3 = new DevExpress.XtraBars.Bar();
            this.cboMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnContinua = new DevExpress.XtraBars.BarButtonItem();
            this.btnFim = new DevExpress.XtraBars.BarButtonItem();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList();
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.GroupBox1.SuspendLayout();
            this.pnlPrincipal.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            this.SuspendLayout();
            // 
            // lblOpcao
            // 
            this.lblOpcao.Appearance.BackColor = System.Drawing.Color.CornflowerBlue;
            this.lblOpcao.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(91)))), ((int)(((byte)(123)))), ((int)(((byte)(167)))));
            this.lblOpcao.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.lblOpcao.Appearance.Font = new System.Drawing.Font("Arial", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lblOpcao.Appearance.ForeColor = System.Drawing.Color.White;
            this.lblOpcao.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblOpcao.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblOpcao.Location = new System.Drawing.Point(1, 1);
            this.lblOpcao.Name = "lblOpcao";
            this.lblOpcao.Size = new System.Drawing.Size(358, 30);
            this.lblOpcao.TabIndex = 473;
            this.lblOpcao.Text = " Opções";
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
            this.lblBarraRodape.Location = new System.Drawing.Point(0, 225);
            this.lblBarraRodape.Name = "lblBarraRodape";
            this.lblBarraRodape.Size = new System.Drawing.Size(521, 19);
            this.lblBarraRodape.TabIndex = 473;
            this.lblBarraRodape.Text = "   F2 ou Enter - Continua  ";
            // 
            // btnFimTouch
            // 
            this.btnFimTouch.Appearance.BackColor = System.Drawing.Color.Maroon;
            this.btnFimTouch.Appearance.BackColor2 = System.Drawing.Color.OrangeRed;
            this.btnFimTouch.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnFimTouch.Appearance.Font = new System.Drawing.Font("Arial", 14F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnFimTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btnFimTouch.Appearance.Options.UseBackColor = true;
            this.btnFimTouch.Appearance.Options.UseBorderColor = true;
            this.btnFimTouch.Appearance.Options.UseFont = true;
            this.btnFimTouch.Appearance.Options.UseForeColor = true;
            this.btnFimTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnFimTouch.Location = new System.Drawing.Point(387, 144);
            this.btnFimTouch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
            this.btnFimTouch.LookAndFeel.UseDefaultLookAndFeel = false;
            this.btnFimTouch.LookAndFeel.UseWindowsXPTheme = true;
            this.btnFimTouch.Name = "btnFimTouch";
            this.btnFimTouch.Size = new System.Drawing.Size(120, 56);
            this.btnFimTouch.TabIndex = 472;
            this.btnFimTouch.Text = "Fim";
            this.btnFimTouch.Click += new System.EventHandler(this.btnFimTouch_Click);
            // 
            // btnContinuaTouch
            // 
            this.btnContinuaTouch.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(67)))), ((int)(((byte)(97)))), ((int)(((byte)(161)))));
            this.btnContinuaTouch.Appearance.BackColor2 = System.Drawing.Color.CornflowerBlue;
            this.btnContinuaTouch.Appearance.BorderColor = System.Drawing.Color.Transparent;
            this.btnContinuaTouch.Appearance.Font = new System.Drawing.Font("Arial", 14F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.btnContinuaTouch.Appearance.ForeColor = System.Drawing.Color.LightCyan;
            this.btnContinuaTouch.Appearance.Options.UseBackColor = true;
            this.btnContinuaTouch.Appearance.Options.UseBorderColor = true;
            this.btnContinuaTouch.Appearance.Options.UseFont = true;
            this.btnContinuaTouch.Appearance.Options.UseForeColor = true;
            this.btnContinuaTouch.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.Office2003;
            this.btnContinuaTouch.Location = new System.Drawing.Point(387, 47);
            this.btnContinuaTouch.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
            this.btnContinuaTouch.LookAndFeel.UseDefaultLookAndFeel = false;
            this.btnContinuaTouch.LookAndFeel.UseWindowsXPTheme = true;
            this.btnContinuaTouch.Name = "btnContinuaTouch";
            this.btnContinuaTouch.Size = new System.Drawing.Size(120, 56);
            this.btnContinuaTouch.TabIndex = 471;
            this.btnContinuaTouch.Text = "Continua";
            this.btnContinuaTouch.Click += new System.EventHandler(this.btnContinuaTouch_Click);
            // 
            // GroupBox1
            // 
            this.GroupBox1.Controls.Add(this.lblOpcao);
            this.GroupBox1.Controls.Add(this.lstFormaPagamento);
            this.GroupBox1.Location = new System.Drawing.Point(8, 2);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(360, 222);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            //
            // lstFormaPagamento
            //
            this.lstFormaPagamento.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom)
            | System.Windows.Forms.AnchorStyles.Left)
            | System.Windows.Forms.AnchorStyles.Right)));
            this.lstFormaPagamento.BackColor = System.Drawing.Color.LightCyan;
            this.lstFormaPagamento.BorderStyle = System.Windows.Forms.BorderStyle.None;
            this.lstFormaPagamento.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
            this.ColunaNome,
            this.ColunaCodigo});
            this.lstFormaPagamento.Font = new System.Drawing.Font("Arial", 17F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.lstFormaPagamento.ForeColor = System.Drawing.Color.Navy;
            this.lstFormaPagamento.FullRowSelect = true;
            this.lstFormaPagamento.GridLines = true;
            this.lstFormaPagamento.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None;
            this.lstFormaPagamento.HideSelection = false;
            this.lstFormaPagamento.ImeMode = System.Windows.Forms.ImeMode.NoControl;
            this.lstFormaPagamento.Location = new System.Drawing.Point(1, 35);
            this.lstFormaPagamento.MultiSelect = false;
            this.lstFormaPagamento.Name = "lstFormaPagamento";
            this.lstFormaPagamento.Size = new System.Drawing.Size(356, 181);
            this.lstFormaPagamento.TabIndex = 0;
            this.lstFormaPagamento.UseCompatibleStateImageBehavior = false;
            this.lstFormaPagamento.View = System.Windows.Forms.View.Details;
            this.lstFormaPagamento.Click += new System.EventHandler(this.lstFormaPagamento_Click);
            // 
            // ColunaNome
            // 
            this.ColunaNome.Text = "Observações";
            this.ColunaNome.Width = 324;
            // 
            // ColunaCodigo
            // 
            this.ColunaCodigo.Width = 0;
            // 
            // pnlPrincipal
            // 
            this.pnlPrincipal.BackColor = System.Drawing.Color.WhiteSmoke;
            this.pnlPrincipal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnlPrincipal.Controls.Add(this.lblBarraRodape);
            this.pnlPrincipal.Controls.Add(this.btnFimTouch);
            this.pnlPrincipal.Controls.Add(this.btnContinuaTouch);
            this.pnlPrincipal.Controls.Add(this.GroupBox1);
            this.pnlPrincipal.Dock = System.Windows.Forms.DockStyle.Fill;
            this.pnlPrincipal.Location = new System.Drawing.Point(0, 37);
            this.pnlPrincipal.Name = "pnlPrincipal";
            this.pnlPrincipal.Size = new System.Drawing.Size(523, 246);
            this.pnlPrincipal.TabIndex = 402;
            // 
            // barMenu
            // 
            this.barMenu.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.barMenu.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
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
            this.bar1.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar1.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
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
            this.bar2.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar2.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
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
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaMisterChefSkindefault";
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
            this.cboMenuOperacoes,
            this.btnFim,
            this.btnContinua});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 21;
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
            new DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, this.cboMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnFim)});
            this.bar3.OptionsBar.AllowQuickCustomization = false;
            this.bar3.OptionsBar.DrawDragBorder = false;
            this.bar3.OptionsBar.MultiLine = true;
            this.bar3.OptionsBar.UseWholeRow = true;
            this.bar3.Text = "Tools";
            // 
            // cboMenuOperacoes
            // 
            this.cboMenuOperacoes.Caption = "&Operações";
            this.cboMenuOperacoes.Id = 0;
            this.cboMenuOperacoes.ImageIndex = 1;
            this.cboMenuOperacoes.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnContinua)});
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
            // btnContinua
            // 
            this.btnContinua.Caption = "&Continuar";
            this.btnContinua.Id = 19;
            this.btnContinua.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2);
            this.btnContinua.Name = "btnContinua";
            this.btnContinua.ShortcutKeyDisplayString = "F2";
            this.btnContinua.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnContinua_ItemClick);
            // 
            // btnFim
            // 
            this.btnFim.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            this.btnFim.Caption = "&Fim";
            this.btnFim.Id = 18;
            this.btnFim.ImageIndex = 0;
            this.btnFim.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape);
            this.btnFim.Name = "btnFim";
            this.btnFim.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            this.btnFim.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnFim_ItemClick);
            // 
            // BarDockControl1
            // 
            this.BarDockControl1.CausesValidation = false;
            this.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.BarDockControl1.Location = new System.Drawing.Point(0, 0);
            this.BarDockControl1.Size = new System.Drawing.Size(523, 37);
            // 
            // BarDockControl2
            // 
            this.BarDockControl2.CausesValidation = false;
            this.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarDockControl2.Location = new System.Drawing.Point(0, 283);
            this.BarDockControl2.Size = new System.Drawing.Size(523, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 37);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 246);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(523, 37);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 246);
            // 
            // imlMenu
            // 
            this.imlMenu.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imlMenu.ImageStream")));
            this.imlMenu.TransparentColor = System.Drawing.Color.Transparent;
            this.imlMenu.Images.SetKeyName(0, "79.bmp");
            this.imlMenu.Images.SetKeyName(1, "PbMenuOperacoes.Image.png");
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
            // frmSelecionaGenerica
            // 
            this.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit;
            this.ClientSize = new System.Drawing.Size(523, 283);
            this.ControlBox = false;
            this.Controls.Add(this.pnlPrincipal);
            this.Controls.Add(this.BarDockControl3);
            this.Controls.Add(this.BarDockControl4);
            this.Controls.Add(this.BarDockControl2);
            this.Controls.Add(this.BarDockControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmSelecionaGenerica";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = ":: Forma de Pagamento ::";
            this.Paint += new System.Windows.Forms.PaintEventHandler(this.frmSelecionaFormaPagamento_Paint);
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.frmSelecionaFormaPagamento_KeyDown);
            this.GroupBox1.ResumeLayout(false);
            this.pnlPrincipal.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            this.ResumeLayout(false);

        }

        internal System.Windows.Forms.Panel pnlPrincipal;
        internal DevExpress.XtraEditors.LabelControl lblBarraRodape;
        internal DevExpress.XtraEditors.SimpleButton btnFimTouch;
        internal DevExpress.XtraEditors.SimpleButton btnContinuaTouch;
        internal System.Windows.Forms.GroupBox GroupBox1;
        internal DevExpress.XtraEditors.LabelControl lblOpcao;
        internal System.Windows.Forms.ListView lstFormaPagamento;
        internal System.Windows.Forms.ColumnHeader ColunaNome;
        /// <summary>
        /// Zero width keeps this second column out of view; only the first column holds text.
        /// </summary>
        internal System.Windows.Forms.ColumnHeader ColunaCodigo;
        internal DevExpress.XtraBars.Bar barMenu;
        internal DevExpress.XtraBars.Bar bar1;
        internal DevExpress.XtraBars.Bar bar2;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal DevExpress.XtraBars.BarManager bmrMenu;
        internal DevExpress.XtraBars.Bar bar3;
        internal DevExpress.XtraBars.BarSubItem cboMenuOperacoes;
        internal DevExpress.XtraBars.BarButtonItem btnContinua;
        internal DevExpress.XtraBars.BarButtonItem btnFim;
        internal DevExpress.XtraBars.BarDockControl BarDockControl1;
        internal DevExpress.XtraBars.BarDockControl BarDockControl2;
        internal DevExpress.XtraBars.BarDockControl BarDockControl3;
        internal DevExpress.XtraBars.BarDockControl BarDockControl4;
        internal System.Windows.Forms.ImageList imlMenu;
        internal DevExpress.XtraEditors.Repository.RepositoryItemImageEdit RepositoryItemImageEdit1;
        internal DevExpress.XtraEditors.Repository.RepositoryItemTextEdit RepositoryItemTextEdit1;
        private System.ComponentModel.IContainer components = null;
    }
}
