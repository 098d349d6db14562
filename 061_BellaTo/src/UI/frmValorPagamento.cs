using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace BellaTo.UI
{
    /// <summary>
    /// Asks the operator for the amount of one card payment by TEF. It opens with the amount the
    /// caller offers in ValorPago (what is still owed), shows the card total and what the payments
    /// already made took from it, and on Continua writes the typed amount back to ValorPago. An
    /// amount of zero or above what is still owed is refused with a message.
    /// </summary>
    public class frmValorPagamento : XtraForm
    {
        private readonly PagamentoTefDll _pagamentoTef;
        private readonly decimal _restante;
        private LabelControl lblTotal;
        private TextEdit txtValor;
        private SimpleButton btnContinua;
        private SimpleButton btnFim;
        private SimpleButton btnCalculadora;

        /// <summary>
        /// Tela que chama a calculadora; sem ela o botão da calculadora fica oculto.
        /// </summary>
        public Form frmCalculadora { get; set; }

        public frmValorPagamento(List<PagamentoTefDll> listaPagamentoTef, PagamentoTefDll pagamentoTef)
        {
            _pagamentoTef = pagamentoTef;
            _restante = pagamentoTef.ValorTotal - (listaPagamentoTef ?? new List<PagamentoTefDll>()).Sum(p => p.ValorPago);

            InitializeComponent();

            lblTotal.Text = String.Format("Total em cartão: {0:N2}   Restante: {1:N2}", pagamentoTef.ValorTotal, _restante);
            txtValor.Text = pagamentoTef.ValorPago.ToString("N2");
        }

        private void InitializeComponent()
        {
            lblTotal = new LabelControl { Location = new Point(12, 12), Size = new Size(400, 20) };
            txtValor = new TextEdit { Location = new Point(12, 40), Size = new Size(400, 30) };
            btnContinua = new SimpleButton { Text = "Continua", Location = new Point(12, 80), Size = new Size(120, 40) };
            btnCalculadora = new SimpleButton { Text = "Calculadora", Location = new Point(152, 80), Size = new Size(120, 40) };
            btnFim = new SimpleButton { Text = "Fim", Location = new Point(292, 80), Size = new Size(120, 40) };
            btnContinua.Click += btnContinua_Click;
            btnCalculadora.Click += btnCalculadora_Click;
            btnFim.Click += (s, e) => { DialogResult = DialogResult.Cancel; Close(); };
            Controls.AddRange(new Control[] { lblTotal, txtValor, btnContinua, btnCalculadora, btnFim });
            ClientSize = new Size(424, 132);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
            Text = "Valor do pagamento";
            KeyPreview = true;
            KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) btnContinua_Click(null, null); };
            Shown += (s, e) => btnCalculadora.Visible = frmCalculadora != null;
        }

        private void btnCalculadora_Click(object sender, EventArgs e)
        {
            frmCalculadora.ShowDialog(this);
        }

        private void btnContinua_Click(object sender, EventArgs e)
        {
            decimal valor;
            if (!Decimal.TryParse(txtValor.Text, out valor) || valor <= 0 || valor > _restante)
            {
                MessageBox.Show(String.Format("Informe um valor entre 0,01 e {0:N2}.", _restante), "TEF", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                txtValor.Focus();
                return;
            }

            _pagamentoTef.ValorPago = valor;
            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
