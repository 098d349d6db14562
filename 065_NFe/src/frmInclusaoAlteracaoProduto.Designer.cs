namespace NFe
{
    using System.Drawing;
    using System.Windows.Forms;
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;

    partial class frmInclusaoAlteracaoProduto
    {
        // The item form: menu (operations, registers, end), the product with its values, ICMS under
        // the normal regime and under Simples Nacional side by side, PIS and COFINS; the footer
        // names the keys.
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.bmrMenu = new BarManager(this.components);
            this.bar1 = new Bar();
            this.btnMenuOperacoes = new BarSubItem();
            this.btnMenuGravar = new BarButtonItem();
            this.btnMenuLimpar = new BarButtonItem();
            this.btnMenuCadastros = new BarSubItem();
            this.btnProdutos = new BarButtonItem();
            this.btnFim = new BarButtonItem();
            this.barDockControlTop = new BarDockControl();
            this.lblRodaPe = new LabelControl();
            this.panel1 = new Panel();
            this.gbProduto = new GroupBox();
            this.gbTributosNormal = new GroupBox();
            this.gbTributoNacional = new GroupBox();
            this.cboCSON = new GroupBox();
            this.gbCofins = new GroupBox();
            this.SuspendLayout();

            this.btnMenuGravar.Caption = "Gravar Dados na Ficha";
            this.btnMenuGravar.ItemShortcut = new BarShortcut(Keys.F5);
            this.btnMenuGravar.ItemClick += new ItemClickEventHandler(this.btnMenuGravar_ItemClick);
            this.btnMenuLimpar.Caption = "Limpar Dados da Ficha";
            this.btnMenuLimpar.ItemShortcut = new BarShortcut(Keys.F6);
            this.btnMenuLimpar.ItemClick += new ItemClickEventHandler(this.btnMenuLimpar_ItemClick);
            this.btnMenuOperacoes.Caption = "&Operações";
            this.btnMenuOperacoes.LinksPersistInfo.AddRange(new LinkPersistInfo[] { new LinkPersistInfo(this.btnMenuGravar), new LinkPersistInfo(this.btnMenuLimpar) });
            this.btnProdutos.Caption = "Produtos";
            this.btnProdutos.ItemClick += new ItemClickEventHandler(this.btnProdutos_ItemClick);
            this.btnMenuCadastros.Caption = "&Cadastros";
            this.btnMenuCadastros.LinksPersistInfo.AddRange(new LinkPersistInfo[] { new LinkPersistInfo(this.btnProdutos) });
            this.btnFim.Alignment = BarItemLinkAlignment.Right;
            this.btnFim.Caption = "&Fim";
            this.btnFim.ItemShortcut = new BarShortcut(Keys.Escape);
            this.btnFim.ItemClick += new ItemClickEventHandler(this.btnFim_ItemClick);
            this.bar1.BarName = "Tools";
            this.bar1.DockStyle = BarDockStyle.Top;
            this.bar1.LinksPersistInfo.AddRange(new LinkPersistInfo[] { new LinkPersistInfo(this.btnMenuOperacoes), new LinkPersistInfo(this.btnMenuCadastros), new LinkPersistInfo(this.btnFim) });
            this.bmrMenu.Bars.AddRange(new Bar[] { this.bar1 });
            this.bmrMenu.DockControls.Add(this.barDockControlTop);
            this.bmrMenu.Items.AddRange(new BarItem[] { this.btnMenuOperacoes, this.btnMenuGravar, this.btnMenuLimpar, this.btnMenuCadastros, this.btnProdutos, this.btnFim });
            this.bmrMenu.Form = this;
            this.barDockControlTop.Dock = DockStyle.Top;
            this.barDockControlTop.Size = new Size(750, 25);
            this.lblRodaPe.AutoSizeMode = LabelAutoSizeMode.None;
            this.lblRodaPe.Dock = DockStyle.Bottom;
            this.lblRodaPe.Size = new Size(750, 20);
            this.lblRodaPe.Text = " F2 - Pesquisar Produto  |  F5 - Gravar  |  F6 - Limpar  |  ESC - Fim";

            this.grupo(this.gbProduto, "Produto", 10, 5, 730, 140);
            this.campo(this.gbProduto, this.LblProduto = new Label(), "Produto:", this.txtProdutoCodigo = new Controles.TextoNumerico(), 10, 15, 90);
            this.campo(this.gbProduto, this.lblNomeProduto = new Label(), "Descrição:", this.txtProdutoDescricao = new Controles.TextoNumerico(), 110, 15, 330);
            this.campo(this.gbProduto, this.lblGrupo = new Label(), "Grupo:", this.txtProdutoGrupo = new Controles.TextoNumerico(), 450, 15, 130);
            this.campo(this.gbProduto, this.lblSubGrupo = new Label(), "SubGrupo:", this.txtProdutoSubGrupo = new Controles.TextoNumerico(), 590, 15, 130);
            this.campo(this.gbProduto, this.lblUnidade = new Label(), "Unidade:", this.txtProdutoUnidade = new Controles.TextoNumerico(), 10, 55, 60);
            this.campo(this.gbProduto, this.lblNCM = new Label(), "NCM:", this.txtProdutoNCM = new Controles.TextoNumerico(), 80, 55, 100);
            this.campo(this.gbProduto, this.lblCFOP = new Label(), "CFOP:", this.cboProdutoCFOP = new Stimulsoft.Controls.StiComboBox(), 190, 55, 90);
            this.campo(this.gbProduto, this.lblTributo = new Label(), "Tributo:", this.cboProdutoTributo = new Stimulsoft.Controls.StiComboBox(), 290, 55, 160);
            this.campo(this.gbProduto, this.lblPrecoUN = new Label(), "Preço Un.:", this.txtProdutoPrecoUnitario = new TextEdit(), 460, 55, 90);
            this.campo(this.gbProduto, this.lblQuantidade = new Label(), "Quantidade:", this.txtQuantidade = new TextEdit(), 10, 95, 90);
            this.campo(this.gbProduto, this.lblAcrescimo = new Label(), "Acréscimo:", this.txtAcrescimo = new TextEdit(), 110, 95, 90);
            this.campo(this.gbProduto, this.lblDesconto = new Label(), "Desconto:", this.txtDesconto = new TextEdit(), 210, 95, 90);
            this.campo(this.gbProduto, this.lblSeguro = new Label(), "Seguro:", this.txtSeguro = new TextEdit(), 310, 95, 90);
            this.campo(this.gbProduto, this.lblFrete = new Label(), "Frete:", this.txtFrete = new TextEdit(), 410, 95, 90);
            this.campo(this.gbProduto, this.lblValorTotal = new Label(), "Valor Total:", this.txtValorTotal = new Controles.TextoNumerico(), 510, 95, 100);

            this.grupo(this.gbTributosNormal, "ICMS - Regime Normal", 10, 150, 360, 140);
            this.campo(this.gbTributosNormal, this.lblCST = new Label(), "CST:", this.cboICMSNormalCST = new Stimulsoft.Controls.StiComboBox(), 10, 15, 110);
            this.campo(this.gbTributosNormal, this.lblBcIcms = new Label(), "BC ICMS:", this.txtICMSNormalBaseCalculo = new TextEdit(), 130, 15, 100);
            this.campo(this.gbTributosNormal, this.lblRedIcms = new Label(), "Red. BC (%):", this.txtICMSNormalReducao = new TextEdit(), 240, 15, 100);
            this.campo(this.gbTributosNormal, this.lblBcIcmsFinal = new Label(), "BC Final:", this.txtICMSNormalBaseCalculoFinal = new Controles.TextoNumerico(), 10, 55, 110);
            this.campo(this.gbTributosNormal, this.lblAliqIcms = new Label(), "Alíq. ICMS (%):", this.txtICMSNormalAliquota = new TextEdit(), 130, 55, 100);
            this.campo(this.gbTributosNormal, this.lblValorIcms = new Label(), "Valor ICMS:", this.txtICMSNormalValorTotal = new Controles.TextoNumerico(), 240, 55, 100);

            this.grupo(this.gbTributoNacional, "ICMS - Simples Nacional", 380, 150, 360, 140);
            this.campo(this.gbTributoNacional, this.lblCsosn = new Label(), "CSOSN:", this.cboICMSSimplesCSOSN = new Stimulsoft.Controls.StiComboBox(), 10, 15, 110);
            this.campo(this.gbTributoNacional, this.lblAliqCredito = new Label(), "Alíq. Crédito (%):", this.txtICMSSimplesAliquota = new TextEdit(), 130, 15, 100);
            this.campo(this.gbTributoNacional, this.lblCredICms = new Label(), "Crédito ICMS:", this.txtICMSSimplesCredito = new TextEdit(), 240, 15, 100);
            this.campo(this.gbTributoNacional, this.label1 = new Label(), "BC ICMS:", this.txtICMSSimplesBaseCalculoICMS = new TextEdit(), 10, 55, 110);
            this.campo(this.gbTributoNacional, this.label2 = new Label(), "Red. BC (%):", this.txtICMSSimplesReducaoBaseCalculo = new TextEdit(), 130, 55, 100);
            this.campo(this.gbTributoNacional, this.label3 = new Label(), "BC Final:", this.txtICMSSimplesBaseCalculoFinal = new Controles.TextoNumerico(), 240, 55, 100);
            this.campo(this.gbTributoNacional, this.label4 = new Label(), "Alíq. ICMS (%):", this.txtICMSSimplesAliquotaICMS = new TextEdit(), 10, 95, 110);
            this.campo(this.gbTributoNacional, this.label5 = new Label(), "Valor ICMS:", this.txtICMSSimplesValorTotalICMS = new Controles.TextoNumerico(), 130, 95, 100);

            this.grupo(this.cboCSON, "PIS", 10, 295, 360, 100);
            this.campo(this.cboCSON, this.lblCstPis = new Label(), "CST:", this.cboPisCST = new Stimulsoft.Controls.StiComboBox(), 10, 15, 110);
            this.campo(this.cboCSON, this.lblTipCalcPis = new Label(), "Tipo Cálculo:", this.cboPisTipoCalculo = new Stimulsoft.Controls.StiComboBox(), 130, 15, 100);
            this.campo(this.cboCSON, this.lblAliqPis = new Label(), "Alíquota (%):", this.txtPisAliquotaPercentual = new TextEdit(), 240, 15, 100);
            this.campo(this.cboCSON, this.lblAliqPisDinheiro = new Label(), "Alíquota (R$):", this.txtPisDinheiroDinheiro = new TextEdit(), 10, 55, 110);
            this.campo(this.cboCSON, this.lblBaseCalcPis = new Label(), "Base Cálculo:", this.txtPisBaseCalculo = new TextEdit(), 130, 55, 100);
            this.campo(this.cboCSON, this.lblValPis = new Label(), "Valor PIS:", this.txtPisValorTotal = new Controles.TextoNumerico(), 240, 55, 100);

            this.grupo(this.gbCofins, "COFINS", 380, 295, 360, 100);
            this.campo(this.gbCofins, this.lblCstCof = new Label(), "CST:", this.cboCofinsCST = new Stimulsoft.Controls.StiComboBox(), 10, 15, 110);
            this.campo(this.gbCofins, this.lblTipoCalcCof = new Label(), "Tipo Cálculo:", this.cboCofinsTipoCalculo = new Stimulsoft.Controls.StiComboBox(), 130, 15, 100);
            this.campo(this.gbCofins, this.lblAliqCof = new Label(), "Alíquota (%):", this.txtCofinsAliquotaPercentual = new TextEdit(), 240, 15, 100);
            this.campo(this.gbCofins, this.lblAliqCofDinheiro = new Label(), "Alíquota (R$):", this.txtCofinsAliquotaDinheiro = new TextEdit(), 10, 55, 110);
            this.campo(this.gbCofins, this.lblBaseCalcCof = new Label(), "Base Cálculo:", this.txtCofinsBaseCalculo = new TextEdit(), 130, 55, 100);
            this.campo(this.gbCofins, this.lblValCof = new Label(), "Valor COFINS:", this.txtCofinsValorTotal = new Controles.TextoNumerico(), 240, 55, 100);

            // Filled from the product or computed: not typed.
            foreach (var calculado in new[] { this.txtProdutoDescricao, this.txtProdutoGrupo, this.txtProdutoSubGrupo, this.txtProdutoUnidade, this.txtValorTotal,
                this.txtICMSNormalBaseCalculoFinal, this.txtICMSNormalValorTotal, this.txtICMSSimplesBaseCalculoFinal, this.txtICMSSimplesValorTotalICMS, this.txtPisValorTotal, this.txtCofinsValorTotal })
                calculado.ReadOnly = true;
            this.txtProdutoCodigo.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico;
            this.txtProdutoNCM.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico;
            this.cboProdutoCFOP.DisplayMember = this.cboProdutoCFOP.ValueMember = "Codigo";
            this.cboICMSNormalCST.DisplayMember = this.cboICMSNormalCST.ValueMember = "Codigo";
            this.cboICMSSimplesCSOSN.DisplayMember = this.cboICMSSimplesCSOSN.ValueMember = "Codigo";
            this.cboPisCST.DisplayMember = this.cboPisCST.ValueMember = "Codigo";
            this.cboCofinsCST.DisplayMember = this.cboCofinsCST.ValueMember = "Codigo";
            foreach (var lista in new[] { this.cboProdutoTributo, this.cboPisTipoCalculo, this.cboCofinsTipoCalculo })
            {
                lista.DisplayMember = "Value";
                lista.ValueMember = "Key";
            }
            foreach (var lista in new[] { this.cboProdutoCFOP, this.cboProdutoTributo, this.cboICMSNormalCST, this.cboICMSSimplesCSOSN, this.cboPisCST, this.cboPisTipoCalculo, this.cboCofinsCST, this.cboCofinsTipoCalculo })
                lista.DropDownStyle = ComboBoxStyle.DropDownList;

            // The values the item total is made of.
            foreach (var valor in new[] { this.txtQuantidade, this.txtProdutoPrecoUnitario, this.txtAcrescimo, this.txtDesconto, this.txtSeguro, this.txtFrete })
                valor.TextChanged += new System.EventHandler(this.txtGenerico_TextChanged);
            this.txtQuantidade.EditValueChanging += new DevExpress.XtraEditors.Controls.ChangingEventHandler(this.txtQuantidade_EditValueChanging);
            this.txtQuantidade.Leave += new System.EventHandler(this.txtQuantidade_Leave);
            this.txtProdutoCodigo.KeyDown += new KeyEventHandler(this.txtProdutoCodigo_KeyDown);
            this.txtCofinsValorTotal.KeyDown += new KeyEventHandler(this.txtCofinsValorTotal_KeyDown);
            this.cboProdutoCFOP.KeyDown += new KeyEventHandler(this.cboProdutoCFOP_KeyDown);
            this.cboProdutoTributo.KeyDown += new KeyEventHandler(this.cboProdutoTributo_KeyDown);
            this.cboICMSNormalCST.KeyDown += new KeyEventHandler(this.cboICMSNormalCST_KeyDown);
            this.cboICMSSimplesCSOSN.KeyDown += new KeyEventHandler(this.cboICMSSimplesCSOSN_KeyDown);
            this.cboPisCST.KeyDown += new KeyEventHandler(this.cboPisCST_KeyDown);
            this.cboCofinsCST.KeyDown += new KeyEventHandler(this.cboCofinsCST_KeyDown);
            this.cboCofinsTipoCalculo.KeyDown += new KeyEventHandler(this.cboCofinsTipoCalculo_KeyDown);
            this.cboICMSNormalCST.SelectedIndexChanged += new System.EventHandler(this.cboICMSNormalCST_SelectedIndexChanged);
            this.cboICMSSimplesCSOSN.SelectedIndexChanged += new System.EventHandler(this.cboICMSSimplesCSOSN_SelectedIndexChanged);
            this.cboPisCST.SelectedIndexChanged += new System.EventHandler(this.cboPisCST_SelectedIndexChanged);
            this.cboPisTipoCalculo.SelectedIndexChanged += new System.EventHandler(this.cboPisTipoCalculo_SelectedIndexChanged);
            this.cboCofinsCST.SelectedIndexChanged += new System.EventHandler(this.cboCofinsCST_SelectedIndexChanged);
            this.cboCofinsTipoCalculo.SelectedIndexChanged += new System.EventHandler(this.cboCofinsTipoCalculo_SelectedIndexChanged);
            this.txtICMSNormalBaseCalculo.TextChanged += new System.EventHandler(this.txtICMSNormalBaseCalculo_TextChanged);
            this.txtICMSNormalReducao.TextChanged += new System.EventHandler(this.txtICMSNormalReducao_TextChanged);
            this.txtICMSNormalAliquota.TextChanged += new System.EventHandler(this.txtICMSNormalAliquota_TextChanged);
            this.txtICMSSimplesBaseCalculoICMS.TextChanged += new System.EventHandler(this.txtICMSSimplesBaseCalculoICMS_TextChanged);
            this.txtICMSSimplesReducaoBaseCalculo.TextChanged += new System.EventHandler(this.txtICMSSimplesReducaoBaseCalculo_TextChanged);
            this.txtICMSSimplesAliquotaICMS.TextChanged += new System.EventHandler(this.txtICMSSimplesAliquotaICMS_TextChanged);
            this.txtPisAliquotaPercentual.TextChanged += new System.EventHandler(this.txtPisAliquotaPercentual_TextChanged);
            this.txtPisDinheiroDinheiro.TextChanged += new System.EventHandler(this.txtPisDinheiroDinheiro_TextChanged);
            this.txtPisBaseCalculo.TextChanged += new System.EventHandler(this.txtPisBaseCalculo_TextChanged);
            this.txtCofinsAliquotaPercentual.TextChanged += new System.EventHandler(this.txtCofinsAliquotaPercentual_TextChanged);
            this.txtCofinsAliquotaDinheiro.TextChanged += new System.EventHandler(this.txtCofinsAliquotaDinheiro_TextChanged);
            this.txtCofinsBaseCalculo.TextChanged += new System.EventHandler(this.txtCofinsBaseCalculo_TextChanged);

            this.panel1.Dock = DockStyle.Fill;
            this.panel1.Controls.AddRange(new Control[] { this.gbProduto, this.gbTributosNormal, this.gbTributoNacional, this.cboCSON, this.gbCofins });
            this.ClientSize = new Size(750, 450);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.lblRodaPe);
            this.Controls.Add(this.barDockControlTop);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.KeyPreview = true;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmInclusaoAlteracaoProduto";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Produtos / Serviços da NF-e";
            this.ResumeLayout(false);
        }

        private void grupo(GroupBox grupo, string texto, int x, int y, int largura, int altura)
        {
            grupo.Text = texto;
            grupo.Location = new Point(x, y);
            grupo.Size = new Size(largura, altura);
        }

        // A caption over its field, in the group's tab order.
        private void campo(GroupBox grupo, Label legenda, string texto, Control campo, int x, int y, int largura)
        {
            legenda.AutoSize = true;
            legenda.Text = texto;
            legenda.Location = new Point(x, y);
            campo.Location = new Point(x, y + 15);
            campo.Size = new Size(largura, 20);
            campo.TabIndex = grupo.Controls.Count;
            grupo.Controls.Add(legenda);
            grupo.Controls.Add(campo);
        }
    }
}
