/*
 * Shows and edits the synchronization interval, in seconds, kept under key
 * IntervaloSincronizacaoiRestaurante of section Geral in a fixed INI file. The constructor loads
 * the stored value into txtIntervalo; Alterar (F2) validates and writes it, then closes; Fim
 * closes without writing.
 */
using System;
using System.Windows.Forms;
using Controles;
using ClassesMisterChefNet.Configuracoes;

namespace IntegracaoiRestaurante
{
    public partial class frmIntervaloSincronizacaoiRestaurante : Form
    {
        public frmIntervaloSincronizacaoiRestaurante()
        {
            // Must run first, since txtIntervalo is created here and the load below writes into
            // it.
            InitializeComponent();
            carregarDadosIniciais();
        }

        #region Eventos de Click

        private void barBtnAlterar_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            alterarIntervalo();
        }

        private void barBtnFim_ItemClick(object sender, DevExpress.XtraBars.ItemClickEventArgs e)
        {
            this.Close();
        }
        #endregion

        

        #region Methodos

        private void carregarDadosIniciais()
        {
            String intervalo = Util.ConfigFile.Ler("Geral", "IntervaloSincronizacaoiRestaurante", DadosGlobais.INTERVALO_PADRAO.ToString(), @"C:\ms\misterchefnet\misterchefnet.ini");

            int interv = 0;

            // A failed parse leaves interv at 0, so text like "abc", "0" or "-5" all fall to the
            // default below.
            int.TryParse(intervalo, out interv);

            if (interv <= 0)
            {
                interv = DadosGlobais.INTERVALO_PADRAO;
            }

            txtIntervalo.Text = interv.ToString();
        }

        private void alterarIntervalo()
        {
            int intervalo = 0;

            // Text "0" or "12a" shows the error and keeps the form open with nothing written.
            if ((!Int32.TryParse(txtIntervalo.Text, out intervalo)) || (intervalo <= 0))
            {
                MessageBox.Show(this, "Valor inválido !",
                                       Config.paf_nome
                                       , MessageBoxButtons.OK, MessageBoxIcon.Error);

                return;

            }

            // Reached only with a positive integer, so the file never receives zero or negative
            // values from here.
            Util.ConfigFile.Gravar("Geral", "IntervaloSincronizacaoiRestaurante", intervalo.ToString(), @"C:\ms\misterchefnet\misterchefnet.ini");

            this.Close();
        }

        #endregion

        
    }
}
