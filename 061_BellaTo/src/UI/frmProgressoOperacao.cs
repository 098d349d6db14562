/*
 * Shows a borderless window whose label text is replaced on each call; when advancing, the bar
 * tracks a running total of steps against a fixed total.
 */
using System;

using System.Windows.Forms;

namespace BellaTo.UI
{
    using DevExpress.XtraEditors;

    public partial class frmProgressoOperacao : XtraForm
    {
        private double _ponto = 16;
        private double _atual = 0;
        public frmProgressoOperacao()
        {
            this.InitializeComponent();
            this.TopLevel = true;
        }

        public void PreencheDescricaoProgresso(string descricao, int valorProgresso, bool avancar)
        {
            lblDescricaoProgresso.Text = descricao;
            // Negative steps count as zero, so the bar never moves back.
            if (valorProgresso < 0)
                valorProgresso = 0;


            if (avancar)
            {
                _atual = _atual + valorProgresso;
                // A running total of 4 gives 4 / 16 * 100 = 25; anything at or past Maximum is
                // clamped to it.
                if ((_atual / _ponto * 100) >= progress.Maximum)
                    progress.Value = progress.Maximum;
                else
                {
                    progress.Value = Convert.ToInt32(Convert.ToDouble(Math.Truncate(_atual / _ponto * 100)));
                }

            }

            this.Refresh();
        }

    }
}
