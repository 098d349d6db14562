using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Windows.Forms;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;

namespace ImportadorFechamentoCaixa
{
    /// <summary>
    /// Janela do importador de fechamentos: baixa do FTP da empresa os fechamentos das lojas,
    /// mostra cada um com sua situação e importa os pendentes (ImportacaoFechamento), por botão ou
    /// pelo relógio no intervalo configurado (DadosGerais).
    /// </summary>
    public partial class frmImportacao : Form
    {
        private ImportacaoFechamento m_Importacao;
        private List<FechamentoDTO> m_Fechamentos = new List<FechamentoDTO>();
        private bool m_Importando;

        public frmImportacao()
        {
            InitializeComponent();
            m_Importacao = new ImportacaoFechamento(DadosGerais.ComCls);
            m_Importacao.ProgressChanged += importacao_ProgressChanged;
            m_Importacao.IniciandoImportacao += importacao_IniciandoImportacao;
            m_Importacao.ItemImportado += importacao_ItemImportado;
        }

        /// <summary>
        /// O FTP da empresa (ParametroFTP: INI, tabela ou o servidor padrão) e a pasta da licença.
        /// </summary>
        public static ConfiguracaoFTPDTO CarregarConfiguracaoFTP(string licenca)
        {
            ClassesMisterChefNet.FTP ftp = new ClassesMisterChefNet.FTP();
            ftp.ParametroFTP();
            return new ConfiguracaoFTPDTO
            {
                Site = ftp.Dominio,
                Usuario = ftp.Usuario,
                Senha = ftp.Senha,
                Padrao = ftp.Padrao,
                Porta = ftp.Porta > 0 ? ftp.Porta.ToString() : null,
                Diretorio = licenca.Length >= 1680 ? licenca.Substring(1670, 10).Trim() : ""
            };
        }

        private void frmImportacao_Load(object sender, EventArgs e)
        {
            Text = "Importação de Fechamentos de Caixa - " + Config.paf_nome;
            m_Importacao.ConfiguracaoFTP = CarregarConfiguracaoFTP(DadosGerais.ComSeg.VerificaSeguranca());
            timerImportacao.Interval = Math.Max(1, DadosGerais.IntervaloImportacaoEmMinutos) * 60000;
            timerImportacao.Enabled = DadosGerais.IniciarImportacaoAutomaticamente;
        }

        /// <summary>
        /// Baixa os fechamentos e importa os pendentes; a ordem sequencial é a configurada.
        /// </summary>
        public void Importar()
        {
            if (m_Importando)
                return;
            m_Importando = true;
            btnImportar.Enabled = false;
            Stopwatch tempo = Stopwatch.StartNew();
            try
            {
                m_Importacao.ForcarImportacaoSequencial = DadosGerais.ForcarImportacaoSequencial;
                m_Fechamentos = m_Importacao.BaixarArquivosFechamentos() ?? new List<FechamentoDTO>();
                mostrarFechamentos();
                m_Importacao.ImportarFechamentos(m_Fechamentos);
                mostrarFechamentos();
                if (DadosGerais.MostrarTempoTotalImportacao)
                    lblStatus.Text += string.Format(" Tempo total: {0:hh\\:mm\\:ss}", tempo.Elapsed);
            }
            catch (InternetException ex)
            {
                lblStatus.Text = "Problema de conexão com a internet...";
                DadosGerais.ComCls.cErro.GravaLogErro(ex);
            }
            catch (Exception ex)
            {
                DadosGerais.ComCls.cErro.GravaLogErro(ex);
                MessageBox.Show(ex.Message, Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
            finally
            {
                m_Importando = false;
                btnImportar.Enabled = true;
            }
        }

        private void mostrarFechamentos()
        {
            gridFechamentos.DataSource = null;
            gridFechamentos.DataSource = m_Fechamentos;
            Application.DoEvents();
        }

        private void importacao_ProgressChanged(string status, int porcentagemAtual)
        {
            lblStatus.Text = status;
            progressBar.Value = Math.Max(0, Math.Min(100, porcentagemAtual));
            Application.DoEvents();
        }

        private void importacao_IniciandoImportacao(int indexItem)
        {
            if (indexItem < gridFechamentos.Rows.Count)
                gridFechamentos.CurrentCell = gridFechamentos.Rows[indexItem].Cells[0];
        }

        private void importacao_ItemImportado(FechamentoDTO fechamento)
        {
            gridFechamentos.Refresh();
        }

        private void btnImportar_Click(object sender, EventArgs e)
        {
            Importar();
        }

        private void btnParar_Click(object sender, EventArgs e)
        {
            DadosGerais.PararImportacao = true;
        }

        private void btnFim_Click(object sender, EventArgs e)
        {
            if (MessageBox.Show("Deseja encerrar a importação de fechamentos ?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                Close();
        }

        private void timerImportacao_Tick(object sender, EventArgs e)
        {
            timerImportacao.Enabled = false;
            Importar();
            timerImportacao.Enabled = true;
        }
    }
}
