using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace NFe
{
    /// <summary>
    /// Extra change: the value typed goes into the till as a supply (Caixa.LancarSuprimento, which
    /// prints its voucher); a value not above zero is refused.
    /// </summary>
    public class frmTrocoExtra : XtraForm
    {
        private LabelControl lblValor;
        private CalcEdit txtValor;
        private SimpleButton btnConfirmar;
        private SimpleButton btnCancelar;

        public frmTrocoExtra()
        {
            InitializeComponent();
        }

        private void btnConfirmar_Click(object sender, EventArgs e)
        {
            if (this.txtValor.Value <= 0)
            {
                MessageBox.Show(this, Resource.MSG_TrocoExtraInvalido, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
                this.txtValor.Focus();
                return;
            }

            new Business.Caixa().LancarSuprimento(this.txtValor.Value.ToString());
            this.DialogResult = DialogResult.OK;
        }

        private void InitializeComponent()
        {
            this.lblValor = new LabelControl { Text = "Valor do troco extra:", Location = new System.Drawing.Point(12, 15) };
            this.txtValor = new CalcEdit { Name = "txtValor", Location = new System.Drawing.Point(130, 12), Size = new System.Drawing.Size(110, 20), TabIndex = 0 };
            this.btnConfirmar = new SimpleButton { Name = "btnConfirmar", Text = "Confirmar", Location = new System.Drawing.Point(84, 45), Size = new System.Drawing.Size(75, 23), TabIndex = 1 };
            this.btnCancelar = new SimpleButton { Name = "btnCancelar", Text = "Cancelar", Location = new System.Drawing.Point(165, 45), Size = new System.Drawing.Size(75, 23), TabIndex = 2, DialogResult = DialogResult.Cancel };
            this.btnConfirmar.Click += new EventHandler(this.btnConfirmar_Click);
            this.Controls.AddRange(new Control[] { this.lblValor, this.txtValor, this.btnConfirmar, this.btnCancelar });
            this.AcceptButton = this.btnConfirmar;
            this.CancelButton = this.btnCancelar;
            this.ClientSize = new System.Drawing.Size(252, 80);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Troco Extra";
        }
    }
}
