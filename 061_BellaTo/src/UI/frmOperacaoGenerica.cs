/*
 * Shows a numeric keypad dialog that asks for one value, picked by an OperacaoTelaEnum, and
 * returns it through a TefBase object. The constructor stores the operation and the TEF object,
 * then PreparaOperacaoTela sets the prompt label, the length limit and the number format.
 * On-screen digit and comma buttons append their captions to txtDisplay, and Limpa empties it.
 * Enter, F2, the Enter button and the menu item all go through btnConfirma_Click, which validates,
 * writes the text to the TEF object and closes with OK. Fim or Escape close with No and store
 * nothing.
 */
using System;
using DevExpress.XtraEditors;
using System.Windows.Forms;
using BellaTo.Enumerator;
using RenroNex.Extensions;
using Controles;

namespace BellaTo.UI
{
    public partial class frmOperacaoGenerica : XtraForm
    {
        /// <summary>
        /// Drives the label text, MaxLength, number format and the extra range check in
        /// ValidarCampoObrigatorio.
        /// </summary>
        private OperacaoTelaEnum _operacaoTela;
        /// <summary>
        /// Receives the confirmed text; when it is null, confirming only closes the form.
        /// </summary>
        private TefBase _tef;
        public frmOperacaoGenerica(OperacaoTelaEnum operacaoTela, TefBase tef)
        {
            InitializeComponent();
            this._operacaoTela = operacaoTela;
            this._tef = tef;
            // Must run after InitializeComponent, because it overwrites the designer's MaxLength
            // of 8 and the label text.
            PreparaOperacaoTela();
        }

        private void btnFim_Click(object sender, EventArgs e)
        {
            Fechar();
        }
        private void btnLimpar_Click(object sender, EventArgs e)
        {
            Limpar();
        }

        /// <summary>
        /// Validation comes first, so a rejected value leaves the form open with its text kept; the
        /// value is stored before DialogResult is set.
        /// </summary>
        private void btnConfirma_Click(object sender, EventArgs e)
        {
            if (!ValidarCampoObrigatorio()) return;
            RetornaValor();
            DialogResult = DialogResult.OK;
            Close();
        }

        private void btnMenuConfirma_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            btnConfirma_Click(null, null);
        }

        /// <summary>
        /// Shared Click handler for all ten digit buttons; it appends the caption of whichever
        /// button fired, so "12" followed by 3 gives "123".
        /// </summary>
        private void btn0_Click(object sender, EventArgs e)
        {
            SimpleButton ss = ((SimpleButton)sender);
            txtDisplay.Text += ss.Text;
        }

        /// <summary>
        /// Runs on every repaint, so focus keeps returning to the display with select-all
        /// behaviour.
        /// </summary>
        private void frmOperacaoGenerica_Paint(object sender, PaintEventArgs e)
        {
            txtDisplay.Focus();
            txtDisplay.Foco = TextoNumerico.TipoGotFocus.SelectTudo;
        }

        #region [ Métodos ]

        private void PreparaOperacaoTela()
        {
            lblDadosAdicionais.Text = _operacaoTela.GetEnumDescription();
            // Resets the format to Numerico first, so only the transaction-value case below allows
            // decimals.
            txtDisplay.Formatacao = TextoNumerico.TipoFormatacao.Numerico;
            // Operations with no case keep the designer's MaxLength of 8.
            switch (_operacaoTela)
            {
                case OperacaoTelaEnum.Forneca4UltimosDigitosCartao:
                    txtDisplay.MaxLength = 4;
                    break;
                case OperacaoTelaEnum.FornecaCodigoSegurancaCartao:
                    txtDisplay.MaxLength = 4;
                    break;
                case OperacaoTelaEnum.DataTransacao:
                    txtDisplay.MaxLength = 8;
                    break;
                case OperacaoTelaEnum.DataTransacaoAuttar:
                    txtDisplay.MaxLength = 6;
                    break;
                case OperacaoTelaEnum.FornecaNumeroDocumentoSerCancelado:
                    txtDisplay.MaxLength = 15;
                    break;
                case OperacaoTelaEnum.FornecaCodigoSupervisor:
                    txtDisplay.MaxLength = 8;
                    break;
                case OperacaoTelaEnum.FornecaValorTransacaoSerCancelada:
                    txtDisplay.MaxLength = 12;
                    txtDisplay.Formatacao = TextoNumerico.TipoFormatacao.PermitirDecimal;
                    break;
                case OperacaoTelaEnum.FornecaDataPrimeiraParcela:
                    txtDisplay.MaxLength = 8;
                    break;
                case OperacaoTelaEnum.FornecaNumeroParcelas:
                    txtDisplay.MaxLength = 2;
                    break;
                case OperacaoTelaEnum.FornecaNumeroCartao:
                    txtDisplay.MaxLength = 16;
                    break;
                case OperacaoTelaEnum.QuantosTipos:
                    txtDisplay.MaxLength = 2;
                    break;
            }
        }
        private void Fechar()
        {
            // No, rather than Cancel, is the result callers see for Fim and Escape.
            DialogResult = DialogResult.No;
            Close();
        }
        private void Limpar()
        {
            txtDisplay.Text = string.Empty;
            txtDisplay.Focus();
        }
        /// <summary>
        /// Shows a message and returns false on any failure; blank or whitespace-only text fails
        /// for every operation. For QuantosTipos, "0" fails, "100" passes and "101" fails.
        /// </summary>
        private Boolean ValidarCampoObrigatorio()
        {
            if (String.IsNullOrWhiteSpace(txtDisplay.Text))
            {
                MessageBox.Show(this, _operacaoTela.GetEnumDescription(), "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return false;
            }

            if (_operacaoTela == OperacaoTelaEnum.QuantosTipos)
            {
                if (txtDisplay.Text.ToInt() < 1)
                {
                    MessageBox.Show(this, "Valor inválido !", "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    return false;
                }

                if (txtDisplay.Text.ToInt() > 100)
                {
                    MessageBox.Show(this, "Somente serão aceitos valores menores que 100", "Pririro Misterchef", MessageBoxButtons.OK, MessageBoxIcon.Information);
                    return false;
                }
            }

            return true;
        }
        private void RetornaValor()
        {
            if (_tef != null)
            {
                _tef.RetornoTelaOpcoes = txtDisplay.Text;           
            }
        }
        private PagamentoTefDll cq;
        public PagamentoTefDll PagamentoTef
        {
            get { return cq; }
            set { cq = value; }
        }

        #endregion

        /// <summary>
        /// KeyData includes modifiers, so Shift+Enter does not confirm.
        /// </summary>
        private void txtDisplay_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyData == Keys.Enter || e.KeyData == Keys.F2)
                btnConfirma_Click(null, null);
        }

        /// <summary>
        /// The designer sets KeyPreview, so Escape reaches the form whichever control has focus.
        /// </summary>
        private void frmOperacaoGenerica_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyData == Keys.Escape)
                btnFim_Click(null, null);
        }

        private void btnponto_Click(object sender, EventArgs e)
        {
            SimpleButton ss = ((SimpleButton)sender);
            txtDisplay.Text += ss.Text;
        }
    }
}
