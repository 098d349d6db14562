/*
 * A Windows Forms screen for filling in, validating and issuing an electronic invoice (NF-e),
 * built from tab pages that each host a user control for one section of the note. The form keeps
 * one NotaFiscalEletronicaDTO that is rebuilt from all the controls on every read of the
 * NotaFiscal property, so validation, saving, payment and emission always see what is on screen.
 * Choosing a note type in the combo loads that type's configuration into SessionMisterChef and
 * then reloads the store's NF-e data into the controls. Emission runs validate, save, optional
 * payment capture and emit in that order, then clears the screen for the next note.
 */
namespace NFe
{
    using DevExpress.LookAndFeel;
    using DevExpress.Utils;
    using DevExpress.Utils.Menu;
    using DevExpress.XtraBars;
    using DevExpress.XtraBars.Alerter;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.Controls;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Grid;
    using DevExpress.XtraLayout;
    using DevExpress.XtraTab;
    using EmissorEletronico.Business;
    using EmissorEletronico.Common;
    using EmissorEletronico.Enum;
    using RenroNex.Extensions;
    using NFe.Business;
    using NFe.UserControls;
    using NFe.Util;
    using System;
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Windows.Forms;

    /// <summary>
    /// Main invoice window; construction loads the emitter, the note types and the initial NF-e
    /// data before the user can act.
    /// </summary>
    public class frmNF : XtraForm
    {
        // Fields
        private Business.NotaFiscalEletronica m_service;
        /// <summary>
        /// Computes the note totals from the item list each time the NotaFiscal property is read;
        /// created for normal-purpose notes only.
        /// </summary>
        private Business.ItemNotaFiscalEletronica m_serviceItemNFe;
        /// <summary>
        /// Supplies the note types for the combo and the store's default NF-e data.
        /// </summary>
        private Cadastro m_serviceCadastro;
        /// <summary>
        /// Cached note; null until the first NotaFiscal read and reset to null by limparConteudo so
        /// the next note gets fresh GUIDs.
        /// </summary>
        private NotaFiscalEletronicaDTO m_notaFiscal;
        private IContainer components;
        private XtraTabControl xtraTabControl1;
        private XtraTabPage pagEmitente;
        private XtraTabPage pagDadosNFe;
        private XtraTabPage pagDestinatarioRemetente;
        private XtraTabPage pagProdutosServicos;
        private XtraTabPage pagTransporte;
        private XtraTabPage pagInformacoesAdicionais;
        private ucEmitente ucEmitente1;
        private Bar bar1;
        internal Bar barMenu;
        internal Bar bar2;
        internal Bar bar4;
        private Bar bar3;
        private Bar bar5;
        private Bar bar6;
        internal BarButtonItem barButtonItem4;
        internal BarManager bmrMenu;
        internal Bar bar7;
        internal BarSubItem btnMenuOperacoes;
        internal BarButtonItem btnMenuValidarNFe;
        internal BarButtonItem btnMenuCancelar;
        internal BarButtonItem btnMenuEmitirNFe;
        internal BarButtonItem btnMenuExcluir;
        internal BarButtonItem btnMenuFocoPesquisa;
        internal BarButtonItem btnMenuFim;
        internal BarDockControl BarDockControl1;
        internal BarDockControl BarDockControl2;
        internal BarDockControl BarDockControl3;
        internal BarDockControl BarDockControl4;
        internal ImageList imlMenu;
        internal RepositoryItemImageEdit RepositoryItemImageEdit1;
        internal RepositoryItemTextEdit RepositoryItemTextEdit1;
        internal LabelControl lblRodaPe;
        private ucDestinatarioRemetente ucDestinatarioRemetente1;
        private LayoutControl layoutControl;
        private LayoutControlGroup LayoutPrincipal;
        private LayoutControlItem layoutTab;
        private LayoutControlItem layoutControlItem1;
        private SplitterItem splitterItem1;
        /// <summary>
        /// Collapsible group around gridErros; its caption shows the error count and it expands
        /// only when validation fails.
        /// </summary>
        private LayoutControlGroup _layoutErros;
        private Panel panel1;
        /// <summary>
        /// Bound to the TipoNotaDTO list, showing Descricao and holding Codigo as the value; no
        /// selection means the main layout stays hidden.
        /// </summary>
        private Stimulsoft.Controls.StiComboBox cboTipoNota;
        private LabelControl labelControl2;
        private BarSubItem btnMenuCadastros;
        private BarButtonItem btnMenuFornecedores;
        private BarButtonItem btnMenuLojas;
        private BarButtonItem btnMenuProdutos;
        private DefaultLookAndFeel dlfMenu;
        private GridControl gridErros;
        private GridView gridView1;
        private LayoutControlItem layoutControlItem2;
        private GridColumn grdModulo;
        private GridColumn grdCampo;
        private GridColumn grdDescricao;
        private RepositoryItemImageComboBox repositoryItemImageComboBox1;
        internal ImageList imlIconeErro;
        private GridColumn grdTipoErro;
        private ucInfoAdicional ucInfoAdicional1;
        private ucTransportadora ucTransportadora1;
        private LabelControl lblMsgRodape;
        private LayoutControlItem layoutControlItem3;
        private XtraTabPage tabConfiguracoes;
        private ucConfiguracoes ucConfiguracoes2;
        private ucDadosNFe ucDadosNFe;
        private BarButtonItem btnMenuCliente;
        private XtraTabPage pagDocsReferenciados;
        private ucDocsReferenciados ucDocsReferenciados1;
        private ucProdutosServicos ucProdutosServicos1;
        private BarSubItem btnMenuCaixa;
        private BarButtonItem btnMenuFechamentoCaixa;
        /// <summary>
        /// Shown instead of the layout when no note type is registered.
        /// </summary>
        private LabelControl lblMsgTipoNota;
        private BarButtonItem btnMenuTipoNota;
        private BarButtonItem btnMenuTrocoExtra;
        private BarButtonItem btnMenuRetiradaCaixa;
        private BarButtonItem btnMenuTipoNotaConfiguracoes;

        // Properties
        private NotaFiscalEletronicaDTO NotaFiscal
        {
            // Each read copies the current contents of every section control into the cached DTO
            // and recalculates Totais, so reading it is not free and never returns stale UI data.
            get
            {
                // The GUIDs are created once per note and survive later reads; only limparConteudo
                // replaces them.
                if (this.m_notaFiscal == null)
                {
                    this.m_notaFiscal = new NotaFiscalEletronicaDTO { 
                        GuidNFe = Guid.NewGuid(),
                        GuidVenda = Guid.NewGuid(),
                    };
                }
                this.popularNotaFiscalEletronica(this.m_notaFiscal);
                return this.m_notaFiscal;
            }
        }

        // Methods
        public frmNF()
        {
            // Controls must exist before the data loads below, which write into them.
            this.InitializeComponent();
            this.carregarDadosIniciais();
            this._layoutErros.Expanded = false;
            // Subscribed after the initial load, so the loading calls made by the constructor do
            // not go through this handler.
            ucEmitente1.RecarregaDadosNfe += new ucEmitente.RecarregaDadosNfeEventHandler(ucEmitente1_RecarregaDadosNfe);
        }
        /// <summary>
        /// Services are created first because carregarTipoNota and carregarDadosNfe use them; the
        /// note type list is loaded before the NF-e data, which reads the combo selection.
        /// </summary>
        private void carregarDadosIniciais()
        {
            this.m_service = new Business.NotaFiscalEletronica();
            this.m_serviceItemNFe = new Business.ItemNotaFiscalEletronica(FinalidadeEnum.NFeNormal);
            this.m_serviceCadastro = new Cadastro();
            this.carregarEmitente();
            this.carregarTipoNota();
            this.carregarDadosNfe();
        }

        /// <summary>
        /// The emitter always comes from the session default, not from the note being edited.
        /// </summary>
        private void carregarEmitente()
        {
            this.ucEmitente1.Emitente = SessionMisterChef.EmitentePadrao;
        }

        /// <summary>
        /// Validation runs on a freshly rebuilt note and shows a success box when there are no
        /// errors.
        /// </summary>
        private void validarNFe()
        {
            ValidacaoNFe validador = this.m_service.Validar(this.NotaFiscal);
            this.carregarErros(validador, true);
        }

        /// <summary>
        /// Binds the error list to the grid and puts the count in the group caption, e.g. three
        /// entries give the resource message formatted with 3; the success box appears only when
        /// the caller asks for it and the note is valid.
        /// </summary>
        private void carregarErros(ValidacaoNFe validador, bool mostrarMensagem)
        {
            this.gridErros.DataSource = validador.Erros;
            this._layoutErros.Text = string.Format(Resource.MSG_ValidacaoNFe, validador.Erros.Count);
            this._layoutErros.Expanded = !validador.Valido;
            if (mostrarMensagem && validador.Valido)
            {
                MessageBox.Show(Resource.MSG_NotaFiscalValidadaSucesso, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
            }
        }

        /// <summary>
        /// Fills every section from its control; a missing combo selection yields a null TipoNota
        /// because the cast of a null SelectedItem is null.
        /// </summary>
        private NotaFiscalEletronicaDTO popularNotaFiscalEletronica(NotaFiscalEletronicaDTO notaFiscal)
        {
            notaFiscal.TipoNota = (TipoNotaDTO)this.cboTipoNota.SelectedItem;
            notaFiscal.Emitente = ucEmitente1.Emitente;
            notaFiscal.DadosNotaFiscalEletronica = this.ucDadosNFe.DadosNfe;
            notaFiscal.DestinatarioRemetente = this.ucDestinatarioRemetente1.DestinatarioRemetente;
            notaFiscal.InformacaoAdicional = this.ucInfoAdicional1.InformacaoAdicional;
            notaFiscal.Transporte = this.ucTransportadora1.Transportadora;
            notaFiscal.Configuracao = this.ucConfiguracoes2.Configuracao;
            notaFiscal.Itens = this.ucProdutosServicos1.ItensNFe;
            notaFiscal.DocumentosReferenciado = this.ucDocsReferenciados1.DocumentosReferenciados;
            // Totals depend on the items just read, so this must stay after the Itens assignment.
            notaFiscal.Totais = this.m_serviceItemNFe.CalcularTotais(notaFiscal.Itens);
            
            return notaFiscal;
        }
        /// <summary>
        /// Pushes back only the NF-e data, additional information and configuration; emitter,
        /// recipient, items, transport and referenced documents are left as they are in their
        /// controls.
        /// </summary>
        private void carregarNotaFiscalEletronica(NotaFiscalEletronicaDTO notaFiscal)
        {
            // With no selection idTipoNota keeps its previous value; the bound Codigo is converted
            // through its string form, so it must be numeric.
            if (this.cboTipoNota.SelectedValue != null)
            {
                this.ucInfoAdicional1.idTipoNota = Convert.ToInt32(this.cboTipoNota.SelectedValue.ToString());
            }
            this.ucDadosNFe.DadosNfe = notaFiscal.DadosNotaFiscalEletronica;
            this.ucInfoAdicional1.InformacaoAdicional = notaFiscal.InformacaoAdicional;
            this.ucConfiguracoes2.Configuracao = notaFiscal.Configuracao;
        }

        /// <summary>
        /// Guard used before validation and emission, which both need a selected note type.
        /// </summary>
        private bool validaSelecaoComboTipoNota()
        {
            if (this.cboTipoNota.SelectedValue == null)
            {
                MessageBox.Show(this, Resource.MGS_SelecioneTipoNota, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
                return false;
            }
            return true;
        }

        /// <summary>
        /// DisplayMember and ValueMember are set before DataSource so the binding uses them from
        /// the start.
        /// </summary>
        private void carregarTipoNota()
        {
            List<TipoNotaDTO> source = this.m_serviceCadastro.ObterTiposNotaEmissaoNFe();
            this.cboTipoNota.DisplayMember = "Descricao";
            this.cboTipoNota.ValueMember = "Codigo";
            this.cboTipoNota.DataSource = source;
            // Leaves nothing selected so the user must choose a type; the layout becomes visible
            // only through the selection handler.
            this.cboTipoNota.SelectedIndex = -1;
            if (this.cboTipoNota.Items.Count == 0)
            {
                // With no types at all the editing area is hidden and only the red warning label
                // remains.
                this.layoutControl.Visible = false;
                this.lblMsgTipoNota.Visible = true;
            }
            else
            {
                this.lblMsgTipoNota.Visible = false;
            }
        }
        
        /// <summary>
        /// Carrega os dados da NFe
        /// </summary>
        private void carregarDadosNfe()
        {
            // Reading the property first syncs the DTO with the controls, so the store data and
            // type configuration are applied over the current screen values.
            NotaFiscalEletronicaDTO notaFiscal = this.NotaFiscal;
            DadosNotaFiscalEletronicaDTO dadosNotaFiscalEletronica = this.m_serviceCadastro.ObterDadosNfe(SessionMisterChef.CodigoLojaSelecionada);
            notaFiscal.DadosNotaFiscalEletronica = dadosNotaFiscalEletronica;
            // This reads the configuration stored in the session, so
            // SessionMisterChef.CarregarConfiguracaoTipoNota must run before this method whenever the
            // note type changes.
            notaFiscal = this.m_service.CarregarDadosConfiguracaoTipoNota(notaFiscal, SessionMisterChef.ConfiguracaoTipoNota);
            carregarNotaFiscalEletronica(notaFiscal);
            // TipoDocumento must have a value here, as .Value throws on an empty nullable.
            ucProdutosServicos1.Finalidade = notaFiscal.DadosNotaFiscalEletronica.Finalidade;
            ucProdutosServicos1.TipoDocumento = notaFiscal.DadosNotaFiscalEletronica.TipoDocumento.Value;
        }

        /// <summary>
        /// Only the recipient tab offers F2 search, so the footer shortcut text is switched by the
        /// selected page name.
        /// </summary>
        private void AlterarRodape(TabPageEventArgs e)
        {
            if (e.Page.Name != "pagDestinatarioRemetente")
            {
                this.lblRodaPe.Text = " F3 - Validar NFe   |  F4 - Cancelar Operação |  F5 - Emitir NFe";
            }
            else
            {
                this.lblRodaPe.Text = " F2 - Pesquisa   |  F3 - Validar NFe   |  F4 - Cancelar Operação |  F5 - Emitir NFe";
            }
        }

        /// <summary>
        /// Run on every tab change so the product and configuration tabs follow the document type,
        /// regime and configuration currently on screen.
        /// </summary>
        private void configuraAbas()
        {
            NotaFiscalEletronicaDTO notaFiscal = this.NotaFiscal;
            // Cancelling payables is enabled only for incoming documents and customer credit only
            // for outgoing ones; a null TipoDocumento makes both comparisons false.
            this.ucConfiguracoes2.HabilitarCancelarContasPagar = (notaFiscal.DadosNotaFiscalEletronica.TipoDocumento == TipoDocumentoEnum.Entrada) && notaFiscal.DadosNotaFiscalEletronica.TipoDocumento.HasValue;
            this.ucConfiguracoes2.HabilitarEfetuarCredito = (notaFiscal.DadosNotaFiscalEletronica.TipoDocumento == TipoDocumentoEnum.Saida) && notaFiscal.DadosNotaFiscalEletronica.TipoDocumento.HasValue;
            this.ucProdutosServicos1.Regime = notaFiscal.DadosNotaFiscalEletronica.Regime;
            this.ucProdutosServicos1.TipoDocumento = notaFiscal.DadosNotaFiscalEletronica.TipoDocumento.Value;
            this.ucProdutosServicos1.Configuracao = notaFiscal.Configuracao;
            this.ucProdutosServicos1.Finalidade = notaFiscal.DadosNotaFiscalEletronica.Finalidade;
        }

        /// <summary>
        /// The note is captured once so save, payment and emission all act on the same DTO
        /// instance.
        /// </summary>
        private void emitirNFe()
        {
            NotaFiscalEletronicaDTO notaFiscal = this.NotaFiscal;
            ValidacaoNFe validador = this.m_service.Validar(notaFiscal);
            // Errors are shown without the success box because emission continues on its own.
            this.carregarErros(validador, false);

            if (!validador.Valido)
            {
                return;
            }

            // The note is saved before payment capture and emission; leaving early after this
            // point does not undo the save.
            this.m_service.Salvar(notaFiscal);

            // Payment capture is asked for only when the configuration requires it and the saved
            // note still validates; cancelling it stops emission.
            if ((this.m_service.Validar(notaFiscal).Valido) && notaFiscal.Configuracao.RealizarRecebimento)
            {
                if (!this.efetuarRecebimento(notaFiscal))
                {
                    return;
                }
            }
            
            // Emit returns its own ValidacaoNFe, so emission errors appear in the same grid as
            // validation errors.
            validador = this.m_service.Emitir(notaFiscal);
            this.carregarErros(validador, false);
            if (validador.Valido)
            {
                MessageBox.Show(this, Resource.MSG_EmissaoNFeSucesso, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);
                // After success the screen is cleared and reloaded with the store defaults for the
                // still-selected note type.
                this.limparConteudo();
                this.carregarDadosNfe();
            }
        }

        /// <summary>
        /// The payment screen's result is stored on the note; null is treated as a cancelled
        /// payment.
        /// </summary>
        private bool efetuarRecebimento(NotaFiscalEletronicaDTO nfe)
        {
            nfe.Pagamentos = SessionMisterChef.TelasRetaguarda.AbrirRecebimento(nfe);
            return (nfe.Pagamentos != null);
        }

        /// <summary>
        /// Emitter, configuration and note type selection are not cleared here; callers reload the
        /// NF-e data afterwards.
        /// </summary>
        private void limparConteudo()
        {
            this.m_notaFiscal = null;
            this.ucDadosNFe.Limpar();
            this.ucDestinatarioRemetente1.Limpar();
            this.ucProdutosServicos1.Limpar();
            this.ucTransportadora1.Limpar();
            this.ucInfoAdicional1.Limpar();
            this.ucDocsReferenciados1.Limpar();
            this.limparGridErros();
        }

        /// <summary>
        /// Restores the plain caption without a count and collapses the error group.
        /// </summary>
        private void limparGridErros()
        {
            this.gridErros.DataSource = null;
            this._layoutErros.Text = Resource.MSG_Validacao;
            this._layoutErros.Expanded = false;
        }

        /// <summary>
        /// Ends the session only on Yes; the return value tells callers whether closing may
        /// proceed.
        /// </summary>
        private bool fecharAplicativo()
        {
            if (MessageBox.Show(this, Resource.MSG_EncerrarAplicativo, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
            {
                SessionMisterChef.FinalizarSessao();
                return true;
            }
            return false;
        }

        /// <summary>
        /// base.Close raises FormClosing, whose handler runs fecharAplicativo again.
        /// </summary>
        private void btnMenuFim_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (this.fecharAplicativo())
            {
                base.Close();
            }
        }

        private void btnMenuValidarNFe_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (this.validaSelecaoComboTipoNota())
            {
                this.validarNFe();
            }
        }

        private void btnMenuCliente_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroClientes();
        }

        private void btnMenuFornecedores_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroFornecedores();
        }

        /// <summary>
        /// Changing stores can alter the emitter and NF-e settings, so the session data is reloaded
        /// before the form reads it again, and then the tabs are reconfigured.
        /// </summary>
        private void btnMenuLojas_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (MessageBox.Show(this, Resource.MSG_PerderDados, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
            {
                SessionMisterChef.TelasRetaguarda.AbrirCadastroLojas();
                SessionMisterChef.CarregarEmitentePadrao();
                SessionMisterChef.CarregarConfiguracaoEmissaoNFe();
                this.carregarEmitente();
                this.carregarDadosNfe();
                this.configuraAbas();
            }
        }

        private void btnMenuProdutos_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroProdutos();
        }

        /// <summary>
        /// The layout is shown only while a type is selected; the configuration is pushed into the
        /// session before the data reload that reads it.
        /// </summary>
        private void cboTipoNota_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.layoutControl.Visible = this.cboTipoNota.SelectedItem != null;
            if (cboTipoNota.SelectedValue != null)
            {
                // ToInt comes from the RenroNex extensions and parses the bound Codigo
                // value.
                SessionMisterChef.CarregarConfiguracaoTipoNota(cboTipoNota.SelectedValue.ToString().ToInt());
                this.carregarDadosNfe();
            }
        }

        /// <summary>
        /// Each tab switch rebuilds the note from the controls through configuraAbas before the
        /// footer text changes.
        /// </summary>
        private void xtraTabControl1_Selected(object sender, TabPageEventArgs e)
        {
            this.configuraAbas();
            this.AlterarRodape(e);
        }

        private void btnMenuEmitirNFe_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (this.validaSelecaoComboTipoNota())
            {
                this.emitirNFe();
            }
        }

        private void btnMenuFechamentoCaixa_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (SessionMisterChef.TelasRetaguarda.FechamentoCaixa())
            {
                MessageBox.Show(Resource.MSG_FechamentoCaixaSucesso, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1);
                SessionMisterChef.FinalizarSessao();
            }
        }

        /// <summary>
        /// After the registration screen closes the combo is reloaded, which also clears the
        /// current selection.
        /// </summary>
        private void btnMenuTipoNota_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroTipoNota();
            this.carregarTipoNota();
        }

        /// <summary>
        /// Clearing the selection hides the editing area; the explicit visibility line keeps it
        /// hidden whether or not the selection change event runs.
        /// </summary>
        private void btnMenuCancelar_ItemClick(object sender, ItemClickEventArgs e)
        {
            if (MessageBox.Show(Resource.MSG_CancelarOperacao, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                this.cboTipoNota.SelectedItem = null;
                this.layoutControl.Visible = this.cboTipoNota.SelectedItem != null;
                this.limparConteudo();
                this.carregarDadosNfe();
            }
        }

        private void btnMenuTrocoExtra_ItemClick(object sender, ItemClickEventArgs e)
        {
            new frmTrocoExtra().ShowDialog();
        }

        private void btnMenuRetiradaCaixa_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirRetiradaCaixa();
        }

        private void btnMenuTipoNotaConfiguracoes_ItemClick(object sender, ItemClickEventArgs e)
        {
            SessionMisterChef.TelasRetaguarda.AbrirCadastroTipoNotaConfiguracoes();
            this.carregarTipoNota();
        }

        /// <summary>
        /// Answering No cancels the close, which also applies to the Fim button path.
        /// </summary>
        private void frmNF_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (!this.fecharAplicativo())
            {
                e.Cancel = true;
            }
        }

        /// <summary>
        /// The store id from the event is not used; the reload reads the selected store from the
        /// session.
        /// </summary>
        private void ucEmitente1_RecarregaDadosNfe(int idLoja)
        {
            this.carregarDadosNfe();
        }

        /// <summary>
        /// Items from a referenced receipt are forwarded to the products tab so they join the
        /// note's items.
        /// </summary>
        private void ucDocsReferenciados1_AoReceberListaItensCupomReferenciado(List<ItemNotaFiscalEletronicaDTO> itens)
        {
            this.ucProdutosServicos1.CarregarListaProdutosCuponsReferenciados(itens);
        }

        /// <summary>
        /// Removing a referenced receipt also removes the items it added to the products tab.
        /// </summary>
        private void ucDocsReferenciados1_AoExcluirListaItensCupomReferenciado(CupomReferenciadoDTO cupom)
        {
            this.ucProdutosServicos1.ExcluirItensListaProdutosCuponsReferenciados(cupom);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer setup: seeds each section control with an empty DTO, binds the error grid
        /// columns to Tipo, ModuloDescricao, CampoDescricao and Descricao with icons for Erro and
        /// Alerta, maps F3, F4, F5 and Escape to validate, cancel, emit and exit, and wires the
        /// tab, combo, menu and closing events.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            EmissorEletronico.Common.DadosNotaFiscalEletronicaDTO dadosNotaFiscalEletronicaDTO1 = new EmissorEletronico.Common.DadosNotaFiscalEletronicaDTO();
            EmissorEletronico.Common.EmitenteDTO emitenteDTO1 = new EmissorEletronico.Common.EmitenteDTO();
            EmissorEletronico.Common.EnderecoDTO enderecoDTO1 = new EmissorEletronico.Common.EnderecoDTO();
            EmissorEletronico.Common.DestinatarioRemetenteCompletoDTO destinatarioRemetenteCompletoDTO1 = new EmissorEletronico.Common.DestinatarioRemetenteCompletoDTO();
            EmissorEletronico.Common.EnderecoDTO enderecoDTO2 = new EmissorEletronico.Common.EnderecoDTO();
            EmissorEletronico.Common.TransporteDTO transporteDTO1 = new EmissorEletronico.Common.TransporteDTO();
            EmissorEletronico.Common.ConfiguracaoDTO configuracaoDTO1 = new EmissorEletronico.Common.ConfiguracaoDTO();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmNF));
            this.xtraTabControl1 = new DevExpress.XtraTab.XtraTabControl();
            this.pagDadosNFe = new DevExpress.XtraTab.XtraTabPage();
            this.ucDadosNFe = new NFe.UserControls.ucDadosNFe();
            this.pagEmitente = new DevExpress.XtraTab.XtraTabPage();
            this.ucEmitente1 = new NFe.UserControls.ucEmitente();
            this.pagDestinatarioRemetente = new DevExpress.XtraTab.XtraTabPage();
            this.ucDestinatarioRemetente1 = new NFe.UserControls.ucDestinatarioRemetente();
            this.pagProdutosServicos = new DevExpress.XtraTab.XtraTabPage();
            this.ucProdutosServicos1 = new NFe.UserControls.ucProdutosServicos();
            this.pagTransporte = new DevExpress.XtraTab.XtraTabPage();
            this.ucTransportadora1 = new NFe.UserControls.ucTransportadora();
            this.pagInformacoesAdicionais = new DevExpress.XtraTab.XtraTabPage();
            this.ucInfoAdicional1 = new NFe.UserControls.ucInfoAdicional();
            this.pagDocsReferenciados = new DevExpress.XtraTab.XtraTabPage();
            this.ucDocsReferenciados1 = new NFe.UserControls.ucDocsReferenciados();
            this.tabConfiguracoes = new DevExpress.XtraTab.XtraTabPage();
            this.ucConfiguracoes2 = new NFe.UserControls.ucConfiguracoes();
            this.bar1 = new DevExpress.XtraBars.Bar();
            this.barMenu = new DevExpress.XtraBars.Bar();
            this.bar2 = new DevExpress.XtraBars.Bar();
            this.bar4 = new DevExpress.XtraBars.Bar();
            this.bar3 = new DevExpress.XtraBars.Bar();
            this.bar5 = new DevExpress.XtraBars.Bar();
            this.bar6 = new DevExpress.XtraBars.Bar();
            this.barButtonItem4 = new DevExpress.XtraBars.BarButtonItem();
            this.dlfMenu = new DevExpress.LookAndFeel.DefaultLookAndFeel(this.components);
            this.bmrMenu = new DevExpress.XtraBars.BarManager(this.components);
            this.bar7 = new DevExpress.XtraBars.Bar();
            this.btnMenuOperacoes = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuValidarNFe = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuCancelar = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuEmitirNFe = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuCadastros = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuCliente = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFornecedores = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuLojas = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuProdutos = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuTipoNota = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuTipoNotaConfiguracoes = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuCaixa = new DevExpress.XtraBars.BarSubItem();
            this.btnMenuFechamentoCaixa = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuTrocoExtra = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuRetiradaCaixa = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFim = new DevExpress.XtraBars.BarButtonItem();
            this.BarDockControl1 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl2 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl3 = new DevExpress.XtraBars.BarDockControl();
            this.BarDockControl4 = new DevExpress.XtraBars.BarDockControl();
            this.imlMenu = new System.Windows.Forms.ImageList(this.components);
            this.btnMenuExcluir = new DevExpress.XtraBars.BarButtonItem();
            this.btnMenuFocoPesquisa = new DevExpress.XtraBars.BarButtonItem();
            this.RepositoryItemImageEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageEdit();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.lblRodaPe = new DevExpress.XtraEditors.LabelControl();
            this.layoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.layoutControl = new DevExpress.XtraLayout.LayoutControl();
            this.lblMsgRodape = new DevExpress.XtraEditors.LabelControl();
            this.gridErros = new DevExpress.XtraGrid.GridControl();
            this.gridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.grdTipoErro = new DevExpress.XtraGrid.Columns.GridColumn();
            this.repositoryItemImageComboBox1 = new DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox();
            this.imlIconeErro = new System.Windows.Forms.ImageList(this.components);
            this.grdModulo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.grdCampo = new DevExpress.XtraGrid.Columns.GridColumn();
            this.grdDescricao = new DevExpress.XtraGrid.Columns.GridColumn();
            this.LayoutPrincipal = new DevExpress.XtraLayout.LayoutControlGroup();
            this.layoutTab = new DevExpress.XtraLayout.LayoutControlItem();
            this.splitterItem1 = new DevExpress.XtraLayout.SplitterItem();
            this._layoutErros = new DevExpress.XtraLayout.LayoutControlGroup();
            this.layoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.layoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.panel1 = new System.Windows.Forms.Panel();
            this.lblMsgTipoNota = new DevExpress.XtraEditors.LabelControl();
            this.cboTipoNota = new Stimulsoft.Controls.StiComboBox();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).BeginInit();
            this.xtraTabControl1.SuspendLayout();
            this.pagDadosNFe.SuspendLayout();
            this.pagEmitente.SuspendLayout();
            this.pagDestinatarioRemetente.SuspendLayout();
            this.pagProdutosServicos.SuspendLayout();
            this.pagTransporte.SuspendLayout();
            this.pagInformacoesAdicionais.SuspendLayout();
            this.pagDocsReferenciados.SuspendLayout();
            this.tabConfiguracoes.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControl)).BeginInit();
            this.layoutControl.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridErros)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.repositoryItemImageComboBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutPrincipal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutTab)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitterItem1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this._layoutErros)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem3)).BeginInit();
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // xtraTabControl1
            // 
            this.xtraTabControl1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke;
            this.xtraTabControl1.Appearance.Options.UseBackColor = true;
            this.xtraTabControl1.Location = new System.Drawing.Point(2, 2);
            this.xtraTabControl1.Name = "xtraTabControl1";
            this.xtraTabControl1.SelectedTabPage = this.pagDadosNFe;
            this.xtraTabControl1.Size = new System.Drawing.Size(792, 239);
            this.xtraTabControl1.TabIndex = 4;
            this.xtraTabControl1.TabPages.AddRange(new DevExpress.XtraTab.XtraTabPage[] {
            this.pagEmitente,
            this.pagDadosNFe,
            this.pagDestinatarioRemetente,
            this.pagProdutosServicos,
            this.pagTransporte,
            this.pagInformacoesAdicionais,
            this.pagDocsReferenciados,
            this.tabConfiguracoes});
            this.xtraTabControl1.Selected += new DevExpress.XtraTab.TabPageEventHandler(this.xtraTabControl1_Selected);
            // 
            // pagDadosNFe
            // 
            this.pagDadosNFe.Appearance.PageClient.BackColor = System.Drawing.Color.WhiteSmoke;
            this.pagDadosNFe.Appearance.PageClient.Options.UseBackColor = true;
            this.pagDadosNFe.Controls.Add(this.ucDadosNFe);
            this.pagDadosNFe.Name = "pagDadosNFe";
            this.pagDadosNFe.Size = new System.Drawing.Size(786, 211);
            this.pagDadosNFe.Text = "Dados NF-e";
            // 
            // ucDadosNFe
            // 
            this.ucDadosNFe.Appearance.Options.UseBackColor = true;
            this.ucDadosNFe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            dadosNotaFiscalEletronicaDTO1.DataEmissao = new System.DateTime(((long)(0)));
            dadosNotaFiscalEletronicaDTO1.DataSaidaEntrada = new System.DateTime(((long)(0)));
            dadosNotaFiscalEletronicaDTO1.Devolucao = null;
            dadosNotaFiscalEletronicaDTO1.IndicadorOperacaoCosumidorFinal = EmissorEletronico.Enum.IndicadorOperacaoCosumidorFinalEnum.Nao;
            dadosNotaFiscalEletronicaDTO1.IndicadorPresencial = EmissorEletronico.Enum.IndicadorPresencialEnum.NaoSeAplica;
            dadosNotaFiscalEletronicaDTO1.NaturezaOperacao = "";
            dadosNotaFiscalEletronicaDTO1.NumeroNotaFiscalEletronica = 0;
            dadosNotaFiscalEletronicaDTO1.Regime = EmissorEletronico.Enum.RegimeEnum.RegimeNormal;
            dadosNotaFiscalEletronicaDTO1.Serie = "";
            dadosNotaFiscalEletronicaDTO1.TipoDocumento = EmissorEletronico.Enum.TipoDocumentoEnum.Entrada;
            dadosNotaFiscalEletronicaDTO1.TipoEmissao = EmissorEletronico.Enum.TipoEmissaoNota.EmissaoNormal;
            dadosNotaFiscalEletronicaDTO1.VersaoProduto = null;
            this.ucDadosNFe.DadosNfe = dadosNotaFiscalEletronicaDTO1;
            this.ucDadosNFe.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucDadosNFe.Location = new System.Drawing.Point(0, 0);
            this.ucDadosNFe.Name = "ucDadosNFe";
            this.ucDadosNFe.Size = new System.Drawing.Size(786, 211);
            this.ucDadosNFe.TabIndex = 0;
            // 
            // pagEmitente
            // 
            this.pagEmitente.Controls.Add(this.ucEmitente1);
            this.pagEmitente.Name = "pagEmitente";
            this.pagEmitente.Size = new System.Drawing.Size(786, 211);
            this.pagEmitente.Text = "Emitente";
            // 
            // ucEmitente1
            // 
            this.ucEmitente1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucEmitente1.Dock = System.Windows.Forms.DockStyle.Fill;
            emitenteDTO1.CNAE = "";
            emitenteDTO1.CNPJ = "";
            emitenteDTO1.Codigo = null;
            enderecoDTO1.Bairro = "";
            enderecoDTO1.CEP = "";
            enderecoDTO1.Complemento = "";
            enderecoDTO1.DDD = "";
            enderecoDTO1.EMail = null;
            enderecoDTO1.Logradouro = "";
            enderecoDTO1.Municipio = "";
            enderecoDTO1.MunicipioNumeroIBGE = 0;
            enderecoDTO1.Numero = 0;
            enderecoDTO1.Telefone = "";
            enderecoDTO1.UF = "";
            enderecoDTO1.UFNumeroIBGE = 0;
            emitenteDTO1.Endereco = enderecoDTO1;
            emitenteDTO1.InscricaoEstadual = "";
            emitenteDTO1.InscricaoMunicipal = "";
            emitenteDTO1.Loja = "0";
            emitenteDTO1.NomeFantasia = "";
            emitenteDTO1.RazaoSocial = "";
            this.ucEmitente1.Emitente = emitenteDTO1;
            this.ucEmitente1.Location = new System.Drawing.Point(0, 0);
            this.ucEmitente1.Name = "ucEmitente1";
            this.ucEmitente1.Size = new System.Drawing.Size(786, 211);
            this.ucEmitente1.TabIndex = 0;
            // 
            // pagDestinatarioRemetente
            // 
            this.pagDestinatarioRemetente.Controls.Add(this.ucDestinatarioRemetente1);
            this.pagDestinatarioRemetente.Name = "pagDestinatarioRemetente";
            this.pagDestinatarioRemetente.Size = new System.Drawing.Size(786, 211);
            this.pagDestinatarioRemetente.Text = "Destinatário/Remetente";
            // 
            // ucDestinatarioRemetente1
            // 
            this.ucDestinatarioRemetente1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            destinatarioRemetenteCompletoDTO1.Codigo = 0;
            destinatarioRemetenteCompletoDTO1.CpfCnpj = "";
            enderecoDTO2.Bairro = "";
            enderecoDTO2.CEP = "";
            enderecoDTO2.Complemento = "";
            enderecoDTO2.DDD = "";
            enderecoDTO2.EMail = "";
            enderecoDTO2.Logradouro = "";
            enderecoDTO2.Municipio = "";
            enderecoDTO2.MunicipioNumeroIBGE = null;
            enderecoDTO2.Numero = null;
            enderecoDTO2.Telefone = "";
            enderecoDTO2.UF = "";
            enderecoDTO2.UFNumeroIBGE = 0;
            destinatarioRemetenteCompletoDTO1.Endereco = enderecoDTO2;
            destinatarioRemetenteCompletoDTO1.IndicadorInscricaoEstadualDestinatario = null;
            destinatarioRemetenteCompletoDTO1.InscricaoEstadual = "";
            destinatarioRemetenteCompletoDTO1.Loja = "0";
            destinatarioRemetenteCompletoDTO1.RazaoSocial = "";
            destinatarioRemetenteCompletoDTO1.TipoDestinatario = EmissorEletronico.Enum.TipoDestinatarioEnum.Cliente;
            this.ucDestinatarioRemetente1.DestinatarioRemetente = destinatarioRemetenteCompletoDTO1;
            this.ucDestinatarioRemetente1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucDestinatarioRemetente1.Location = new System.Drawing.Point(0, 0);
            this.ucDestinatarioRemetente1.Name = "ucDestinatarioRemetente1";
            this.ucDestinatarioRemetente1.Size = new System.Drawing.Size(786, 211);
            this.ucDestinatarioRemetente1.TabIndex = 0;
            // 
            // pagProdutosServicos
            // 
            this.pagProdutosServicos.Controls.Add(this.ucProdutosServicos1);
            this.pagProdutosServicos.Name = "pagProdutosServicos";
            this.pagProdutosServicos.Size = new System.Drawing.Size(786, 211);
            this.pagProdutosServicos.Text = "Produtos e Serviços";
            // 
            // ucProdutosServicos1
            // 
            this.ucProdutosServicos1.Appearance.Options.UseBackColor = true;
            this.ucProdutosServicos1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucProdutosServicos1.Configuracao = null;
            this.ucProdutosServicos1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucProdutosServicos1.Location = new System.Drawing.Point(0, 0);
            this.ucProdutosServicos1.Name = "ucProdutosServicos1";
            this.ucProdutosServicos1.Regime = null;
            this.ucProdutosServicos1.Size = new System.Drawing.Size(786, 211);
            this.ucProdutosServicos1.TabIndex = 0;
            this.ucProdutosServicos1.TipoDocumento = EmissorEletronico.Enum.TipoDocumentoEnum.Entrada;
            // 
            // pagTransporte
            // 
            this.pagTransporte.Controls.Add(this.ucTransportadora1);
            this.pagTransporte.Name = "pagTransporte";
            this.pagTransporte.Size = new System.Drawing.Size(786, 211);
            this.pagTransporte.Text = "Transporte";
            // 
            // ucTransportadora1
            // 
            this.ucTransportadora1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucTransportadora1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucTransportadora1.Location = new System.Drawing.Point(0, 0);
            this.ucTransportadora1.Name = "ucTransportadora1";
            this.ucTransportadora1.Size = new System.Drawing.Size(786, 211);
            this.ucTransportadora1.TabIndex = 0;
            transporteDTO1.ModalidadeFrete = EmissorEletronico.Enum.ModalidadeFreteEnum.SemFrete;
            transporteDTO1.Transportador = null;
            transporteDTO1.Veiculo = null;
            transporteDTO1.Volume = null;
            this.ucTransportadora1.Transportadora = transporteDTO1;
            // 
            // pagInformacoesAdicionais
            // 
            this.pagInformacoesAdicionais.Controls.Add(this.ucInfoAdicional1);
            this.pagInformacoesAdicionais.Name = "pagInformacoesAdicionais";
            this.pagInformacoesAdicionais.Size = new System.Drawing.Size(786, 211);
            this.pagInformacoesAdicionais.Text = "Informações Adicionais";
            // 
            // ucInfoAdicional1
            // 
            this.ucInfoAdicional1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucInfoAdicional1.idTipoNota = 0;
            this.ucInfoAdicional1.InformacaoAdicional = null;
            this.ucInfoAdicional1.Location = new System.Drawing.Point(0, 0);
            this.ucInfoAdicional1.Name = "ucInfoAdicional1";
            this.ucInfoAdicional1.Size = new System.Drawing.Size(786, 211);
            this.ucInfoAdicional1.TabIndex = 0;
            // 
            // pagDocsReferenciados
            // 
            this.pagDocsReferenciados.Controls.Add(this.ucDocsReferenciados1);
            this.pagDocsReferenciados.Name = "pagDocsReferenciados";
            this.pagDocsReferenciados.Size = new System.Drawing.Size(786, 211);
            this.pagDocsReferenciados.Text = "Docs Referenciados";
            // 
            // ucDocsReferenciados1
            // 
            this.ucDocsReferenciados1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ucDocsReferenciados1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucDocsReferenciados1.Location = new System.Drawing.Point(0, 0);
            this.ucDocsReferenciados1.Name = "ucDocsReferenciados1";
            this.ucDocsReferenciados1.Size = new System.Drawing.Size(786, 211);
            this.ucDocsReferenciados1.TabIndex = 0;
            this.ucDocsReferenciados1.AoReceberListaItensCupomReferenciado += new NFe.UserControls.ucDocsReferenciados.ReceberListaItensCupomReferenciado(this.ucDocsReferenciados1_AoReceberListaItensCupomReferenciado);
            this.ucDocsReferenciados1.AoExcluirListaItensCupomReferenciado += new NFe.UserControls.ucDocsReferenciados.ExcluirListaItensCupomReferenciado(this.ucDocsReferenciados1_AoExcluirListaItensCupomReferenciado);
            // 
            // tabConfiguracoes
            // 
            this.tabConfiguracoes.Controls.Add(this.ucConfiguracoes2);
            this.tabConfiguracoes.Name = "tabConfiguracoes";
            this.tabConfiguracoes.Size = new System.Drawing.Size(786, 211);
            this.tabConfiguracoes.Text = "Configurações";
            // 
            // ucConfiguracoes2
            // 
            this.ucConfiguracoes2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            configuracaoDTO1.CancelarContasPagar = false;
            configuracaoDTO1.EfetuarCreditoContaCliente = false;
            configuracaoDTO1.MovimentarEstoque = true;
            configuracaoDTO1.RealizarRecebimento = true;
            this.ucConfiguracoes2.Configuracao = configuracaoDTO1;
            this.ucConfiguracoes2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ucConfiguracoes2.HabilitarCancelarContasPagar = true;
            this.ucConfiguracoes2.HabilitarEfetuarCredito = true;
            this.ucConfiguracoes2.Location = new System.Drawing.Point(0, 0);
            this.ucConfiguracoes2.Name = "ucConfiguracoes2";
            this.ucConfiguracoes2.Size = new System.Drawing.Size(786, 211);
            this.ucConfiguracoes2.TabIndex = 0;
            // 
            // bar1
            // 
            this.bar1.BarName = "Tools";
            this.bar1.DockCol = 0;
            this.bar1.DockRow = 0;
            this.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar1.OptionsBar.AllowQuickCustomization = false;
            this.bar1.OptionsBar.DrawDragBorder = false;
            this.bar1.OptionsBar.MultiLine = true;
            this.bar1.OptionsBar.UseWholeRow = true;
            this.bar1.Text = "Tools";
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
            // bar4
            // 
            this.bar4.BarAppearance.Normal.BackColor = System.Drawing.Color.Black;
            this.bar4.BarAppearance.Normal.BackColor2 = System.Drawing.Color.Black;
            this.bar4.BarAppearance.Normal.BorderColor = System.Drawing.Color.Black;
            this.bar4.BarAppearance.Normal.ForeColor = System.Drawing.Color.Navy;
            this.bar4.BarAppearance.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.bar4.BarAppearance.Normal.Options.UseBackColor = true;
            this.bar4.BarAppearance.Normal.Options.UseBorderColor = true;
            this.bar4.BarAppearance.Normal.Options.UseForeColor = true;
            this.bar4.BarItemHorzIndent = 8;
            this.bar4.BarItemVertIndent = 1;
            this.bar4.BarName = "Tools";
            this.bar4.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top;
            this.bar4.DockCol = 0;
            this.bar4.DockRow = 0;
            this.bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar4.OptionsBar.AllowQuickCustomization = false;
            this.bar4.OptionsBar.DrawDragBorder = false;
            this.bar4.OptionsBar.MultiLine = true;
            this.bar4.OptionsBar.UseWholeRow = true;
            this.bar4.Text = "Tools";
            // 
            // bar3
            // 
            this.bar3.BarName = "Tools";
            this.bar3.DockCol = 0;
            this.bar3.DockRow = 0;
            this.bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar3.OptionsBar.AllowQuickCustomization = false;
            this.bar3.OptionsBar.DrawDragBorder = false;
            this.bar3.OptionsBar.MultiLine = true;
            this.bar3.OptionsBar.UseWholeRow = true;
            this.bar3.Text = "Tools";
            // 
            // bar5
            // 
            this.bar5.BarName = "Tools";
            this.bar5.DockCol = 0;
            this.bar5.DockRow = 0;
            this.bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar5.OptionsBar.AllowQuickCustomization = false;
            this.bar5.OptionsBar.DrawDragBorder = false;
            this.bar5.OptionsBar.MultiLine = true;
            this.bar5.OptionsBar.UseWholeRow = true;
            this.bar5.Text = "Tools";
            // 
            // bar6
            // 
            this.bar6.BarName = "Tools";
            this.bar6.DockCol = 0;
            this.bar6.DockRow = 0;
            this.bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Top;
            this.bar6.OptionsBar.AllowQuickCustomization = false;
            this.bar6.OptionsBar.DrawDragBorder = false;
            this.bar6.OptionsBar.MultiLine = true;
            this.bar6.OptionsBar.UseWholeRow = true;
            this.bar6.Text = "Tools";
            // 
            // barButtonItem4
            // 
            this.barButtonItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right;
            this.barButtonItem4.Caption = "&Fim";
            this.barButtonItem4.Id = 18;
            this.barButtonItem4.ImageIndex = 0;
            this.barButtonItem4.Name = "barButtonItem4";
            this.barButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            // 
            // dlfMenu
            // 
            this.dlfMenu.LookAndFeel.SkinName = "TaldaviaSelleRioSkindefault";
            // 
            // bmrMenu
            // 
            this.bmrMenu.AllowShowToolbarsPopup = false;
            this.bmrMenu.Bars.AddRange(new DevExpress.XtraBars.Bar[] {
            this.bar7});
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
            this.btnMenuCancelar,
            this.btnMenuEmitirNFe,
            this.btnMenuExcluir,
            this.btnMenuFocoPesquisa,
            this.btnMenuCadastros,
            this.btnMenuFornecedores,
            this.btnMenuLojas,
            this.btnMenuProdutos,
            this.btnMenuCliente,
            this.btnMenuCaixa,
            this.btnMenuFechamentoCaixa,
            this.btnMenuTipoNota,
            this.btnMenuTrocoExtra,
            this.btnMenuRetiradaCaixa,
            this.btnMenuTipoNotaConfiguracoes});
            this.bmrMenu.LargeImages = this.imlMenu;
            this.bmrMenu.MaxItemId = 37;
            this.bmrMenu.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.RepositoryItemImageEdit1,
            this.RepositoryItemTextEdit1});
            this.bmrMenu.ShowCloseButton = true;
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
            this.bar7.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, this.btnMenuOperacoes, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuCadastros),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuCaixa),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuFim)});
            this.bar7.OptionsBar.AllowQuickCustomization = false;
            this.bar7.OptionsBar.DrawDragBorder = false;
            this.bar7.OptionsBar.MultiLine = true;
            this.bar7.OptionsBar.UseWholeRow = true;
            this.bar7.Text = "Tools";
            // 
            // btnMenuOperacoes
            // 
            this.btnMenuOperacoes.Caption = "&Operações";
            this.btnMenuOperacoes.Id = 0;
            this.btnMenuOperacoes.ImageIndex = 1;
            this.btnMenuOperacoes.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuValidarNFe),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuCancelar),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuEmitirNFe)});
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
            // btnMenuValidarNFe
            // 
            this.btnMenuValidarNFe.Caption = "Validar NFe";
            this.btnMenuValidarNFe.Id = 20;
            this.btnMenuValidarNFe.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F3);
            this.btnMenuValidarNFe.Name = "btnMenuValidarNFe";
            this.btnMenuValidarNFe.ShortcutKeyDisplayString = "F3";
            this.btnMenuValidarNFe.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuValidarNFe_ItemClick);
            // 
            // btnMenuCancelar
            // 
            this.btnMenuCancelar.Caption = "Cancelar Operação";
            this.btnMenuCancelar.Id = 23;
            this.btnMenuCancelar.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4);
            this.btnMenuCancelar.Name = "btnMenuCancelar";
            this.btnMenuCancelar.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuCancelar_ItemClick);
            // 
            // btnMenuEmitirNFe
            // 
            this.btnMenuEmitirNFe.Caption = "Emitir NFe";
            this.btnMenuEmitirNFe.Id = 24;
            this.btnMenuEmitirNFe.ItemShortcut = new DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5);
            this.btnMenuEmitirNFe.Name = "btnMenuEmitirNFe";
            this.btnMenuEmitirNFe.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuEmitirNFe_ItemClick);
            // 
            // btnMenuCadastros
            // 
            this.btnMenuCadastros.Caption = "&Cadastros";
            this.btnMenuCadastros.Id = 27;
            this.btnMenuCadastros.ImageIndex = 4;
            this.btnMenuCadastros.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuCliente),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuFornecedores),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuLojas),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuProdutos),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuTipoNota),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuTipoNotaConfiguracoes)});
            this.btnMenuCadastros.MenuAppearance.SideStrip.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(153)))), ((int)(((byte)(187)))), ((int)(((byte)(234)))));
            this.btnMenuCadastros.MenuAppearance.SideStrip.ForeColor = System.Drawing.Color.Navy;
            this.btnMenuCadastros.MenuAppearance.SideStrip.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.btnMenuCadastros.MenuAppearance.SideStrip.Options.UseBackColor = true;
            this.btnMenuCadastros.MenuAppearance.SideStrip.Options.UseForeColor = true;
            this.btnMenuCadastros.Name = "btnMenuCadastros";
            this.btnMenuCadastros.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            // 
            // btnMenuCliente
            // 
            this.btnMenuCliente.Caption = "Clientes";
            this.btnMenuCliente.Id = 32;
            this.btnMenuCliente.ItemShortcut = new DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.L));
            this.btnMenuCliente.Name = "btnMenuCliente";
            this.btnMenuCliente.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuCliente_ItemClick);
            // 
            // btnMenuFornecedores
            // 
            this.btnMenuFornecedores.Caption = "Fornecedores";
            this.btnMenuFornecedores.Id = 28;
            this.btnMenuFornecedores.Name = "btnMenuFornecedores";
            this.btnMenuFornecedores.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuFornecedores_ItemClick);
            // 
            // btnMenuLojas
            // 
            this.btnMenuLojas.Caption = "Lojas";
            this.btnMenuLojas.Id = 29;
            this.btnMenuLojas.Name = "btnMenuLojas";
            this.btnMenuLojas.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuLojas_ItemClick);
            // 
            // btnMenuProdutos
            // 
            this.btnMenuProdutos.Caption = "Produtos";
            this.btnMenuProdutos.Id = 30;
            this.btnMenuProdutos.ItemShortcut = new DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P));
            this.btnMenuProdutos.Name = "btnMenuProdutos";
            this.btnMenuProdutos.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuProdutos_ItemClick);
            // 
            // btnMenuTipoNota
            // 
            this.btnMenuTipoNota.Caption = "Tipo de Nota";
            this.btnMenuTipoNota.Id = 33;
            this.btnMenuTipoNota.Name = "btnMenuTipoNota";
            this.btnMenuTipoNota.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuTipoNota_ItemClick);
            // 
            // btnMenuTipoNotaConfiguracoes
            // 
            this.btnMenuTipoNotaConfiguracoes.Caption = "Tipo de Nota - Configurações";
            this.btnMenuTipoNotaConfiguracoes.Id = 36;
            this.btnMenuTipoNotaConfiguracoes.Name = "btnMenuTipoNotaConfiguracoes";
            this.btnMenuTipoNotaConfiguracoes.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuTipoNotaConfiguracoes_ItemClick);
            // 
            // btnMenuCaixa
            // 
            this.btnMenuCaixa.Caption = "C&aixa";
            this.btnMenuCaixa.Id = 34;
            this.btnMenuCaixa.ImageIndex = 5;
            this.btnMenuCaixa.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuFechamentoCaixa),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuTrocoExtra),
            new DevExpress.XtraBars.LinkPersistInfo(this.btnMenuRetiradaCaixa)});
            this.btnMenuCaixa.Name = "btnMenuCaixa";
            this.btnMenuCaixa.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph;
            // 
            // btnMenuFechamentoCaixa
            // 
            this.btnMenuFechamentoCaixa.Caption = "Fechamento de Caixa";
            this.btnMenuFechamentoCaixa.Id = 35;
            this.btnMenuFechamentoCaixa.ItemShortcut = new DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.F));
            this.btnMenuFechamentoCaixa.Name = "btnMenuFechamentoCaixa";
            this.btnMenuFechamentoCaixa.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuFechamentoCaixa_ItemClick);
            // 
            // btnMenuTrocoExtra
            // 
            this.btnMenuTrocoExtra.Caption = "Troco Extra";
            this.btnMenuTrocoExtra.Id = 34;
            this.btnMenuTrocoExtra.ItemShortcut = new DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.T));
            this.btnMenuTrocoExtra.Name = "btnMenuTrocoExtra";
            this.btnMenuTrocoExtra.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuTrocoExtra_ItemClick);
            // 
            // btnMenuRetiradaCaixa
            // 
            this.btnMenuRetiradaCaixa.Caption = "Retirada de Caixa";
            this.btnMenuRetiradaCaixa.Id = 35;
            this.btnMenuRetiradaCaixa.Name = "btnMenuRetiradaCaixa";
            this.btnMenuRetiradaCaixa.ItemClick += new DevExpress.XtraBars.ItemClickEventHandler(this.btnMenuRetiradaCaixa_ItemClick);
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
            this.BarDockControl1.Size = new System.Drawing.Size(796, 37);
            // 
            // BarDockControl2
            // 
            this.BarDockControl2.CausesValidation = false;
            this.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.BarDockControl2.Location = new System.Drawing.Point(0, 562);
            this.BarDockControl2.Size = new System.Drawing.Size(796, 0);
            // 
            // BarDockControl3
            // 
            this.BarDockControl3.CausesValidation = false;
            this.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left;
            this.BarDockControl3.Location = new System.Drawing.Point(0, 37);
            this.BarDockControl3.Size = new System.Drawing.Size(0, 525);
            // 
            // BarDockControl4
            // 
            this.BarDockControl4.CausesValidation = false;
            this.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.BarDockControl4.Location = new System.Drawing.Point(796, 37);
            this.BarDockControl4.Size = new System.Drawing.Size(0, 525);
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
            new DevExpress.XtraEditors.Controls.EditorButton()});
            this.RepositoryItemImageEdit1.Name = "RepositoryItemImageEdit1";
            // 
            // RepositoryItemTextEdit1
            // 
            this.RepositoryItemTextEdit1.AutoHeight = false;
            this.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1";
            // 
            // lblRodaPe
            // 
            this.lblRodaPe.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(203)))), ((int)(((byte)(225)))), ((int)(((byte)(252)))));
            this.lblRodaPe.Appearance.BackColor2 = System.Drawing.Color.FromArgb(((int)(((byte)(125)))), ((int)(((byte)(165)))), ((int)(((byte)(224)))));
            this.lblRodaPe.Appearance.ForeColor = System.Drawing.Color.Navy;
            this.lblRodaPe.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical;
            this.lblRodaPe.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.lblRodaPe.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.lblRodaPe.Location = new System.Drawing.Point(0, 540);
            this.lblRodaPe.Name = "lblRodaPe";
            this.lblRodaPe.Size = new System.Drawing.Size(796, 22);
            this.lblRodaPe.TabIndex = 451;
            this.lblRodaPe.Text = " F3 - Validar NFe   |  F4 - Cancelar Operação |  F5 - Emitir NFe";
            // 
            // layoutControlItem1
            // 
            this.layoutControlItem1.CustomizationFormText = "layoutControlItem1";
            this.layoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.layoutControlItem1.Name = "layoutControlItem1";
            this.layoutControlItem1.Size = new System.Drawing.Size(0, 0);
            this.layoutControlItem1.Text = "layoutControlItem1";
            this.layoutControlItem1.TextSize = new System.Drawing.Size(50, 20);
            this.layoutControlItem1.TextToControlDistance = 5;
            // 
            // layoutControl
            // 
            this.layoutControl.Controls.Add(this.lblMsgRodape);
            this.layoutControl.Controls.Add(this.gridErros);
            this.layoutControl.Controls.Add(this.xtraTabControl1);
            this.layoutControl.Dock = System.Windows.Forms.DockStyle.Fill;
            this.layoutControl.Location = new System.Drawing.Point(0, 65);
            this.layoutControl.Name = "layoutControl";
            this.layoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(804, 371, 250, 350);
            this.layoutControl.Root = this.LayoutPrincipal;
            this.layoutControl.Size = new System.Drawing.Size(796, 475);
            this.layoutControl.TabIndex = 462;
            // 
            // lblMsgRodape
            // 
            this.lblMsgRodape.Appearance.Font = new System.Drawing.Font("Tahoma", 9.25F);
            this.lblMsgRodape.Appearance.ForeColor = System.Drawing.Color.Red;
            this.lblMsgRodape.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblMsgRodape.Location = new System.Drawing.Point(2, 445);
            this.lblMsgRodape.Name = "lblMsgRodape";
            this.lblMsgRodape.Size = new System.Drawing.Size(792, 28);
            this.lblMsgRodape.StyleController = this.layoutControl;
            this.lblMsgRodape.TabIndex = 460;
            this.lblMsgRodape.Text = "Atenção: o preenchimento das informações da Nota Fiscal é de responsabilidade do emitente. Confira atentamente as informações da nota antes da emissão.";
            // 
            // gridErros
            // 
            this.gridErros.Location = new System.Drawing.Point(14, 281);
            this.gridErros.MainView = this.gridView1;
            this.gridErros.MenuManager = this.bmrMenu;
            this.gridErros.Name = "gridErros";
            this.gridErros.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] {
            this.repositoryItemImageComboBox1});
            this.gridErros.Size = new System.Drawing.Size(768, 148);
            this.gridErros.TabIndex = 5;
            this.gridErros.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridView1});
            // 
            // gridView1
            // 
            this.gridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.grdTipoErro,
            this.grdModulo,
            this.grdCampo,
            this.grdDescricao});
            this.gridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.gridView1.GridControl = this.gridErros;
            this.gridView1.Images = this.imlIconeErro;
            this.gridView1.Name = "gridView1";
            this.gridView1.OptionsBehavior.Editable = false;
            this.gridView1.OptionsCustomization.AllowFilter = false;
            this.gridView1.OptionsCustomization.AllowGroup = false;
            this.gridView1.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gridView1.OptionsView.ShowGroupPanel = false;
            this.gridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedCell;
            // 
            // grdTipoErro
            // 
            this.grdTipoErro.AppearanceCell.Options.UseTextOptions = true;
            this.grdTipoErro.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.grdTipoErro.Caption = "Tipo Erro";
            this.grdTipoErro.ColumnEdit = this.repositoryItemImageComboBox1;
            this.grdTipoErro.FieldName = "Tipo";
            this.grdTipoErro.Name = "grdTipoErro";
            this.grdTipoErro.OptionsColumn.AllowShowHide = false;
            this.grdTipoErro.OptionsColumn.AllowSize = false;
            this.grdTipoErro.OptionsColumn.FixedWidth = true;
            this.grdTipoErro.OptionsColumn.ShowCaption = false;
            this.grdTipoErro.Visible = true;
            this.grdTipoErro.VisibleIndex = 0;
            this.grdTipoErro.Width = 29;
            // 
            // repositoryItemImageComboBox1
            // 
            this.repositoryItemImageComboBox1.Appearance.Options.UseTextOptions = true;
            this.repositoryItemImageComboBox1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            this.repositoryItemImageComboBox1.AutoHeight = false;
            this.repositoryItemImageComboBox1.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.repositoryItemImageComboBox1.Items.AddRange(new DevExpress.XtraEditors.Controls.ImageComboBoxItem[] {
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("", EmissorEletronico.Enum.TipoErroEnum.Erro, 0),
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("", EmissorEletronico.Enum.TipoErroEnum.Alerta, 1)});
            this.repositoryItemImageComboBox1.Name = "repositoryItemImageComboBox1";
            this.repositoryItemImageComboBox1.SmallImages = this.imlIconeErro;
            // 
            // imlIconeErro
            // 
            this.imlIconeErro.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imlIconeErro.ImageStream")));
            this.imlIconeErro.TransparentColor = System.Drawing.Color.Transparent;
            this.imlIconeErro.Images.SetKeyName(0, "Erro");
            this.imlIconeErro.Images.SetKeyName(1, "Alerta");
            // 
            // grdModulo
            // 
            this.grdModulo.Caption = "Módulo";
            this.grdModulo.FieldName = "ModuloDescricao";
            this.grdModulo.Name = "grdModulo";
            this.grdModulo.Visible = true;
            this.grdModulo.VisibleIndex = 1;
            this.grdModulo.Width = 233;
            // 
            // grdCampo
            // 
            this.grdCampo.Caption = "Campo";
            this.grdCampo.FieldName = "CampoDescricao";
            this.grdCampo.Name = "grdCampo";
            this.grdCampo.Visible = true;
            this.grdCampo.VisibleIndex = 2;
            this.grdCampo.Width = 233;
            // 
            // grdDescricao
            // 
            this.grdDescricao.Caption = "Descrição";
            this.grdDescricao.FieldName = "Descricao";
            this.grdDescricao.Name = "grdDescricao";
            this.grdDescricao.Visible = true;
            this.grdDescricao.VisibleIndex = 3;
            this.grdDescricao.Width = 235;
            // 
            // LayoutPrincipal
            // 
            this.LayoutPrincipal.BestFitWeight = 200;
            this.LayoutPrincipal.CustomizationFormText = "layoutControlGroup";
            this.LayoutPrincipal.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False;
            this.LayoutPrincipal.ExpandOnDoubleClick = true;
            this.LayoutPrincipal.GroupBordersVisible = false;
            this.LayoutPrincipal.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.layoutTab,
            this.splitterItem1,
            this._layoutErros,
            this.layoutControlItem3});
            this.LayoutPrincipal.Location = new System.Drawing.Point(0, 0);
            this.LayoutPrincipal.Name = "LayoutPrincipal";
            this.LayoutPrincipal.Size = new System.Drawing.Size(796, 475);
            this.LayoutPrincipal.Text = "LayoutPrincipal";
            this.LayoutPrincipal.TextVisible = false;
            // 
            // layoutTab
            // 
            this.layoutTab.Control = this.xtraTabControl1;
            this.layoutTab.CustomizationFormText = "layoutControlItem3";
            this.layoutTab.Location = new System.Drawing.Point(0, 0);
            this.layoutTab.Name = "layoutTab";
            this.layoutTab.Size = new System.Drawing.Size(796, 243);
            this.layoutTab.Text = "layoutTab";
            this.layoutTab.TextSize = new System.Drawing.Size(0, 0);
            this.layoutTab.TextToControlDistance = 0;
            this.layoutTab.TextVisible = false;
            // 
            // splitterItem1
            // 
            this.splitterItem1.AllowHotTrack = true;
            this.splitterItem1.CustomizationFormText = "splitterItem1";
            this.splitterItem1.Location = new System.Drawing.Point(0, 243);
            this.splitterItem1.Name = "splitterItem1";
            this.splitterItem1.Size = new System.Drawing.Size(796, 5);
            // 
            // _layoutErros
            // 
            this._layoutErros.BestFitWeight = 250;
            this._layoutErros.CustomizationFormText = "layoutControlGroup1";
            this._layoutErros.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText;
            this._layoutErros.ExpandButtonVisible = true;
            this._layoutErros.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.layoutControlItem2});
            this._layoutErros.Location = new System.Drawing.Point(0, 248);
            this._layoutErros.Name = "layoutControlGroup1";
            this._layoutErros.ShowTabPageCloseButton = true;
            this._layoutErros.Size = new System.Drawing.Size(796, 195);
            this._layoutErros.Text = "Validação";
            // 
            // layoutControlItem2
            // 
            this.layoutControlItem2.Control = this.gridErros;
            this.layoutControlItem2.CustomizationFormText = "layoutControlItem2";
            this.layoutControlItem2.Location = new System.Drawing.Point(0, 0);
            this.layoutControlItem2.Name = "layoutControlItem2";
            this.layoutControlItem2.Size = new System.Drawing.Size(772, 152);
            this.layoutControlItem2.Text = "layoutControlItem2";
            this.layoutControlItem2.TextSize = new System.Drawing.Size(0, 0);
            this.layoutControlItem2.TextToControlDistance = 0;
            this.layoutControlItem2.TextVisible = false;
            // 
            // layoutControlItem3
            // 
            this.layoutControlItem3.Control = this.lblMsgRodape;
            this.layoutControlItem3.CustomizationFormText = "layoutControlItem3";
            this.layoutControlItem3.Location = new System.Drawing.Point(0, 443);
            this.layoutControlItem3.Name = "layoutControlItem3";
            this.layoutControlItem3.Size = new System.Drawing.Size(796, 32);
            this.layoutControlItem3.Text = "layoutControlItem3";
            this.layoutControlItem3.TextSize = new System.Drawing.Size(0, 0);
            this.layoutControlItem3.TextToControlDistance = 0;
            this.layoutControlItem3.TextVisible = false;
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.lblMsgTipoNota);
            this.panel1.Controls.Add(this.cboTipoNota);
            this.panel1.Controls.Add(this.labelControl2);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panel1.Location = new System.Drawing.Point(0, 37);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(796, 28);
            this.panel1.TabIndex = 467;
            // 
            // lblMsgTipoNota
            // 
            this.lblMsgTipoNota.Appearance.Font = new System.Drawing.Font("Tahoma", 9.25F);
            this.lblMsgTipoNota.Appearance.ForeColor = System.Drawing.Color.Red;
            this.lblMsgTipoNota.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblMsgTipoNota.Location = new System.Drawing.Point(329, 7);
            this.lblMsgTipoNota.Name = "lblMsgTipoNota";
            this.lblMsgTipoNota.Size = new System.Drawing.Size(464, 14);
            this.lblMsgTipoNota.TabIndex = 461;
            this.lblMsgTipoNota.Text = "Cadastre um tipo de nota válido para emissão.";
            this.lblMsgTipoNota.Visible = false;
            // 
            // cboTipoNota
            // 
            this.cboTipoNota.DisplayMember = "Descricao";
            this.cboTipoNota.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboTipoNota.FormattingEnabled = true;
            this.cboTipoNota.Items.AddRange(new object[] {
            "Selecione"});
            this.cboTipoNota.Location = new System.Drawing.Point(81, 3);
            this.cboTipoNota.Name = "cboTipoNota";
            this.cboTipoNota.Size = new System.Drawing.Size(234, 22);
            this.cboTipoNota.TabIndex = 14;
            this.cboTipoNota.SelectedIndexChanged += new System.EventHandler(this.cboTipoNota_SelectedIndexChanged);
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(9, 6);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(65, 13);
            this.labelControl2.TabIndex = 13;
            this.labelControl2.Text = "Tipo de Nota:";
            // 
            // frmNF
            // 
            this.Appearance.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(166)))), ((int)(((byte)(198)))), ((int)(((byte)(239)))));
            this.Appearance.Options.UseBackColor = true;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(796, 562);
            this.Controls.Add(this.layoutControl);
            this.Controls.Add(this.lblRodaPe);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.BarDockControl3);
            this.Controls.Add(this.BarDockControl4);
            this.Controls.Add(this.BarDockControl2);
            this.Controls.Add(this.BarDockControl1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MinimumSize = new System.Drawing.Size(800, 589);
            this.Name = "frmNF";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Emissão de NF's";
            this.FormClosing += new System.Windows.Forms.FormClosingEventHandler(this.frmNF_FormClosing);
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).EndInit();
            this.xtraTabControl1.ResumeLayout(false);
            this.pagDadosNFe.ResumeLayout(false);
            this.pagEmitente.ResumeLayout(false);
            this.pagDestinatarioRemetente.ResumeLayout(false);
            this.pagProdutosServicos.ResumeLayout(false);
            this.pagTransporte.ResumeLayout(false);
            this.pagInformacoesAdicionais.ResumeLayout(false);
            this.pagDocsReferenciados.ResumeLayout(false);
            this.tabConfiguracoes.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.bmrMenu)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemImageEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RepositoryItemTextEdit1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControl)).EndInit();
            this.layoutControl.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridErros)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.repositoryItemImageComboBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.LayoutPrincipal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutTab)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitterItem1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this._layoutErros)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.layoutControlItem3)).EndInit();
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);
        }
    }
}
