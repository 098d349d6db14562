/*
 * Collects one or more referenced invoices from the user and hands them back to the caller through
 * two public lists. The parameterless constructor starts an empty form in include mode; the
 * constructor that takes a DTO loads it into the controls and switches to edit mode. On save,
 * popularNF copies the controls into a DTO and validarNF checks it through DocumentoReferenciado
 * against both lists. In include mode an accepted DTO is appended to ListaNF; in edit mode the
 * values are copied into the DTO passed by the caller. Control events fill or lock dependent
 * fields, such as splitting the access key into model, series and number.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using EmissorEletronico.Common;
using EmissorEletronico.Business;
using RenroNex.Extensions;
using EmissorEletronico.Enum;
using NFe.Util;

namespace NFe
{
    public partial class frmInclusaoNFReferenciada : XtraForm
    {
        #region Constantes
        
        private const String ISENTO = "ISENTO";

        #endregion

        #region Variáveis Membro

        /// <summary>
        /// Created in carregarDadosIniciais and used only by validarNF to check a DTO against the
        /// already-entered ones.
        /// </summary>
        private DocumentoReferenciado m_service;
        /// <summary>
        /// Null in include mode; when set, gravarNF takes the edit path and writes the form values
        /// into this caller-owned object.
        /// </summary>
        private NFReferenciadaDTO m_NFAlteracao;

        #endregion

        #region Construtor

        public frmInclusaoNFReferenciada()
        {
            
            InitializeComponent();
            carregarDadosIniciais();
        }

        /// <summary>
        /// Chains to the parameterless constructor so the lists, combos and service exist before
        /// carregarNF sets selections on them.
        /// </summary>
        public frmInclusaoNFReferenciada(NFReferenciadaDTO nf)
            : this()
        {
            m_NFAlteracao = nf;
            carregarNF(m_NFAlteracao);
        }

        #endregion

        #region Propriedades

        /// <summary>
        /// Receives every DTO accepted in include mode; fecharTela returns OK only when it holds at
        /// least one entry.
        /// </summary>
        public List<NFReferenciadaDTO> ListaNF { get; private set; }
        /// <summary>
        /// Passed to the validator together with ListaNF; it is public, so a caller can fill it
        /// before showing the form.
        /// </summary>
        public List<NFReferenciadaDTO> ListaNotaFiscalEletronica { get; private set; }

        #endregion

        #region Métodos Privados

        /// <summary>
        /// Fills and validates a throwaway DTO first, and only copies the values into m_NFAlteracao
        /// once validation passes, so a rejected edit leaves the caller's object unchanged.
        /// </summary>
        private bool alterarNF()
        {
            NFReferenciadaDTO nfAux = new NFReferenciadaDTO();
            popularNF(nfAux);
            if (validarNF(nfAux))
            {
                popularNF(m_NFAlteracao);
                return true;
            }
            else
            {
                return false;

            }
        }

        private void carregarComboTipoEmissao()
        {
            cboEmissao.DataSource = new List<TipoEmissaoListItem>()
            {
                new TipoEmissaoListItem(TipoEmissaoEnum.EmissaoPropria, TipoEmissaoEnum.EmissaoPropria.GetEnumDescription()),
                new TipoEmissaoListItem(TipoEmissaoEnum.Terceiros, TipoEmissaoEnum.Terceiros.GetEnumDescription())
            };
            // Leaves no selection so the user must choose one; controlaEmitenteTipoEmissao treats
            // a null SelectedItem like the third-party case.
            cboEmissao.SelectedIndex = -1;
        }

        private void carregarComboTipoOperacao()
        {
            cboOperacao.DataSource = new List<TipoOperacaoListItem>()
            {
                new TipoOperacaoListItem(TipoOperacaoEnum.Entrada, TipoOperacaoEnum.Entrada.GetEnumDescription()),
                new TipoOperacaoListItem(TipoOperacaoEnum.Saida, TipoOperacaoEnum.Saida.GetEnumDescription())
            };
            cboOperacao.SelectedIndex = -1;
        }

        private void carregarDadosIniciais()
        {
            m_service = new DocumentoReferenciado();
            ListaNF = new List<NFReferenciadaDTO>();
            ListaNotaFiscalEletronica = new List<NFReferenciadaDTO>();

            carregarComboTipoOperacao();
            carregarComboTipoEmissao();
            
            // Stays disabled until controlaTipoNota sees index 0 selected.
            txtChaveAcesso.Enabled = false;
        }

        /// <summary>
        /// Order matters here: setting radioListTipo and cboEmissao fires their change handlers,
        /// which clear the access key, model and emitter, so those fields are written afterwards to
        /// overwrite the cleared values.
        /// </summary>
        private void carregarNF(NFReferenciadaDTO nf)
        {
            FornecedorDTO fornecedor;
            switch (nf.Tipo)
            {
                case TipoNfReferenciadaEnum.NotaFiscal:
                    radioListTipo.SelectedIndex = 1; //NF Papel
                    break;
                case TipoNfReferenciadaEnum.NotaFiscalProdutor:
                    radioListTipo.SelectedIndex = 2; //NF Produtor Rural
                    break;
                case TipoNfReferenciadaEnum.Nfe:
                    radioListTipo.SelectedIndex = 0; //NFe
                    break;
                default:
                    radioListTipo.SelectedIndex = -1; //Nenhum
                    break;
            }

            cboOperacao.SelectedValue = nf.Operacao;
            cboEmissao.SelectedValue = nf.Emissao;
            // A null emitter code leaves the emitter field as the emission handler set it.
            if (nf.Emitente.Codigo != null)
            {
                // For own emission the Tag holds only the code, because popularNF takes the
                // session's default emitter in that case and never reads the Tag.
                if (nf.Emissao == TipoEmissaoEnum.EmissaoPropria && nf.Emissao != null)
                {
                    txtEmitente.Tag = nf.Emitente.Codigo.Value;
                    txtEmitente.Text = nf.Emitente.RazaoSocial;
                }
                else
                {
                    // For third parties the Tag must hold a FornecedorDTO, since popularNF casts
                    // it back to that type.
                    fornecedor = new FornecedorDTO();
                    fornecedor.Codigo = nf.Emitente.Codigo.Value;
                    fornecedor.Nome = nf.Emitente.RazaoSocial;
                    fornecedor.Cnpj = nf.Emitente.CNPJ;

                    if (nf.Emitente.Endereco != null)
                    {
                        fornecedor.IBGEEstado = nf.Emitente.Endereco.UFNumeroIBGE;

                    }

                    // A blank value, "ISENTA" or "PR" all become "ISENTO"; popularNF maps only
                    // "ISENTA" and "PR", so a blank value loaded here is still saved as "ISENTO".
                    if (string.IsNullOrWhiteSpace(nf.Emitente.InscricaoEstadual) ||
                        nf.Emitente.InscricaoEstadual == "ISENTA" ||
                        nf.Emitente.InscricaoEstadual == "PR")
                    {
                        fornecedor.InscricaoEstadual = "ISENTO";
                    }
                    else
                    {
                        fornecedor.InscricaoEstadual = nf.Emitente.InscricaoEstadual;
                    }

                    txtEmitente.Tag = fornecedor;
                    txtEmitente.Text = nf.Emitente.RazaoSocial;
                }

            }

            // Setting the key fires txtChaveAcesso_EditValueChanged, which fills model, series and
            // number from it; the next three lines then overwrite those with the DTO's own values.
            txtChaveAcesso.Text = nf.ChaveAcesso;
            txtNumero.Text = nf.Numero.ToString();
            txtModelo.Text = nf.Modelo.GetEnumDescription();
            txtSerie.Text = nf.Serie.ToString();
            if (nf.DataEmissao != null)
            {
                dteDataEmissao.DateTime = nf.DataEmissao.Value;
            }
        }

        private void controlaEmitenteTipoEmissao()
        {
            // Both branches clear the Tag first so a previously chosen supplier cannot leak into
            // popularNF after the emission type changes.
            if (cboEmissao.SelectedItem != null && (TipoEmissaoEnum)cboEmissao.SelectedValue == TipoEmissaoEnum.EmissaoPropria)
            {
                limparFornecedor();
                txtEmitente.Text = SessionMisterChef.EmitentePadrao.RazaoSocial;
                txtEmitente.Enabled = false;
            }
            else
            {
                limparFornecedor();
                txtEmitente.Enabled = true;
            }
        }

        /// <summary>
        /// The radio indexes map to NF-e/NFC-e, paper invoice and producer invoice, in the order
        /// set in the designer.
        /// </summary>
        private void controlaTipoNota()
        {
            switch (radioListTipo.SelectedIndex)
            {
                case -1:
                    txtChaveAcesso.Text = string.Empty;
                    txtChaveAcesso.Enabled = false;
                    txtModelo.Text = string.Empty;
                    break;
                // For index 0 the model is left blank, because InserirValoresChaveAcesso fills it
                // from the typed key.
                case 0:
                    txtChaveAcesso.Enabled = true;
                    txtModelo.Text = ""; ;
                    break;
                case 1:
                    txtChaveAcesso.Text = string.Empty;
                    txtChaveAcesso.Enabled = false;
                    txtModelo.Text = ModeloNotaFiscalEletronicaEnum.Modelo01.GetEnumDescription();
                    break;
                default:
                    txtChaveAcesso.Text = string.Empty;
                    txtChaveAcesso.Enabled = false;
                    txtModelo.Text = ModeloNotaFiscalEletronicaEnum.Modelo04.GetEnumDescription();
                    break;
            }
        }

        /// <summary>
        /// Include mode adds the DTO and asks whether to enter another: Yes clears the form and
        /// keeps it open, No sets DialogResult to OK. Edit mode sets OK only when alterarNF
        /// succeeds; a failed validation keeps the form open in both modes.
        /// </summary>
        private void gravarNF()
        {
            if (m_NFAlteracao == null)
            {
                if (incluirNF())
                {
                    if (MessageBox.Show(Resource.MSG_CadastrarMaisFichas, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == System.Windows.Forms.DialogResult.Yes)
                    {
                        limparCampos();
                    }
                    else
                    {
                        this.DialogResult = DialogResult.OK;
                    }
                }
            }
            else
            {
                if (alterarNF())
                {
                    this.DialogResult = DialogResult.OK;
                }
            }
        }

        /// <summary>
        /// Validation runs before the add, so the new DTO is not yet in ListaNF when it is compared
        /// against the existing entries.
        /// </summary>
        private Boolean incluirNF()
        {
            NFReferenciadaDTO nf = new NFReferenciadaDTO();
            popularNF(nf);
            if (validarNF(nf))
            {
                ListaNF.Add(nf);
                return true;
            }
            return false;
        }

        private void limparCampos()
        {
            radioListTipo.SelectedIndex = -1;
            cboOperacao.SelectedIndex = -1;
            cboEmissao.SelectedIndex = -1;

            txtEmitente.Text = string.Empty;
            txtChaveAcesso.Text = string.Empty;
            txtNumero.Text = string.Empty;
            txtModelo.Text = string.Empty;
            txtSerie.Text = string.Empty;
            dteDataEmissao.EditValue = null;

            radioListTipo.Focus();
        }

        private void limparFornecedor()
        {
            // Uses an empty string rather than null; popularNF skips blank Tags, so either value
            // means no supplier.
            txtEmitente.Tag = string.Empty;
            txtEmitente.Text = string.Empty;
        }

        /// <summary>
        /// Returns the same instance it received, after filling it. Tipo, Operacao and Emissao are
        /// written only when the related control has a selection, so in edit mode an empty control
        /// keeps the DTO's previous value for those fields.
        /// </summary>
        private NFReferenciadaDTO popularNF(NFReferenciadaDTO nf)
        {
            if (radioListTipo.EditValue != null)
            {
                switch (radioListTipo.SelectedIndex)
                {
                    case 0:
                        nf.Tipo = TipoNfReferenciadaEnum.Nfe;
                        break;
                    case 1:
                        nf.Tipo = TipoNfReferenciadaEnum.NotaFiscal;
                        break;
                    case 2:
                        nf.Tipo = TipoNfReferenciadaEnum.NotaFiscalProdutor;
                        break;

                    default:
                        nf.Tipo = null;
                        break;
                }
            }

            if (cboOperacao.SelectedItem != null)
            {
                nf.Operacao = (TipoOperacaoEnum)cboOperacao.SelectedValue;
            }

            if (cboEmissao.SelectedItem != null)
            {
                nf.Emissao = (TipoEmissaoEnum)cboEmissao.SelectedValue;
            }

            // Own emission always takes the session's default emitter and ignores the text field.
            if (nf.Emissao == TipoEmissaoEnum.EmissaoPropria && nf.Emissao != null)
            {
                nf.Emitente = SessionMisterChef.EmitentePadrao;
            }
            else if (txtEmitente.Tag != null && !string.IsNullOrWhiteSpace(txtEmitente.Tag.ToString()))
            {
                FornecedorDTO fornecedor = (FornecedorDTO)txtEmitente.Tag;
                nf.Emitente = new EmitenteDTO()
                {
                    Codigo = fornecedor.Codigo,
                    RazaoSocial = fornecedor.Nome.Trim(),
                    CNPJ = fornecedor.Cnpj,
                    Endereco = new EnderecoDTO()
                    {
                        UFNumeroIBGE = fornecedor.IBGEEstado
                    }
                };

                if (fornecedor.InscricaoEstadual == "ISENTA" ||
                    fornecedor.InscricaoEstadual == "PR")
                {
                    nf.Emitente.InscricaoEstadual = ISENTO;
                }
                else
                {
                    nf.Emitente.InscricaoEstadual = fornecedor.InscricaoEstadual;
                }
            }

            nf.ChaveAcesso = txtChaveAcesso.Text;
            nf.Numero = txtNumero.Text.ToInt();
            // The model text is matched against the enum descriptions, the same ones that
            // controlaTipoNota and carregarNF write into this field.
            nf.Modelo = txtModelo.Text.ToEnumNullableByDescripton<ModeloNotaFiscalEletronicaEnum>();
            nf.Serie = txtSerie.Text.ToInt();
            nf.DataEmissao = dteDataEmissao.DateTime;

            return nf;
        }

        private void selecionarFornecedor()
        {
            FornecedorDTO fornecedor = SessionMisterChef.TelasRetaguarda.AbrirListaFornecedores();
            // A cancelled or incomplete pick (null, code zero or below, or a blank name) leaves
            // the current emitter untouched.
            if (fornecedor != null && fornecedor.Codigo > 0 && !string.IsNullOrWhiteSpace(fornecedor.Nome))
            {
                txtEmitente.Tag = fornecedor;
                txtEmitente.Text = fornecedor.Nome;
            }
        }

        private Boolean validarNF(NFReferenciadaDTO nf)
        {
            List<DetalheErroNFe> listaDetalheErroNFe = m_service.Validar(nf, ListaNotaFiscalEletronica.Union(ListaNF).ToList());
            if (listaDetalheErroNFe.Count > 0)
            {
                // Each error becomes one line of the form "field - description" in a single
                // message box.
                String erros = string.Join("\n", listaDetalheErroNFe.Select(a => String.Format("{0} - {1}", a.CampoDescricao, a.Descricao)).ToArray());
                MessageBox.Show(erros, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                return false;
            }
            else
            {
                return true;
            }
        }

        private void fecharTela()
        {
            if (MessageBox.Show(this, Resource.MSG_EncerrarTela, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == System.Windows.Forms.DialogResult.Yes)
            {
                // OK tells the caller there are new entries in ListaNF; without it, closing the
                // form returns no OK result.
                if (ListaNF.Count != 0)
                {
                    this.DialogResult = DialogResult.OK;
                }
                this.Close();
            }
        }

        /// <summary>
        /// Cuts fixed positions out of the 44-digit key: 2 digits from index 20 for the model, 3
        /// from 22 for the series, 9 from 25 for the number.
        /// </summary>
        private void InserirValoresChaveAcesso()
        {
            txtModelo.Text = SelecionarValoresString(txtChaveAcesso.Text, 20, 2); 
            txtSerie.Text = SelecionarValoresString(txtChaveAcesso.Text, 22, 3);
            txtNumero.Text = SelecionarValoresString(txtChaveAcesso.Text, 25, 9);
        }

        /// <summary>
        /// Returns the slice only when the string is strictly longer than startIndex plus length,
        /// so a partly typed key gives empty fields. For example, a 44-character key with 25 and 9
        /// needs more than 34 characters and returns characters 25 to 33.
        /// </summary>
        private String SelecionarValoresString(String valor, int startIndex, int length)
        {
            if (valor.Length > startIndex + length)
            {
                return valor.Substring(startIndex, length);
            }

            return "";
        }

        #endregion

        #region Métodos Eventos

        private void btnMenuFim_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.fecharTela();
        }

        private void btnMenuGravar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            gravarNF();
        }

        private void btnMenuLimpar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            limparCampos();
        }

        private void cboEmissao_SelectedIndexChanged(object sender, EventArgs e)
        {
            controlaEmitenteTipoEmissao();
        }

        private void radioListTipo_SelectedIndexChanged(object sender, EventArgs e)
        {
            controlaTipoNota();
        }

        private void txtEmitente_KeyDown(object sender, KeyEventArgs e)
        {
            switch (e.KeyCode)
            {
                case Keys.F2:
                    selecionarFornecedor();
                    // Handled stays false in every branch, so the key still reaches the editor's
                    // own handling after the lookup or clear.
                    e.Handled = false;
                    break;
                case Keys.Enter:
                    // Enter opens the supplier lookup only on an empty field; otherwise it just
                    // moves on, since EnterMoveNextControl is set.
                    if (string.IsNullOrEmpty(txtEmitente.Text.Trim()))
                    {
                        selecionarFornecedor();
                    }
                    e.Handled = false;
                    break;
                case Keys.Back:
                    // Backspace clears the whole supplier, both name and Tag, rather than one
                    // character, so a half-edited name can never stay tied to an old Tag.
                    limparFornecedor();
                    e.Handled = false;
                    break;
            }
        }

        private void btnPesquisarEmitente_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            selecionarFornecedor();
        }

        private void txtChaveAcesso_EditValueChanged(object sender, EventArgs e)
        {
            // Fires on every keystroke, so the model, series and number fields follow the key as
            // it is typed.
            InserirValoresChaveAcesso();
        }

        #endregion        
    }
}
