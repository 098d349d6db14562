using System;
using System.Windows.Forms;
using DevExpress.XtraEditors;

using EmissorEletronico.Common;
using EmissorEletronico.Enum;

namespace NFe.Paginas
{
    /// <summary>
    /// Lists the issued notes a return can refer to; OK or a double click on a row returns it in
    /// DevolucaoSelecionada with DialogResult OK.
    /// </summary>
    public class frmSelecionaNota : XtraForm
    {
        private DataGridView grdNotas;
        private SimpleButton btnOK;
        private SimpleButton btnCancelar;

        public frmSelecionaNota()
        {
            InitializeComponent();
            this.grdNotas.DataSource = new NFe.Business.Cadastro().ObterDevolucao(null, TipoOperacaoEnum.Todos, null, null);
        }

        public DevolucaoDTO DevolucaoSelecionada { get; private set; }

        private void selecionar(object sender, EventArgs e)
        {
            this.DevolucaoSelecionada = this.grdNotas.CurrentRow?.DataBoundItem as DevolucaoDTO;
            if (this.DevolucaoSelecionada == null) return;
            this.DialogResult = DialogResult.OK;
        }

        private void InitializeComponent()
        {
            this.grdNotas = new DataGridView { Dock = DockStyle.Fill, ReadOnly = true, AllowUserToAddRows = false, SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false };
            this.btnOK = new SimpleButton { Text = "OK", Dock = DockStyle.Right };
            this.btnCancelar = new SimpleButton { Text = "Cancelar", Dock = DockStyle.Right, DialogResult = DialogResult.Cancel };
            var pnlBotoes = new Panel { Dock = DockStyle.Bottom, Height = 30 };
            pnlBotoes.Controls.Add(this.btnOK);
            pnlBotoes.Controls.Add(this.btnCancelar);
            this.grdNotas.CellDoubleClick += (s, e) => this.selecionar(s, e);
            this.btnOK.Click += this.selecionar;
            this.Controls.Add(this.grdNotas);
            this.Controls.Add(pnlBotoes);
            this.CancelButton = this.btnCancelar;
            this.ClientSize = new System.Drawing.Size(640, 360);
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Selecionar Nota";
        }
    }
}
