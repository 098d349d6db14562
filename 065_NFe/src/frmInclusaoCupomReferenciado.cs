/*
 * Dialog that collects one referenced fiscal coupon (ECF serial, COO, issue date, ECF number,
 * cashier, emission type and issuer) and either appends new coupons to ListaCupom or writes edits
 * back into a coupon handed in by the caller. Saving runs gravarCupom, then incluirCupom or
 * alterarCupom, which fill a fresh DTO through popularCupom and check it in validarCupom against
 * the caller's list joined with the coupons added here. The issuer lives in txtEmitente.Tag, which
 * holds a FornecedorDTO for third-party emission, a code for own emission, or an empty string once
 * cleared.
 */
namespace NFe
{
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;
    using EmissorEletronico.Business;
    using EmissorEletronico.Common;
    using EmissorEletronico.Enum;
    using RenroNex.Extensions;
    using NFe.Util;
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Windows.Forms;

    public partial class frmInclusaoCupomReferenciado : XtraForm
    {
        /// <summary>
        /// Created in carregarDadosIniciais; its Validar call returns the error list that
        /// validarCupom shows.
        /// </summary>
        DocumentoReferenciado m_service;
        /// <summary>
        /// Null in include mode; when set, gravarCupom switches to edit mode and this same object
        /// is overwritten on a valid save.
        /// </summary>
        CupomReferenciadoDTO m_cupomAlteracao;
        /// <summary>
        /// Lista com os cupons referenciados.
        /// </summary>
        public List<CupomReferenciadoDTO> ListaCupom { get; private set; }
        /// <summary>
        /// Lista vinda do FrmCupomReferenciado
        /// </summary>
        public List<CupomReferenciadoDTO> ListaCuponsNotaFiscalEletronica { get; private set; }

        /// <summary>
        /// Construtor da classe.
        /// </summary>
        public frmInclusaoCupomReferenciado(List<CupomReferenciadoDTO> listaCuponsNotaFiscalEletronica)
        {

            // Must run before carregarDadosIniciais, which writes to the controls built here.
            InitializeComponent();
            carregarDadosIniciais();

            // carregarDadosIniciais has already set an empty list, so a null argument keeps that
            // list and the Union in validarCupom never sees null.
            if (listaCuponsNotaFiscalEletronica != null)
            {
                ListaCuponsNotaFiscalEletronica = listaCuponsNotaFiscalEletronica;
            }
        }

        public frmInclusaoCupomReferenciado(CupomReferenciadoDTO cupom, List<CupomReferenciadoDTO> listaCuponsNotaFiscalEletronica)
            : this(listaCuponsNotaFiscalEletronica)
        {
            // The chained constructor has already loaded defaults; carregarCupom then overwrites
            // the fields with this coupon's values.
            m_cupomAlteracao = cupom;
            carregarCupom(m_cupomAlteracao);
        }

        /// <summary>
        /// Alterar o cupom fiscal.
        /// </summary>
        /// <returns>Retorna se o cupom é valido para continuar, como alteração.</returns>
        private bool alterarCupom()
        {
            // Validates a scratch copy first, so the caller's coupon is left unchanged when
            // validation fails.
            CupomReferenciadoDTO cupom = new CupomReferenciadoDTO();
            popularCupom(cupom);

            if (validarCupom(cupom))
            {
                popularCupom(m_cupomAlteracao);
                return true;
            }

            return false;
        }

        /// <summary>
        /// Metodo para popular o combo de tipo emissao
        /// </summary>
        private void carregarComboTipoEmissao()
        {
            // Each item pairs the enum with its description; the combo binds Key as value and
            // Value as display text.
            List<Util.TipoEmissaoListItem> lista = new List<Util.TipoEmissaoListItem>()
            {
                new Util.TipoEmissaoListItem(TipoEmissaoEnum.EmissaoPropria, TipoEmissaoEnum.EmissaoPropria.GetEnumDescription()),
                new Util.TipoEmissaoListItem(TipoEmissaoEnum.Terceiros, TipoEmissaoEnum.Terceiros.GetEnumDescription())
            };

            cboEmissao.DataSource = lista;
            // Starts with no type chosen, so popularCupom keeps the DTO's own Emissao until the
            // user picks one.
            cboEmissao.SelectedIndex = -1;
        }

        /// <summary>
        /// Carregar o Cupom na tela para alterar
        /// </summary>
        private void carregarCupom(CupomReferenciadoDTO cupom)
        {
            txtNumeroSerieECF.Text = cupom.NumeroSerieECF;
            txtNumeroCOO.Text = cupom.NumeroCOO.ToString();
            txtModelo.Text = cupom.Modelo.GetEnumDescription();
            // Requires DataEmissao to have a value; Value on an empty nullable throws.
            dteDataEmissao.DateTime = cupom.DataEmissao.Value;
            txtNumeroECF.Text = cupom.NumeroECF.ToString();
            txtCaixaECF.Text = cupom.CaixaECF.ToString();
            // Setting the value raises SelectedIndexChanged, which clears the issuer, so the Tag
            // and Text below must be restored after this line.
            cboEmissao.SelectedValue = cupom.Emissao;

            // Requires cupom.Emitente to be non-null. For third-party emission a FornecedorDTO is
            // rebuilt so the Tag has the type that popularCupom casts to.
            if (cupom.Emitente.Codigo != null && cupom.Emissao != TipoEmissaoEnum.EmissaoPropria)
            {
                FornecedorDTO fornecedor = new FornecedorDTO();

                fornecedor.Codigo = cupom.Emitente.Codigo.Value;
                fornecedor.Nome = cupom.Emitente.RazaoSocial;
                fornecedor.Cnpj = cupom.Emitente.CNPJ;
                if (cupom.Emitente.Endereco != null)
                {
                    fornecedor.IBGEEstado = cupom.Emitente.Endereco.UFNumeroIBGE;
                }

                this.txtEmitente.Tag = fornecedor;
                txtEmitente.Text = cupom.Emitente.RazaoSocial;
            }

            else if (cupom.Emitente.Codigo != null && cupom.Emissao == TipoEmissaoEnum.EmissaoPropria)
            {
                // Own emission keeps only the code in Tag; popularCupom reads the session issuer
                // for that case and ignores the Tag.
                txtEmitente.Tag = cupom.Emitente.Codigo.Value;
                txtEmitente.Text = cupom.Emitente.RazaoSocial;
            }
        }

        /// <summary>
        /// Carregar os dados iniciais.
        /// </summary>
        private void carregarDadosIniciais()
        {
            m_service = new DocumentoReferenciado();
            // Display only; popularCupom always writes Modelo2D whatever this box shows.
            txtModelo.Text = ModeloNotaFiscalEletronicaEnum.Modelo2D.GetEnumDescription();
            ListaCupom = new List<CupomReferenciadoDTO>();
            ListaCuponsNotaFiscalEletronica = new List<CupomReferenciadoDTO>();
            carregarComboTipoEmissao();
            txtNumeroSerieECF.Focus();
        }


        private void controlaEmitenteTipoEmissao()
        {
            // SelectedItem is checked first because SelectedIndex -1 also raises the event and the
            // cast would then fail on a null value.
            if (cboEmissao.SelectedItem != null && ((TipoEmissaoEnum)cboEmissao.SelectedValue) == TipoEmissaoEnum.EmissaoPropria)
            {
                limparFornecedor();
                // Own emission shows the session's default issuer and locks the field so no
                // supplier can be picked.
                txtEmitente.Text = SessionMisterChef.EmitentePadrao.RazaoSocial;
                txtEmitente.Enabled = false;
            }
            else
            {
                // Any other type, or no type, clears the issuer and lets the user choose a
                // supplier.
                limparFornecedor();
                txtEmitente.Enabled = true;
            }
        }
        /// <summary>
        /// Gravar o cupom fiscal
        /// </summary>
        private void gravarCupom()
        {
            if (m_cupomAlteracao == null)
            {
                if (incluirCupom())
                {
                    // After a valid inclusion, Yes clears the form for another entry while
                    // ListaCupom keeps growing; No accepts the dialog.
                    if (MessageBox.Show(Resource.MSG_CadastrarMaisFichas, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                    {
                        limparCampos();
                    }
                    else
                    {
                        // On a modal form, setting DialogResult closes it.
                        this.DialogResult = System.Windows.Forms.DialogResult.OK;
                    }
                }
            }
            else
            {
                if (alterarCupom())
                {
                    this.DialogResult = System.Windows.Forms.DialogResult.OK;
                }
            }
        }

        /// <summary>
        /// Incluir o cupom fiscal.
        /// </summary>
        /// <returns>Retorna se o cupom é valido para continuar, como inclusão.</returns>
        private bool incluirCupom()
        {
            CupomReferenciadoDTO cupom = new CupomReferenciadoDTO();
            popularCupom(cupom);

            if (validarCupom(cupom))
            {
                // Adding here makes later validations in this session check against this coupon
                // too.
                ListaCupom.Add(cupom);
                return true;
            }

            return false;
        }

        /// <summary>
        /// Limpar os campos da tela.
        /// </summary>
        private void limparCampos()
        {
            txtNumeroSerieECF.Text = string.Empty;
            txtNumeroCOO.Text = string.Empty;
            dteDataEmissao.Text = null;
            txtNumeroECF.Text = string.Empty;
            txtCaixaECF.Text = string.Empty;
            // Setting SelectedIndex to -1 below raises the change event, which clears the issuer
            // again and re-enables txtEmitente; ListaCupom is not cleared.
            cboEmissao.Text = string.Empty;
            limparFornecedor();
            cboEmissao.SelectedIndex = -1;
            txtNumeroSerieECF.Focus();
        }

        private void limparFornecedor()
        {
            // An empty string is stored instead of null; popularCupom treats both as no supplier
            // selected.
            this.txtEmitente.Tag = string.Empty;
            this.txtEmitente.Text = string.Empty;
        }
        /// <summary>
        /// Popular o cupom fiscal.
        /// </summary>
        /// <param name="cupom">Cupom fiscal.</param>
        /// <returns>Retorna o cupom fiscal populado.</returns>
        private CupomReferenciadoDTO popularCupom(CupomReferenciadoDTO cupom)
        {
            cupom.NumeroSerieECF = txtNumeroSerieECF.Text;
            cupom.NumeroCOO = txtNumeroCOO.Text.ToInt();
            cupom.Modelo = ModeloNotaFiscalEletronicaEnum.Modelo2D;
            // Copies the editor's DateTime whether or not a date was typed.
            cupom.DataEmissao = dteDataEmissao.DateTime;
            cupom.NumeroECF = txtNumeroECF.Text.ToInt();
            cupom.CaixaECF = txtCaixaECF.Text.ToInt();
            // With nothing selected, Emissao keeps the DTO's default value.
            if (cboEmissao.SelectedItem != null)
            {
                cupom.Emissao = (TipoEmissaoEnum)cboEmissao.SelectedValue;
            }

            if (cupom.Emissao ==  TipoEmissaoEnum.EmissaoPropria)
            {
                // Own emission takes the session's default issuer object, not anything held in the
                // Tag.
                cupom.Emitente =  SessionMisterChef.EmitentePadrao;
            }
            else if (txtEmitente.Tag != null && !string.IsNullOrWhiteSpace(txtEmitente.Tag.ToString()))
            {
                FornecedorDTO fornecedor = (FornecedorDTO)this.txtEmitente.Tag;
                cupom.Emitente = new EmitenteDTO();
                cupom.Emitente.Codigo = fornecedor.Codigo;
                cupom.Emitente.RazaoSocial = fornecedor.Nome.Trim();
                cupom.Emitente.CNPJ = fornecedor.Cnpj;
                cupom.Emitente.Endereco = new EnderecoDTO();
                cupom.Emitente.Endereco.UFNumeroIBGE = fornecedor.IBGEEstado;

            }
            return cupom;
        }

        /// <summary>
        /// Selecionar um fornecedor.
        /// </summary>
        private void selecionarFornecedor()
        {
            // Opens the supplier list; a result is kept only with a positive code and a non-blank
            // name, otherwise the previous selection stays.
            FornecedorDTO fornecedor = SessionMisterChef.TelasRetaguarda.AbrirListaFornecedores();

            if (fornecedor != null && fornecedor.Codigo > 0 && !string.IsNullOrWhiteSpace(fornecedor.Nome))
            {
                txtEmitente.Tag = fornecedor;
                txtEmitente.Text = fornecedor.Nome;
            }
        }
        /// <summary>
        /// Validar o cupom fiscal.
        /// </summary>
        /// <param name="cupom">Cupom fiscal.</param>
        /// <returns>Retorna se o cupom é valido.</returns>
        private bool validarCupom(CupomReferenciadoDTO cupom)
        {
            // Union drops duplicate entries and checks the coupon against the caller's coupons
            // plus those added in this session. Errors are joined one per line as "field -
            // description", e.g. two errors become two lines in one message box.
            List<DetalheErroNFe> listaDetalheErro = m_service.Validar(cupom, ListaCuponsNotaFiscalEletronica.Union(ListaCupom).ToList());
            if (listaDetalheErro.Count > 0)
            {
                string descricaoMotivo = string.Join("\n", listaDetalheErro.Select(a => string.Format("{0} - {1}", a.CampoDescricao, a.Descricao)).ToArray());
                MessageBox.Show(descricaoMotivo, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                return false;
            }
            return true;

        }

        /// <summary>
        /// Fechar a tela.
        /// </summary>
        private void fecharTela()
        {
            // On Yes the form closes; it is accepted only when at least one coupon was included,
            // so the caller can pick up ListaCupom.
            if (MessageBox.Show(this, Resource.MSG_EncerrarTela, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == DialogResult.Yes)
            {
                // Edit mode leaves ListaCupom empty, so closing there never returns OK and the
                // edited coupon stays unchanged.
                if (this.ListaCupom.Count > 0)
                {
                    this.DialogResult = System.Windows.Forms.DialogResult.OK;
                }
                this.Close();
            }
        }

        /// <summary>
        /// Evento ocorreido após o clique no menu FIM.
        /// </summary>
        /// <param name="sender">Em</param>
        /// <param name="e">Argumentos.</param>
        private void btnMenuFim_ItemClick(object sender, ItemClickEventArgs e)
        {
            fecharTela();
        }

        /// <summary>
        /// Eventou ocorreido após o click no menu GRAVAR.
        /// </summary>
        /// <param name="sender">Em</param>
        /// <param name="e">Argumentos</param>
        private void btnMenuGravar_ItemClick(object sender, ItemClickEventArgs e)
        {
            gravarCupom();
        }

        /// <summary>
        /// Evento ocorreido após o click no menu LIMPAR.
        /// </summary>
        /// <param name="sender">Em</param>
        /// <param name="e">Argumentos.</param>
        private void btnMenuLimpar_ItemClick(object sender, ItemClickEventArgs e)
        {
            limparCampos();
        }

        /// <summary>
        /// Evento ocorreido após mudar o item selecionado no combobox de tipo de emissão
        /// </summary>
        private void cboEmissao_SelectedIndexChanged(object sender, EventArgs e)
        {
            controlaEmitenteTipoEmissao();
        }

        /// <summary>
        /// Evento para selecionar o fornecedor.
        /// </summary>
        /// <param name="sender">Em</param>
        /// <param name="e">Argumentos</param>
        private void txtEmitente_KeyDown(object sender, KeyEventArgs e)
        {
            // The field is read-only, so these keys are the only way to change the issuer: F2 or
            // Enter open the supplier lookup and Backspace clears the whole supplier.
            switch (e.KeyCode)
            {
                case Keys.F2:
                    selecionarFornecedor();
                    // Handled stays false, so the key still passes on to the control after the
                    // lookup.
                    e.Handled = false;
                    break;
                case Keys.Enter:
                    selecionarFornecedor();
                    e.Handled = false;
                    break;
                case Keys.Back:
                    limparFornecedor();
                    e.Handled = false;
                    break;
            }
        }
    }
}
