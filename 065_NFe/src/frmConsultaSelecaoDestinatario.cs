/*
 * Lets the user find a client (destinatário) and pick one for the caller, which reads the choice
 * from ClienteSelecionado. The constructor fills the criterion combo; Load fills the store combo
 * and, if search text was passed in, runs the search at once. pesquisaFiltraGrade sends the
 * criterion, the text and a store code to the Cadastro service and binds the returned list to the
 * grid. F2, double-click and Enter in the grid all go through selecionarCliente, which sets
 * ClienteSelecionado and a DialogResult of OK only when exactly one row is selected. Each
 * criterion change clears the search box and swaps its input format.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using System.Data.SqlClient;
using System.Collections.Generic;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;

using EmissorEletronico.Common;
using ClassesMisterChefNet.Configuracoes;
using NFe.Enum;
using NFe.Util;

using RenroNex.Extensions;
namespace NFe
{
    public partial class frmConsultaSelecaoDestinatario : DevExpress.XtraEditors.XtraForm
    {
        public frmConsultaSelecaoDestinatario()
        {
            InitializeComponent();

            this.ClienteSelecionado = null;
            this.service = new NFe.Business.Cadastro();
            // Setting SelectedValue here can raise SelectedIndexChanged, which runs
            // configurarMascara before the form is shown.
            this.carregarCriteriosPesquisa();
        }

        public frmConsultaSelecaoDestinatario(CriterioPesquisaDestinatarioEnum criterioPesquisa, string textoPesquisa)
            : this()
        {
            // The criterion is set before the text because configurarMascara, run from the combo's
            // SelectedIndexChanged handler, empties txtBuscaRapida.
            this.cBoxPesquisa.SelectedValue = criterioPesquisa;
            this.txtBuscaRapida.Text = textoPesquisa.Trim();
        }

        #region [ Propriedades ]

        /// <summary>
        /// Null until selecionarCliente finds exactly one selected row; it is set only inside this
        /// form.
        /// </summary>
        public ClienteDTO ClienteSelecionado { get; private set; }

        private NFe.Business.Cadastro service { get; set; }

        #endregion

        #region [ Métodos ]

        /// <summary>
        /// Shows a message when no criterion is selected.
        /// </summary>
        private void validarFiltrosPesquisa()
        {
            if (this.cBoxPesquisa.SelectedItem == null)
            {
                MessageBox.Show(this, Resource.MSG_InformeTipoBusca, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
        }

        private void pesquisaFiltraGrade()
        {
            this.validarFiltrosPesquisa();
            var criterio = (CriterioListItem)this.cBoxPesquisa.SelectedItem;
            // Defaults to the logged-in store; the store combo overrides it only when the store
            // option is enabled.
            int codigoLoja = SessionMisterChef.CodigoLojaLogada;

            if (Config.Config_Controle_Usar_Busca_Cliente_Loja)
            {
                // "TODAS" becomes store code 0; any other entry is converted from its text, so
                // store "12" gives 12.
                if (cbLoja.Text == "TODAS") codigoLoja = 0;
                else codigoLoja = cbLoja.Text.ToInt();
            }

            // The raw box text goes to the service; the input format set by configurarMascara only
            // shapes what the user could type.
            var listaDestinatario = this.service.ObterCliente(criterio.Key, this.txtBuscaRapida.Text, codigoLoja);
            this.GridControl2.DataSource = listaDestinatario;
            // Moving focus to the grid lets Enter on the results reach GridControl2_KeyDown and
            // pick a row.
            this.GridControl2.Focus();
            this.GridView2.Focus();
        }

        private void selecionarCliente()
        {
            // Zero or several selected rows leave ClienteSelecionado and DialogResult as they
            // were.
            if (this.GridView2.SelectedRowsCount != 1)
            {
                return;
            }
            
            this.ClienteSelecionado = (ClienteDTO)this.GridView2.GetRow(this.GridView2.GetSelectedRows()[0]);
            // On a form opened with ShowDialog, setting DialogResult closes it.
            this.DialogResult = System.Windows.Forms.DialogResult.OK;

        }

        private void carregarCriteriosPesquisa()
        {
            this.cBoxPesquisa.DataSource = new List<CriterioListItem>()
                                               {
                                                   new CriterioListItem(CriterioPesquisaDestinatarioEnum.Nome, CriterioPesquisaDestinatarioEnum.Nome.GetEnumDescription()),
                                                   new CriterioListItem(CriterioPesquisaDestinatarioEnum.Telefone, CriterioPesquisaDestinatarioEnum.Telefone.GetEnumDescription()),
                                                   new CriterioListItem(CriterioPesquisaDestinatarioEnum.CPF, CriterioPesquisaDestinatarioEnum.CPF.GetEnumDescription()),
                                                   new CriterioListItem(CriterioPesquisaDestinatarioEnum.CNPJ, CriterioPesquisaDestinatarioEnum.CNPJ.GetEnumDescription()),
                                                   new CriterioListItem(CriterioPesquisaDestinatarioEnum.CodigoCliente, CriterioPesquisaDestinatarioEnum.CodigoCliente.GetEnumDescription())
                                               };
            // Nome is the starting criterion, so the box starts with free-text input.
            this.cBoxPesquisa.SelectedValue = CriterioPesquisaDestinatarioEnum.Nome;
        }

        private void carregarAutomatico()
        {
            // Text is present only when the second constructor supplied it, so a form opened with
            // no search text waits for the user.
            if (string.IsNullOrWhiteSpace(this.txtBuscaRapida.Text))
            {
                return;
            }
            this.pesquisaFiltraGrade();

            // A single match is picked without user action, closing the dialog with OK; with
            // several matches or none, the grid stays open.
            if (this.GridView2.RowCount == 1)
            {
                this.GridView2.SelectRow(0);
                this.selecionarCliente();
            }
        }

        /// <summary>
        /// Sets the input mask to suit the chosen criterion: CPF and CNPJ get their own formats,
        /// the name takes free text, and every other criterion gets the integer format.
        /// </summary>
        private void configurarMascara()
        {
            var criterio = (CriterioListItem)this.cBoxPesquisa.SelectedItem;

            // Any text typed under the previous criterion is discarded on every change.
            this.txtBuscaRapida.Text = string.Empty;
            switch (criterio.Key)
            {
                case CriterioPesquisaDestinatarioEnum.CPF:
                    this.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CPF;
                    break;
                case CriterioPesquisaDestinatarioEnum.CNPJ:
                    this.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CNPJ;
                    break;
                case CriterioPesquisaDestinatarioEnum.Nome:
                    this.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum;
                    break;
                default:
                    // Telefone and CodigoCliente fall here and accept integer input only.
                    this.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro;
                    break;
            }
            this.txtBuscaRapida.Focus();
        }
        private void fecharTela()
        {
            // Close runs only on Yes; No leaves the form open.
            if (MessageBox.Show(this, Resource.MSG_EncerrarTela, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) == System.Windows.Forms.DialogResult.Yes)
            {
                this.Close();
            }
        }



        #endregion

        #region [ Eventos ]

        private void frmConsultaSelecaoDestinatario_Load(object sender, EventArgs e)
        {

            // Must run before carregarAutomatico, because the search reads cbLoja.Text when store
            // search is enabled.
            CarregarComboLoja();
            


            this.carregarAutomatico();
        }

        private void CarregarComboLoja()
        {
            if (Config.Config_Controle_Usar_Busca_Cliente_Loja == false)
            {
                cbLoja.Visible = false;
                lblLoja.Visible = false;

                // With the store controls hidden, the criterion combo and search box move left and
                // widen to fill their space.
                cBoxPesquisa.Location = new Point(16, 24);
                cBoxPesquisa.Size = new Size(232, 33);

                
                txtBuscaRapida.Location = new Point(272, 24);
                txtBuscaRapida.Size = new Size(344, 33);
            }
            else
            {
                cbLoja.Visible = true;
                lblLoja.Visible = true;

                cBoxPesquisa.Location = new Point(194, 24);
                cBoxPesquisa.Size = new Size(160, 33);

                txtBuscaRapida.Location = new Point(368, 24);
                txtBuscaRapida.Size = new Size(248, 33);

                cbLoja.Items.Clear();
                List<string> lojas = service.ObterLojasCadastradas();

                // "TODAS" is always first, so index 0 searches every store.
                cbLoja.Items.Add("TODAS");
                foreach (string loja in lojas)
                {
                    cbLoja.Items.Add(loja);
                }

                cbLoja.SelectedIndex = 0;
            }

        }

        private void btnMenuFim_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // The designer binds Esc to this item.
            this.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.fecharTela();
        }

        private void btFiltrar_Click(object sender, EventArgs e)
        {
            this.pesquisaFiltraGrade();
        }

        private void btnMenuSelecionar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            // With nothing selected, the message is shown and selecionarCliente then returns
            // without acting.
            if (this.GridView2.SelectedRowsCount == 0)
            {
                MessageBox.Show(this, Resource.MSG_SelecioneUmRegistro, Resource.MSG_PadraoTituloMsgboxNFe, MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            this.selecionarCliente();
        }

        private void GridView2_DoubleClick(object sender, EventArgs e)
        {
            this.selecionarCliente();
        }

        private void cBoxPesquisa_SelectedIndexChanged(object sender, EventArgs e)
        {
            this.configurarMascara();
        }

        private void txtBuscaRapida_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                // Enter in the search box runs the same search as the Filtrar button; the handler
                // ignores its null arguments.
                this.btFiltrar_Click(null, null);
            }
        }

        private void GridControl2_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Return)
            {
                // Enter on the grid selects the same way a double-click does.
                this.GridView2_DoubleClick(null, null);
            }
        }
        #endregion 
    }
}
