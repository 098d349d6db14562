/*
 * Windows Forms dialog for entering a new item on an electronic invoice, or editing an existing
 * one: it picks a product, its quantity and prices, and its ICMS, PIS and COFINS tax settings. The
 * constructors create the business services first, then fill the lookup combos and apply input
 * masks. The edit constructor also loads the item passed in. Product lookup clones the current
 * item, lets the item service add the product to the copy, and reloads the screen from the result.
 * Saving builds a fresh item from the screen and validates it before updating the product's NCM. A
 * new item is then appended to ListaItensNFe; in edit mode the caller's object is overwritten in
 * place.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using EmissorEletronico.Enum;
using NFe.Business;
using NFe.Util;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;
using RenroNex.Extensions;
using ClassesMisterChefNet;
using DevExpress.XtraBars;
using RenroNex;

namespace NFe
{
    public partial class frmInclusaoAlteracaoProduto : Form
    {
        private const string FORMATACAO_VALOR = "N2";

        private Business.ItemNotaFiscalEletronica m_serviceItemNFe;
        private Business.Tributo m_serviceTributo;
        private Business.Cadastro m_serviceCadastro;
        /// <summary>
        /// Item currently being edited on screen. It is read only through ItemNFeAtual, which
        /// refreshes it from the screen first.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO m_itemNFeAtual;
        /// <summary>
        /// Item handed to the edit constructor. Null means inclusion mode, and gravarItemNFe uses
        /// that to choose between adding a new item and overwriting this one.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO m_itemNFeAlteracao;
        private Boolean m_lock;
        /// <summary>
        /// Backing field for Regime. Null means no regime was set, and then both tax group boxes
        /// stay visible.
        /// </summary>
        private RegimeEnum? m_regime;
        private Boolean alterarProduto;

        private System.ComponentModel.IContainer components;
        internal Bar bar7;
        internal Bar bar1;
        internal Bar Bar3;
        internal BarManager bmrMenu;
        internal Bar bar2;
        internal BarSubItem cboMenuOperacoes;
        private BarSubItem btnMenuCadastros;
        internal BarButtonItem btnFim;
        internal BarDockControl barDockControlTop;
        internal BarDockControl barDockControlBottom;
        internal BarDockControl barDockControlLeft;
        internal BarDockControl barDockControlRight;
        internal System.Windows.Forms.ImageList imlMenu;
        internal BarButtonItem BarButtonItem1;
        internal DevExpress.LookAndFeel.DefaultLookAndFeel dlfMenu;
        internal DevExpress.XtraEditors.LabelControl lblRodaPe;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.GroupBox gbCofins;
        private System.Windows.Forms.Label lblValCof;
        private System.Windows.Forms.Label lblBaseCalcCof;
        private System.Windows.Forms.Label lblAliqCofDinheiro;
        private System.Windows.Forms.Label lblAliqCof;
        private System.Windows.Forms.Label lblTipoCalcCof;
        private System.Windows.Forms.Label lblCstCof;
        private System.Windows.Forms.GroupBox cboCSON;
        private System.Windows.Forms.Label lblValPis;
        private System.Windows.Forms.Label lblBaseCalcPis;
        private System.Windows.Forms.Label lblAliqPisDinheiro;
        private System.Windows.Forms.Label lblAliqPis;
        private System.Windows.Forms.Label lblTipCalcPis;
        private System.Windows.Forms.Label lblCstPis;
        private System.Windows.Forms.GroupBox gbTributoNacional;
        private System.Windows.Forms.Label lblCredICms;
        private System.Windows.Forms.Label lblAliqCredito;
        private System.Windows.Forms.Label lblCsosn;
        private System.Windows.Forms.GroupBox gbTributosNormal;
        private System.Windows.Forms.Label lblValorIcms;
        private System.Windows.Forms.Label lblAliqIcms;
        private System.Windows.Forms.Label lblBcIcmsFinal;
        private System.Windows.Forms.Label lblRedIcms;
        private System.Windows.Forms.Label lblBcIcms;
        private System.Windows.Forms.Label lblCST;
        private System.Windows.Forms.GroupBox gbProduto;
        private System.Windows.Forms.Label lblTributo;
        private System.Windows.Forms.Label lblCFOP;
        private Controles.TextoNumerico txtValorTotal;
        private System.Windows.Forms.Label lblValorTotal;
        private System.Windows.Forms.Label lblFrete;
        private System.Windows.Forms.Label lblSeguro;
        private System.Windows.Forms.Label lblDesconto;
        private System.Windows.Forms.Label lblAcrescimo;
        private System.Windows.Forms.Label lblPrecoUN;
        private System.Windows.Forms.Label lblQuantidade;
        private System.Windows.Forms.Label lblNCM;
        private System.Windows.Forms.Label lblUnidade;
        private System.Windows.Forms.Label lblSubGrupo;
        private System.Windows.Forms.Label lblGrupo;
        private System.Windows.Forms.Label lblNomeProduto;
        private Controles.TextoNumerico txtProdutoCodigo;
        private System.Windows.Forms.Label LblProduto;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        internal Controles.TextoNumerico txtCofinsValorTotal;
        internal Controles.TextoNumerico txtPisValorTotal;
        internal Controles.TextoNumerico txtICMSNormalValorTotal;
        internal Controles.TextoNumerico txtICMSNormalBaseCalculoFinal;
        internal Controles.TextoNumerico txtProdutoUnidade;
        internal Controles.TextoNumerico txtProdutoSubGrupo;
        internal Controles.TextoNumerico txtProdutoGrupo;
        internal Controles.TextoNumerico txtProdutoDescricao;
        internal Stimulsoft.Controls.StiComboBox cboICMSSimplesCSOSN;
        internal Stimulsoft.Controls.StiComboBox cboProdutoTributo;
        internal Stimulsoft.Controls.StiComboBox cboProdutoCFOP;
        internal Stimulsoft.Controls.StiComboBox cboICMSNormalCST;
        internal Stimulsoft.Controls.StiComboBox cboCofinsTipoCalculo;
        internal Stimulsoft.Controls.StiComboBox cboPisTipoCalculo;
        internal Stimulsoft.Controls.StiComboBox cboPisCST;
        internal Stimulsoft.Controls.StiComboBox cboCofinsCST;
        private DevExpress.XtraEditors.TextEdit txtQuantidade;
        private DevExpress.XtraEditors.TextEdit txtProdutoPrecoUnitario;
        private DevExpress.XtraEditors.TextEdit txtAcrescimo;
        private DevExpress.XtraEditors.TextEdit txtDesconto;
        private DevExpress.XtraEditors.TextEdit txtSeguro;
        private DevExpress.XtraEditors.TextEdit txtFrete;
        private DevExpress.XtraEditors.TextEdit txtICMSNormalReducao;
        private DevExpress.XtraEditors.TextEdit txtICMSNormalBaseCalculo;
        private DevExpress.XtraEditors.TextEdit txtICMSNormalAliquota;
        private DevExpress.XtraEditors.TextEdit txtICMSSimplesCredito;
        private DevExpress.XtraEditors.TextEdit txtICMSSimplesAliquota;
        private DevExpress.XtraEditors.TextEdit txtPisAliquotaPercentual;
        private DevExpress.XtraEditors.TextEdit txtPisBaseCalculo;
        private DevExpress.XtraEditors.TextEdit txtPisDinheiroDinheiro;
        private DevExpress.XtraEditors.TextEdit txtCofinsAliquotaPercentual;
        private DevExpress.XtraEditors.TextEdit txtCofinsBaseCalculo;
        private DevExpress.XtraEditors.TextEdit txtCofinsAliquotaDinheiro;
        private BarButtonItem btnProdutos;
        private BarSubItem btnMenuOperacoes;
        private BarButtonItem btnMenuGravar;
        private BarButtonItem btnMenuLimpar;
        private Controles.TextoNumerico txtProdutoNCM;
        private DevExpress.XtraEditors.TextEdit txtICMSSimplesAliquotaICMS;
        private DevExpress.XtraEditors.TextEdit txtICMSSimplesReducaoBaseCalculo;
        private DevExpress.XtraEditors.TextEdit txtICMSSimplesBaseCalculoICMS;
        internal Controles.TextoNumerico txtICMSSimplesValorTotalICMS;
        private System.Windows.Forms.Label label5;
        private System.Windows.Forms.Label label4;
        internal Controles.TextoNumerico txtICMSSimplesBaseCalculoFinal;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.Label label2;

        /// <summary>
        /// Items accepted in inclusion mode, in the order they were saved. Answering Yes to "add
        /// more" can leave several entries here; the caller reads them after the dialog returns OK.
        /// </summary>
        public List<ItemNotaFiscalEletronicaDTO> ListaItensNFe { get; private set; }
        /// <summary>
        /// Setting the regime switches which ICMS group is shown. SimplesNacional hides the CST
        /// group and shows CSOSN, RegimeNormal does the reverse, and null or any other value leaves
        /// both visible.
        /// </summary>
        public RegimeEnum? Regime
        {
            get { return m_regime; }
            set
            {
                m_regime = value;
                // The comparisons read the property just assigned, so they see the new value.
                ExibirCST = (Regime != RegimeEnum.SimplesNacional);
                ExibirCSOSN = (Regime != RegimeEnum.RegimeNormal);
            }
        }
        /// <summary>
        /// These two flags have no storage of their own; they read and write the group boxes'
        /// Visible state directly.
        /// </summary>
        private Boolean ExibirCST { get { return gbTributosNormal.Visible; } set { gbTributosNormal.Visible = value; } }
        private Boolean ExibirCSOSN { get { return gbTributoNacional.Visible; } set { gbTributoNacional.Visible = value; } }
        /// <summary>
        /// Every read of this property runs popularItemNFe on the stored item, so callers get it
        /// after it has been refreshed. The setter stores the object as it is.
        /// </summary>
        private ItemNotaFiscalEletronicaDTO ItemNFeAtual
        {
            get
            {
                return popularItemNFe(m_itemNFeAtual);
            }
            set
            {
                m_itemNFeAtual = value;
            }
        }
        public ConfiguracaoDTO Configuracao { get; set; }
        public TipoDocumentoEnum TipoDocumento { get; set; }
        private FinalidadeEnum Finalidade;

        /// <summary>
        /// Inclusion constructor. The order of the calls matters: controls must exist, then the
        /// services, then the combos that depend on those services.
        /// </summary>
        public frmInclusaoAlteracaoProduto(TipoDocumentoEnum tipoDocumento, ConfiguracaoDTO configuracao,FinalidadeEnum finalidade)
        {
            // Creates the controls; everything below touches them.
            InitializeComponent();

            Finalidade = finalidade;
            // Runs after Finalidade is assigned, so the item service in carregarDadosIniciais is
            // built with the finalidade passed in.
            carregarDadosIniciais();
            // Needs m_serviceTributo, which carregarDadosIniciais has just created, so this call
            // cannot move above it.
            carregarComboCFOPs(tipoDocumento,finalidade);
            this.Configuracao = configuracao;
            TipoDocumento = tipoDocumento;
            FormatarMascara200();

        }
        /// <summary>
        /// Edit constructor. It runs the inclusion constructor first, so the services and combos
        /// exist before the item's values are pushed into them.
        /// </summary>
        public frmInclusaoAlteracaoProduto(ItemNotaFiscalEletronicaDTO itemNFe, TipoDocumentoEnum tipoDocumento, ConfiguracaoDTO configuracao, FinalidadeEnum finalidade)
            : this(tipoDocumento, configuracao,finalidade)
        {
            // A non-null value here puts gravarItemNFe into alteration mode for the life of the
            // form.
            m_itemNFeAlteracao = itemNFe;
            carregarItemNFe(m_itemNFeAlteracao);
            // Runs the layout mask setup a second time, after the item has been loaded.
            FormatarMascara200();
        }

        /// <summary>
        /// Used only when the session's emission layout version is "2.00". It swaps the quantity
        /// and PIS/COFINS rate editors to regular-expression masks, where a comma is the decimal
        /// separator. Under any other version the designer masks stay.
        /// </summary>
        private void FormatarMascara200()
        {
            if (Util.SessionMisterChef.ConfiguracaoEmissaoNFe.VersaoLayout == "2.00")
            {
                this.txtQuantidade.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;

                // Allows 1 to 11 integer digits and up to 3 decimals. For example,
                // "12345678901,123" is accepted.
                this.txtQuantidade.Properties.Mask.EditMask = @"\d\d?\d?\d?\d?\d?\d?\d?\d?\d?\d?,?\d?\d?\d?";
                this.txtCofinsAliquotaDinheiro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
                // Rate masks allow 1 to 5 integer digits and up to 2 decimals, for example
                // "12345,67". The same pattern is used for each PIS and COFINS rate field below.
                this.txtCofinsAliquotaDinheiro.Properties.Mask.EditMask = @"\d\d?\d?\d?\d?,?\d?\d?";
                this.txtCofinsAliquotaPercentual.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
                this.txtCofinsAliquotaPercentual.Properties.Mask.EditMask = @"\d\d?\d?\d?\d?,?\d?\d?";
                this.txtPisAliquotaPercentual.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
                this.txtPisAliquotaPercentual.Properties.Mask.EditMask = @"\d\d?\d?\d?\d?,?\d?\d?";
                this.txtPisDinheiroDinheiro.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
                this.txtPisDinheiroDinheiro.Properties.Mask.EditMask = @"\d\d?\d?\d?\d?,?\d?\d?";
            }
        }

        /// <summary>
        /// Creates the three business services and the empty result list, resets the current item,
        /// and loads the combos. The combos need m_serviceTributo to exist, so the services are
        /// created first.
        /// </summary>
        private void carregarDadosIniciais()
        {
            // The item service is built with the finalidade given to the constructor and uses it
            // for every later add and validate call.
            m_serviceItemNFe = new Business.ItemNotaFiscalEletronica(Finalidade);
            m_serviceTributo = new Business.Tributo();
            m_serviceCadastro = new Business.Cadastro();

            ListaItensNFe = new List<ItemNotaFiscalEletronicaDTO>();

            // Goes through the setter only, so the new item is stored without being refreshed from
            // the screen.
            ItemNFeAtual = new ItemNotaFiscalEletronicaDTO();

            carregarCombos();
        }

        private void carregarCombos()
        {
            carregarCombosTributo();
            carregarComboCSOSN();
            carregarComboTipoCalculo();
            carregarComboCSTs();
            carregarComboPisCofinsCst();
        }

        /// <summary>
        /// Fixed list of four taxation options, shown by their enum descriptions. It starts with
        /// nothing selected.
        /// </summary>
        private void carregarCombosTributo()
        {
            cboProdutoTributo.DataSource = new List<TributacaoEnumListItem>() {
                                                                                new TributacaoEnumListItem(TributacaoEnum.Tributado, TributacaoEnum.Tributado.GetEnumDescription()),
                                                                                new TributacaoEnumListItem(TributacaoEnum.Isento,TributacaoEnum.Isento.GetEnumDescription()),
                                                                                new TributacaoEnumListItem(TributacaoEnum.SubstituicaoTributaria,TributacaoEnum.SubstituicaoTributaria.GetEnumDescription()),
                                                                                new TributacaoEnumListItem(TributacaoEnum.NaoTributado, TributacaoEnum.NaoTributado.GetEnumDescription())};
            // Index -1 leaves the combo empty, so the user or a loaded item has to choose one.
            cboProdutoTributo.SelectedIndex = -1;
        }

        /// <summary>
        /// Loads CSOSN codes from the tax service. A blank entry is put in front and selected, so
        /// the combo starts with "no CSOSN" rather than the first real code.
        /// </summary>
        private void carregarComboCSOSN()
        {
            List<CsosnDTO> listaCsosn = m_serviceTributo.ObterCSOSN();
            // limparCampos returns to this index 0, which is this blank entry.
            listaCsosn.Insert(0, new CsosnDTO() {Codigo = "" });
            cboICMSSimplesCSOSN.DataSource = listaCsosn;
            cboICMSSimplesCSOSN.SelectedIndex = 0;
        }

        /// <summary>
        /// PIS and COFINS each get their own list with the same two options, Percentual and Valor,
        /// so selecting one does not move the other.
        /// </summary>
        private void carregarComboTipoCalculo()
        {
            cboPisTipoCalculo.DataSource = new List<TipoCalculoListItem>() {
                                                                            new TipoCalculoListItem(TipoCalculoEnum.Percentual, TipoCalculoEnum.Percentual.GetEnumDescription()),
                                                                            new TipoCalculoListItem(TipoCalculoEnum.Valor, TipoCalculoEnum.Valor.GetEnumDescription())};

            cboCofinsTipoCalculo.DataSource = new List<TipoCalculoListItem>() {
                                                                            new TipoCalculoListItem(TipoCalculoEnum.Percentual, TipoCalculoEnum.Percentual.GetEnumDescription()),
                                                                            new TipoCalculoListItem(TipoCalculoEnum.Valor, TipoCalculoEnum.Valor.GetEnumDescription())};

            // Each combo is set to -1 twice. In both cases it is left with no calculation type
            // selected.
            cboPisTipoCalculo.SelectedIndex = -1;
            cboPisTipoCalculo.SelectedIndex = -1;
            cboCofinsTipoCalculo.SelectedIndex = -1;
            cboCofinsTipoCalculo.SelectedIndex = -1;
        }

        /// <summary>
        /// The CFOP list depends on the document type and on the finalidade, which is passed to the
        /// service as its integer value. It starts with nothing selected.
        /// </summary>
        private void carregarComboCFOPs(TipoDocumentoEnum tipoDocumento, FinalidadeEnum finalidade)
        {
                cboProdutoCFOP.DataSource = m_serviceTributo.ObterCFOPsPorTipoDocumento(tipoDocumento, (Int32)finalidade);

            cboProdutoCFOP.SelectedIndex = -1;
            
        }

        /// <summary>
        /// Loads ICMS CSTs with a leading blank entry. That entry never calculates automatically
        /// and marks base, reduction and rate as optional, so having no CST chosen forces no field.
        /// </summary>
        private void carregarComboCSTs()
        {
            List<CstDTO> listaCst = m_serviceTributo.ObterCSTs();
            // The blank row is index 0, and the loop below skips it.
            listaCst.Insert(0, new CstDTO()
            {
                Codigo = "",
                CalculoAutomatico = CalculoAutomaticoEnum.Nunca,
                ObrigatoriedadeBaseCalculo = ImposicaoEnum.Opcional,
                ObrigatoriedadeReducaoBaseCalculo=ImposicaoEnum.Opcional,
                ObrigatoriedadeAliquota=ImposicaoEnum.Opcional
            });
            // Skipping i = 0 also matters for Substring(1). On the blank "" code that call would
            // throw ArgumentOutOfRangeException.
            for (int i = 0; i < listaCst.Count; i++)
            {
                // Substring(1) drops the first character, so a code such as "051" compares as
                // "51". Only under layout "3.10" are those CSTs flagged to count toward the
                // invoice's base.
                if (i > 0 && listaCst[i].Codigo.Substring(1) == "51" && Util.SessionMisterChef.ConfiguracaoEmissaoNFe.VersaoLayout == "3.10")//Criado utilizando SessionMisterChef, pois configuracao é herdado
                {
                    listaCst[i].ComporBaseCalculoNota = true;
                }
            }
            cboICMSNormalCST.DataSource = listaCst;
            cboICMSNormalCST.SelectedIndex = 0;
        }

        /// <summary>
        /// PIS and COFINS share the same CST codes but are bound to two distinct lists. In
        /// WinForms, two combos bound to one list object in the same binding context would move
        /// their selections together. The DTO objects inside the two lists are still shared.
        /// </summary>
        private void carregarComboPisCofinsCst()
        {
            List<PisCofinsCstDTO> listaPisCofinsCst = m_serviceTributo.ObterPisCofinsCst();
            // The leading blank entry sets BloquearTipoCalculo, marking the calculation type as
            // locked while no CST is chosen.
            List<PisCofinsCstDTO> listaPis = new List<PisCofinsCstDTO>(){new PisCofinsCstDTO() { Codigo = String.Empty, BloquearTipoCalculo = true}};
            listaPis.AddRange(listaPisCofinsCst);

            List<PisCofinsCstDTO> listaCofins = new List<PisCofinsCstDTO>() { new PisCofinsCstDTO() { Codigo = String.Empty, BloquearTipoCalculo = true } };
            listaCofins.AddRange(listaPisCofinsCst);

            // No SelectedIndex is set here; limparCampos later resets both combos to the blank
            // entry at index 0.
            cboPisCST.DataSource = listaPis;
            cboCofinsCST.DataSource = listaCofins;
        }

        /// <summary>
        /// Resolves a product code and merges that product into a copy of the current item. It then
        /// reloads the whole screen from the service's result.
        /// </summary>
        private void pesquisarProduto(String codigo)
        {
            try
            {
                Int64 produtoCodigo;

                // A blank code opens the product search list. Zero from that list means nothing
                // was picked, and the screen is left unchanged.
                if (String.IsNullOrWhiteSpace(codigo))
                {
                    produtoCodigo = Util.SessionMisterChef.TelasRetaguarda.AbrirListaProduto();

                    if (produtoCodigo == 0)
                    {
                        return;
                    }
                }
                else
                {
                    // Only BusinessException is caught below, so a code that is not a valid Int64
                    // raises its conversion exception to the caller.
                    produtoCodigo = Convert.ToInt64(codigo);
                }

                // Stock is taken into account only for outgoing documents, and only when the
                // configuration enables receiving. Configuracao must already be set.
                Boolean considerarEstoqueMercadoria = Configuracao.RealizarRecebimento && TipoDocumento == TipoDocumentoEnum.Saida;

                // The getter refreshes the item from the screen, and Clone gives the service a
                // separate copy. The stored current item changes only through what carregarItemNFe
                // does with the result.
                ItemNotaFiscalEletronicaDTO itemNFe = (ItemNotaFiscalEletronicaDTO)ItemNFeAtual.Clone();

                // The service may reject the product by throwing BusinessException, which is
                // handled below.
                itemNFe = m_serviceItemNFe.AdicionarProduto(itemNFe, produtoCodigo, considerarEstoqueMercadoria);

                carregarItemNFe(itemNFe);
            }
            catch (NFe.Util.BusinessException ex)
            {
                // Each business error is shown as a warning with its own message.
                MessageBox.Show(this, ex.Message, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1);

                // The exact text "Produto Bloqueado." is the only message that wipes the form. Any
                // other business error leaves the fields as they were.
                if (ex.Message == "Produto Bloqueado.")
                {
                    limparCampos();
                }
            }

        }

        /// <summary>
        /// Resets the dialog for the next entry. It swaps in a new empty item and clears every
        /// field. Combos that have a blank first entry return to index 0, and the others return to
        /// -1. Focus then goes back to the product code.
        /// </summary>
        private void limparCampos()
        {
            ItemNFeAtual = new ItemNotaFiscalEletronicaDTO();

            txtQuantidade.Text = String.Empty;
            txtAcrescimo.Text = String.Empty;
            txtDesconto.Text = String.Empty;
            txtSeguro.Text = String.Empty;
            txtFrete.Text = String.Empty;
            txtValorTotal.Text = String.Empty;

            txtProdutoCodigo.Text = String.Empty;
            txtProdutoDescricao.Text = String.Empty;
            txtProdutoGrupo.Text = String.Empty;
            txtProdutoSubGrupo.Text = String.Empty;
            txtProdutoUnidade.Text = String.Empty;
            // The NCM field is cleared with null, while the other text fields get String.Empty.
            txtProdutoNCM.Text = null;
            cboProdutoCFOP.SelectedIndex = -1;
            cboProdutoTributo.SelectedIndex = -1;
            txtProdutoPrecoUnitario.Text = String.Empty;
            cboICMSNormalCST.SelectedIndex = 0;
            txtICMSNormalBaseCalculo.Text = String.Empty;
            txtICMSNormalReducao.Text = String.Empty;
            txtICMSNormalAliquota.Text = String.Empty;
            txtICMSNormalBaseCalculoFinal.Text = String.Empty;
            txtICMSNormalValorTotal.Text = String.Empty;

            // Index 0 is the blank CSOSN inserted by carregarComboCSOSN.
            cboICMSSimplesCSOSN.SelectedIndex = 0;
            txtICMSSimplesAliquota.Text = String.Empty;
            txtICMSSimplesCredito.Text = String.Empty;
            txtICMSSimplesBaseCalculoICMS.Text = String.Empty;
            txtICMSSimplesReducaoBaseCalculo.Text = String.Empty;
            txtICMSSimplesBaseCalculoFinal.Text = String.Empty;
            txtICMSSimplesAliquotaICMS.Text = String.Empty;
            txtICMSSimplesValorTotalICMS.Text = String.Empty;

            // Index 0 is the blank CST entry with BloquearTipoCalculo set.
            cboPisCST.SelectedIndex = 0;
            cboPisTipoCalculo.SelectedIndex = -1;
            cboPisTipoCalculo.SelectedIndex = -1;
            txtPisAliquotaPercentual.Text = String.Empty;
            txtPisDinheiroDinheiro.Text = String.Empty;
            txtPisBaseCalculo.Text = String.Empty;
            txtPisValorTotal.Text = String.Empty;

            cboCofinsCST.SelectedIndex = 0;
            cboCofinsTipoCalculo.SelectedIndex = -1;
            cboCofinsTipoCalculo.SelectedIndex = -1;
            txtCofinsAliquotaPercentual.Text = String.Empty;
            txtCofinsAliquotaDinheiro.Text = String.Empty;
            txtCofinsBaseCalculo.Text = String.Empty;
            txtCofinsValorTotal.Text = String.Empty;

            // Puts the cursor where the next product lookup starts.
            txtProdutoCodigo.Focus();
        }

        /// <summary>
        /// Saves the screen. In inclusion mode, a successful save asks whether to add another: Yes
        /// clears the form and keeps it open, No closes it with OK. In edit mode a successful save
        /// asks for confirmation, and only Yes closes with OK.
        /// </summary>
        private void gravarItemNFe()
        {
            if (m_itemNFeAlteracao == null)
            {
                if(incluirItemNFe())
                {
                    if (MessageBox.Show(Resource.MSG_CadastrarMaisFichas, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                    {
                        limparCampos();
                    }
                    else
                    {
                        // On a modal form, setting DialogResult closes it. The caller then reads
                        // ListaItensNFe.
                        this.DialogResult = DialogResult.OK;
                    }
                }
            }
            else
            {
                if (alterarItemNFe())
                {
                    // The edited item has already been overwritten by alterarItemNFe before this
                    // question. Answering No keeps the form open but does not undo that.
                    if (MessageBox.Show(Resource.MSG_AlterarFicha, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                    {
                        this.DialogResult = DialogResult.OK;
                    }
                }
            }
        }

        /// <summary>
        /// Sends the item's product to the registration service for its NCM update. Both save paths
        /// call this only after validation has passed.
        /// </summary>
        private void atualizarDadosProduto(ItemNotaFiscalEletronicaDTO itemNFe)
        {
            m_serviceCadastro.AtualizarNCM(itemNFe.Produto);
        }

        /// <summary>
        /// Builds a new item from the screen, so the object added to the list is separate from the
        /// one kept on screen. Nothing is saved or added if validation fails.
        /// </summary>
        private Boolean incluirItemNFe()
        {
            ItemNotaFiscalEletronicaDTO itemNFe = new ItemNotaFiscalEletronicaDTO();
            popularItemNFe(itemNFe);
            if (validarItemNFe(itemNFe))
            {
                atualizarDadosProduto(itemNFe);
                // A new DTO is created on each call, so repeated inclusions add separate objects.
                ListaItensNFe.Add(itemNFe);
                return true;
            }
            else
            {
                return false;
            }
    
        }


        /// <summary>
        /// Recalculates PIS and COFINS after a value change. When a tax is calculated by amount
        /// ("Valor"), its base field is cleared first. Bases are then rebuilt from the total and
        /// the quantity before the totals are worked out.
        /// </summary>
        private void AtualizarValorTotalItemNFePisCofins()
        {
            // Compares the selected value's text with "Valor". A null selection counts as not
            // Valor, so the base is kept.
            if (cboCofinsTipoCalculo.SelectedValue != null && cboCofinsTipoCalculo.SelectedValue.ToString() == "Valor")
                txtCofinsBaseCalculo.Text = String.Empty;
            if (cboPisTipoCalculo.SelectedValue != null && cboPisTipoCalculo.SelectedValue.ToString() == "Valor")
                txtPisBaseCalculo.Text = String.Empty;

            atualizarValorBasePorValorTotal();
            // Each ItemNFeAtual read refreshes the item from the screen, so both arguments come
            // from the same current quantity.
            atualizarValorBasePorQuantidade(ItemNFeAtual.Quantidade, ItemNFeAtual.Quantidade);
            calcularTotalValorPis();
            calcularTotalValorCofins();

        }

        /// <summary>
        /// Validates a throwaway copy first, so the caller's item stays as it was when validation
        /// fails. Only after success is the screen written into m_itemNFeAlteracao, which is the
        /// same object the caller passed in.
        /// </summary>
        private Boolean alterarItemNFe()
        {
            ItemNotaFiscalEletronicaDTO itemNFe = new ItemNotaFiscalEletronicaDTO();
            popularItemNFe(itemNFe);

            if (validarItemNFe(itemNFe))
            {
                atualizarDadosProduto(itemNFe);
                popularItemNFe(m_itemNFeAlteracao);
                return true;
            }
            return false;

        }

        /// <summary>
        /// Asks the item service for errors under the current regime, which may be null. An empty
        /// list counts as valid.
        /// </summary>
        private Boolean validarItemNFe(ItemNotaFiscalEletronicaDTO itemNFe)
        {
            List<DetalheErroNFe> lstMensagens = m_serviceItemNFe.Validar(itemNFe, Regime);

            if (lstMensagens.Count > 0)
            {
                // One line per error as "field - description". For example, two errors produce two
                // lines joined by "\n" in a single message box.
                string descricaoErro = string.Join("\n",lstMensagens.Select(a => String.Format("{0} - {1}", a.CampoDescricao, a.Descricao)).ToArray());
                MessageBox.Show(descricaoErro, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Stop);
                return false;
            }

            return true;
        }



        /// <summary>
        /// Rejects a fractional quantity for a product that is neither fractionable nor weighable.
        /// A comma followed by a nonzero part counts as fractional, so "5,00" passes and "5,5" is
        /// rejected. On rejection the quantity is cleared and refocused. A null product or an empty
        /// quantity always passes.
        /// </summary>
        private Boolean validaVendaFracionada()
        {
            ProdutoDTO produto = ItemNFeAtual.Produto;

            // The comma check comes before valorFracionado, which is why that method only sees
            // text that contains a comma here.
            if (produto != null && produto.PermiteVendaFracionada == false && !produto.Pesavel && !txtQuantidade.Text.Trim().Equals("") &&
                    txtQuantidade.Text.Contains(",") && valorFracionado(txtQuantidade.Text) > 0)
            {
                MessageBox.Show(Resource.MSG_ProdutoNaoPermiteValorFracionado, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
                txtQuantidade.Text = String.Empty;
                txtQuantidade.Focus();
                return false;
            }
            return true;
        }

        /// <summary>
        /// Returns the digits after the first comma as an integer. For "12,50" the comma is at
        /// index 2, so reading starts at 3 with 5 - 3 = 2 characters, and "50" gives 50.
        /// </summary>
        private Int32 valorFracionado(String parteValorFracionado)
        {
            // With no comma, IndexOf returns -1 and the start becomes 0, so the whole string would
            // be converted.
            Int32 posicaoVirgula = parteValorFracionado.IndexOf(",") + 1;
            Int32 totalCaracterVerificar = parteValorFracionado.Length - posicaoVirgula;
            // A trailing comma, as in "12,", leaves zero characters to read, and the method
            // returns 0. More than about ten decimal digits would overflow Int32 in
            // Convert.ToInt32.
            if (totalCaracterVerificar > 0)
            {
                return Convert.ToInt32(parteValorFracionado.Substring(posicaoVirgula, totalCaracterVerificar));
            }
            return 0;
        }

    }
}
