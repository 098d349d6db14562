/*
 * Downloads cash-register closing files from an FTP folder and imports them into the local and
 * central databases, reporting progress through three events. BaixarArquivosFechamentos must run
 * first: it downloads every file whose name matches the closing pattern, then removes it from the
 * server, builds a FechamentoDTO per local .mdb or .zip, extracts the zips and sums products sold.
 * ImportarFechamentos then takes that list, checks that no register is open, waits on the
 * inventory lock files, and imports each Pendente item in store, register and closing order. Each
 * FechamentoDTO carries its own Situacao and MotivoSituacao, which every step reads and updates
 * instead of stopping the whole batch.
 */
using ClassesMisterChefNet;
using RenroNex.Web;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using System.Data.SqlClient;
using System.Text.RegularExpressions;
using System.Data;
using ClassesMisterChefNet.BancoDados.Util;
using ImportadorFechamentoCaixa;
using ClassesMisterChefNet.Configuracoes;
using RenroNex.Extensions;

namespace ImportadorFechamentoCaixa
{
    /// <summary>
    /// Holds the shared helper object, the FTP settings and the compiled name pattern used by both
    /// download and import; ConfiguracaoFTP must be assigned before downloading or sending
    /// requests, since it is read without a null check.
    /// </summary>
    public class ImportacaoFechamento
    {
        /// <summary>
        /// Matches names like LJ12CX3DT&lt;ddMMyyyy&gt;No7Per1, giving Loja "12", NumeroCaixa 3,
        /// NumeroFechamento 7 and Periodo 1; a CP prefix instead of LJ marks a complementary
        /// closing. The pattern is unanchored, so it also matches inside a full path.
        /// </summary>
        private const string REGEX_NOME_ARQUIVO_FECHAMENTO = @"(?<Tipo>(LJ|CP))(?<Loja>\d+)CX(?<NumeroCaixa>\d+)DT(?<DataFechamento>\d+)No(?<NumeroFechamento>\d+)Per(?<Periodo>\d+)";
        private const string ARQUIVO_CONFIGURACOES = @"C:\ms\misterchefnet\misterchefnet.ini";
        private ClasseFuncoesGerais m_ComCls;
        private FileDownloader m_downloader;
        private Regex m_PadraoNomenclaturaArquivoFechamento;
        private ClassesInternet m_ComNet;

        /// <summary>
        /// Progress is reported as a status text and a whole percentage from 0 to 100.
        /// </summary>
        public delegate void ProgressEventHandle(string status, int porcentagemAtual);
        /// <summary>
        /// indexItem is the position in the sorted import list, not in the list the caller passed
        /// in.
        /// </summary>
        public delegate void IniciandoImportacaoEventHandle(int indexItem);
        /// <summary>
        /// Raised only after a closing reaches Concluido and its file has been backed up.
        /// </summary>
        public delegate void ItemImportadoEventHandle(FechamentoDTO fechamento);
        public event ProgressEventHandle ProgressChanged;
        public event IniciandoImportacaoEventHandle IniciandoImportacao;
        public event ItemImportadoEventHandle ItemImportado;

        private ConfiguracaoFTPDTO m_ConfiguracaoFTP;
        private bool m_ForcarImportacaoSequencial = false;

        /// <summary>
        /// Only ComCls comes from the caller; the downloader, the compiled pattern and the internet
        /// helper are created here and reused for every call.
        /// </summary>
        public ImportacaoFechamento(ClasseFuncoesGerais ComCls)
        {
            m_ComCls = ComCls;
            m_downloader = new FileDownloader();
            m_PadraoNomenclaturaArquivoFechamento = new Regex(REGEX_NOME_ARQUIVO_FECHAMENTO);
            m_ComNet = new ClassesInternet();
        }

        /// <summary>
        /// The result ends with a backslash, so other members append file names to it with plain
        /// string concatenation.
        /// </summary>
        private string DiretorioLocalFechamentos
        {
            get { return Path.Combine(@"C:\Ms\SelleRioNet\Dados\Fechamentos\", @"Recebidos\"); }
        }

        /// <summary>
        /// Request files are written here before upload; the trailing backslash lets
        /// enviarArquivosSolicitacaoPendente append the file name directly.
        /// </summary>
        private string DiretorioLocalSolicitacoes
        {
            get { return Path.Combine(DiretorioLocalFechamentos, @"Solicitacao\"); }
        }

        /// <summary>
        /// Configurações do FTP
        /// </summary>
        public ConfiguracaoFTPDTO ConfiguracaoFTP
        {
            get { return m_ConfiguracaoFTP; }
            set { m_ConfiguracaoFTP = value; }
        }

        /// <summary>
        /// Forçar importação de fechamento pela sequência. Ex.: Importar o fechamento de número 5 só após ter importado o fechamento de número 4
        /// </summary>
        public bool ForcarImportacaoSequencial
        {
            get { return m_ForcarImportacaoSequencial; }
            set { m_ForcarImportacaoSequencial = value; }
        }

        /// <summary>
        /// Baixa os dados do FTP da empresa na pasta Fechamento
        /// </summary>
        /// <returns>Arquivos de fechamento baixados</returns>
        public List<FechamentoDTO> BaixarArquivosFechamentos()
        {
            // Stays null only if an exception is thrown, and then the exception is rethrown, so
            // callers receive either a list or an error.
            List<FechamentoDTO> arquivosFechamento = null;
            try
            {
                // Order matters: extraction needs the DTOs built from the directory scan, and
                // summing needs the extracted .mdb files. The scan also picks up closing files
                // left locally by earlier runs.
                baixarArquivosFTP();
                arquivosFechamento = carregarDadosFechamento();
                descompactarArquivosFechamento(arquivosFechamento);
                // The list is updated in place; items marked Erro during extraction are skipped
                // here, and failures here mark items Erro instead of throwing.
                calcularTotalProdutosFechamentos(arquivosFechamento);
                progressChanged("Download concluído.");
            }
            catch (Exception)
            {
                progressChanged("Erro!");
                throw;
            }
            return arquivosFechamento;
        }

        /// <summary>
        /// Importar a lista de fechamentos
        /// </summary>
        /// <param name="fechamentos">Lista de fechamentos a ser importada</param>
        public void ImportarFechamentos(List<FechamentoDTO> fechamentos)
        {
            //se não foi baixado os arquivos anteriormente
            if (fechamentos == null || fechamentos.Count == 0)
                return;

            // Any exception is reported as "Erro!" to listeners and then rethrown unchanged to the
            // caller.
            try
            {
                // Throws when a register is open, which stops the whole batch before anything is
                // imported.
                verificarAmbiente();

                // Can block this thread in two-minute steps while the inventory update is running.
                fazerInventario();

                progressChanged("Importando arquivos...");
                // The count is taken from the input list; the sorted copy has the same items, so
                // indexes stay in range.
                int total = fechamentos.Count;

                // Sorting by store, register and closing number makes lower numbers import first,
                // which the sequence check relies on. Loja is a string, so it is compared as text.
                List<FechamentoDTO> fechamentosParaImportar = fechamentos.OrderBy(a => a.Loja).
                                                                            ThenBy(a => a.NumeroCaixa).
                                                                            ThenBy(a => a.NumeroFechamento).ToList();

                for (int i = 0; i < total; i++)
                {
                    // Checked before each item, so a stop request lets the current closing finish;
                    // the flag is reset so the next run is not stopped at once.
                    if (DadosGerais.PararImportacao)
                    {
                        DadosGerais.PararImportacao = false;
                        break;
                    }

                    FechamentoDTO fechamento = fechamentosParaImportar[i];
                    iniciandoImportacao(i);
                    // Percentage example: with 4 closings, item index 0 reports 25 and index 3
                    // reports 100.
                    progressChanged(string.Format("Importando fechamento {0} de {1} - Loja {2}, Caixa {3}, Numero Fechamento {4}", i + 1, total, fechamento.Loja, fechamento.NumeroCaixa, fechamento.NumeroFechamento), i, total);

                    // The sorted list and the input list share the same DTO objects, so a
                    // Bloqueado set here on closing 7 of store 12 register 3 also blocks closings
                    // 8 and 9 of that register, which importarFechamento then skips because they
                    // are no longer Pendente.
                    importarFechamento(fechamento);

                    // se o fechamento foi bloqueado pela ordem sequencial, mudar a situação dos fechamentos seguintes
                    if (fechamento.Situacao == SituacaoEnum.Bloqueado)
                        fechamentos.Where(a => a.Loja == fechamento.Loja && a.NumeroCaixa == fechamento.NumeroCaixa && a.NumeroFechamento >= fechamento.NumeroFechamento).
                                    ToList().
                                    ForEach(a => { a.Situacao = SituacaoEnum.Bloqueado; a.MotivoSituacao = fechamento.MotivoSituacao; });
                }

                progressChanged("Importação concluída.");
            }
            catch (Exception)
            {
                progressChanged("Erro!");
                throw;
            }
        }

        /// <summary>
        /// Gerar uma string de conexão com o banco de dados.
        /// </summary>
        /// <param name="fechamento">Fechamento com o nome do arquivo .mdb</param>
        /// <returns>connection string</returns>
        private string criarConnectionStringFechamento(FechamentoDTO fechamento)
        {
            // The local directory already ends with a backslash, so the file name is joined
            // without a separator; Config.ProviderMDB selects the OLE DB provider.
            return string.Format(@"Provider={0};Data Source={1}{2};Persist Security Info=False", Config.ProviderMDB, DiretorioLocalFechamentos, fechamento.NomeArquivoMDB);
        }

        /// <summary>
        /// Conectar ao FTP e baixar os fechamentos de acordo com o nome, usuário e senha
        /// </summary>
        private void baixarArquivosFTP()
        {
            // Any failure stops the loop and is wrapped in InternetException; files handled before
            // it stay local and have already been deleted from the server.
            try
            {
                progressChanged(@"Baixando arquivos do FTP");
                string caminhoFTP = getCaminhoFTP();
                //BAIXAR OS ARQUIVOS DO FTP
                List<string> arquivos = m_downloader.FtpGetFiles(caminhoFTP, ConfiguracaoFTP.Usuario, ConfiguracaoFTP.Senha);
                // Only names matching the closing pattern are downloaded, leaving other server
                // files untouched.
                List<string> arquivosFechamento = arquivos.Where(a => m_PadraoNomenclaturaArquivoFechamento.IsMatch(a)).ToList();
                int total = arquivosFechamento.Count;
                for (int i = 0; i < total; i++)
                {
                    progressChanged(string.Format("Baixando arquivo de fechamento {0} - {1} de {2}", arquivosFechamento[i], i + 1, total), i, total);
                    string arquivoDownload = string.Format("{0}/{1}", caminhoFTP, arquivosFechamento[i]);
                    m_downloader.FtpDownload(arquivoDownload, DiretorioLocalFechamentos, ConfiguracaoFTP.Usuario, ConfiguracaoFTP.Senha);
                    // The remote file is deleted right after its download, so each file is fetched
                    // only once across runs.
                    m_downloader.FtpDeleteFile(arquivoDownload, ConfiguracaoFTP.Usuario, ConfiguracaoFTP.Senha);
                }
            }
            catch (Exception ex)
            {
                throw new InternetException(ex);
            }
        }

        private string getCaminhoFTP()
        {
            StringBuilder sb = new StringBuilder();
            if (!ConfiguracaoFTP.Site.Contains("ftp://"))
            {
                sb.Append(@"ftp://");
            }

            sb.Append(ConfiguracaoFTP.Site); // site
            sb.Append(@"/database/"); // pasta de dados

            // pasta cliZZZbancoZZ
            sb.Append(ConfiguracaoFTP.Diretorio);

            //pasta copia fechamento
            if (Config.Config_Caixa_Copia_3_FTP)
            {
                // The copy-3 setting is checked first, so it wins when both copy settings are on.
                sb.Append(@"/3FTP");
            }
            else if (Config.Config_Caixa_Copia_2_FTP)
            {
                sb.Append(@"/2FTP");
            }

            // A blank or whitespace-only subdirectory adds nothing to the path.
            if (!string.IsNullOrWhiteSpace(Config.Config_Caixa_Subdiretorio_FTP))
            {
                sb.Append("/").Append(Config.Config_Caixa_Subdiretorio_FTP);
            }

            return sb.ToString();
        }

        /// <summary>
        /// Rebuilds the list from the whole local directory rather than from the files just
        /// downloaded.
        /// </summary>
        private List<FechamentoDTO> carregarDadosFechamento()
        {
            List<FechamentoDTO> fechamentos = new List<FechamentoDTO>();

            // Returns full paths; the pattern still matches them because it is not anchored to the
            // start of the string.
            string[] arquivosFechamento = Directory.GetFiles(DiretorioLocalFechamentos);
            foreach (string arquivo in arquivosFechamento)
            {
                Match m = m_PadraoNomenclaturaArquivoFechamento.Match(arquivo);
                // Only .mdb and .zip files whose names contain the closing pattern become
                // closings; the extension test ignores case.
                if (m.Success && (arquivo.ToLower().EndsWith(".mdb") || arquivo.ToLower().EndsWith(".zip")))
                {
                    //CRIAR OS ARQUIVOS PARA A IMPORTAÇÃO
                    FechamentoDTO fechamento = new FechamentoDTO();
                    fechamento.NomeArquivoCompleto = arquivo;
                    // m.Value is the matched core without directory or extension, so the zip and
                    // mdb names below are derived from it.
                    fechamento.NomeArquivo = m.Value;
                    fechamento.NomeArquivoZip = m.Value + ".zip";
                    fechamento.NomeArquivoMDB = m.Value + ".mdb";
                    fechamento.Loja = m.Groups["Loja"].Value;
                    fechamento.NumeroCaixa = m.Groups["NumeroCaixa"].Value.ToInt();
                    // The date group must be exactly eight digits in ddMMyyyy form, or ParseExact
                    // throws and the whole scan fails.
                    fechamento.DataFechamento = DateTime.ParseExact(m.Groups["DataFechamento"].Value, "ddMMyyyy", DadosGerais.CULTURA_PADRAO);
                    fechamento.NumeroFechamento = m.Groups["NumeroFechamento"].Value.ToInt();
                    fechamento.Periodo = m.Groups["Periodo"].Value.ToInt();
                    // Every item starts Pendente, which is the only state importarFechamento acts
                    // on.
                    fechamento.Situacao = SituacaoEnum.Pendente;
                    // Complementary closings still import but are skipped when summing products,
                    // and carry a reason text from the start.
                    fechamento.Complementar = m.Groups["Tipo"].Value == "CP";
                    fechamento.MotivoSituacao = (fechamento.Complementar ? "Fechamento Complementar" : "");

                    fechamentos.Add(fechamento);
                }
            }
            return fechamentos;
        }

        /// <summary>
        /// Extrair os arquivos compactados (.zip) do diretório de fechamentos
        /// </summary>
        private void descompactarArquivosFechamento(List<FechamentoDTO> fechamentos)
        {
            // The outer catch only logs errors that escape the per-item handler below, so one bad
            // zip never stops the others.
            try
            {
                //CAMINHO QUE ESTA O ARQUIVO/FECHAMENTO PARA IMPORTAR
                string caminho = DiretorioLocalFechamentos;

                //EXTRAIR CADA FECHAMENTO
                int count = fechamentos.Count;
                for (int i = 0; i < count; i++)
                {
                    FechamentoDTO fechamento = fechamentos[i];
                    // Items that were already .mdb files need no extraction.
                    if (!fechamento.NomeArquivoCompleto.ToLower().EndsWith(".zip"))
                        continue;
                    try
                    {
                        // Extracts the entry named after the .mdb from the zip of the same base
                        // name into the same directory; a false result is turned into an exception
                        // so the catch below marks the item.
                        if (!ZipHelper.ZipExtrairArquivo(caminho, fechamento.NomeArquivoZip, caminho, fechamento.NomeArquivoMDB, "ZIP_PASSWORD_PLACEHOLDER", false))
                            throw new Exception("Erro ao extrair arquivo.");

                        // The zip is removed only after a successful extraction;
                        // NomeArquivoCompleto keeps the zip path, and later steps use
                        // NomeArquivoMDB instead.
                        if (File.Exists(fechamento.NomeArquivoCompleto))
                        {
                            File.Delete(fechamento.NomeArquivoCompleto);
                        }
                    }
                    catch (Exception ex)
                    {
                        // The exception text becomes the reason shown for the failed item.
                        fechamento.Situacao = SituacaoEnum.Erro;
                        fechamento.MotivoSituacao = ex.Message;
                    }
                }
            }
            catch (Exception ex)
            {
                m_ComCls.cErro.GravaLogErro(ex);
            }
        }

        /// <summary>
        /// Changes the items in place; the returned list is the same object and is not used by
        /// BaixarArquivosFechamentos.
        /// </summary>
        private List<FechamentoDTO> calcularTotalProdutosFechamentos(List<FechamentoDTO> fechamentos)
        {
            if (fechamentos == null)
                return null;

            int total = fechamentos.Count;
            for (int i = 0; i < total; i++)
            {
                FechamentoDTO fechamento = fechamentos[i];
                // Items with extraction errors have no usable .mdb, and complementary closings are
                // not summed.
                if (fechamento.Situacao == SituacaoEnum.Erro || fechamento.Complementar)
                    continue;
                try
                {
                    progressChanged(string.Format("Somando valores do fechamento {0} - {1} de {2}", fechamento.NomeArquivo, i + 1, total), i, total);
                    string connectionString = criarConnectionStringFechamento(fechamento);

                    // Sums quantity times price over the closing's [Produto Local] table; the
                    // value kept in ProdutosVendidos is later sent with the closing record in
                    // consolidarDadosFechamentoImportado.
                    fechamento.ProdutosVendidos = m_ComCls.C_moneyCampo(m_ComCls.CalculaSomaAccess("SELECT SUM([Quantidade] * [Preço]) as [Produtos Vendidos] FROM [Produto Local]", connectionString, false, false).ToString());
                }
                catch (Exception ex)
                {
                    // The error is both logged and recorded on the item, so the download still
                    // completes for the other closings.
                    m_ComCls.cErro.GravaLogErro(ex);
                    fechamento.Situacao = SituacaoEnum.Erro;
                    fechamento.MotivoSituacao = string.Format("Erro ao somar valores. {0}", ex.Message);
                }
            }
            return fechamentos;
        }

        /// <summary>
        /// Runs only when DadosGerais.Inventario is set and trancado returns true for
        /// UpdateFLI.txt. It then calls tranca on CaixaImportando.txt and, if that succeeds, waits
        /// until trancado is true for UpdateFLI_Parado.txt or false for UpdateFLI.txt.
        /// </summary>
        private void fazerInventario()
        {
            //VERIFICAR SE É PARA FAZER O INVENTÁRIO
            if (!(DadosGerais.Inventario && Util.File.trancado("c:\\ms\\misterchefnet\\Uteis\\UpdateFLI.txt")))
                return;

            int arquivo = 0;
            if (Util.File.tranca("c:\\ms\\misterchefnet\\Uteis\\CaixaImportando.txt", ref arquivo))
            {
                while (!Util.File.trancado("c:\\ms\\misterchefnet\\Uteis\\UpdateFLI_Parado.txt"))
                {
                    progressChanged("Aguardando atualização da folha inventário...");

                    if (!Util.File.trancado("c:\\ms\\misterchefnet\\Uteis\\UpdateFLI.txt"))
                        break;

                    // Checks every 120000 ms, which is 2 minutes, and blocks the calling thread
                    // until the inventory update pauses or no longer holds UpdateFLI.txt.
                    System.Threading.Thread.Sleep(120000);
                }
            }

            // destranca is called with whatever handle tranca left in arquivo.
            Util.File.destranca(arquivo);
        }

        private void importarFechamento(FechamentoDTO fechamento)
        {
            // Skips null items and anything already Erro, Bloqueado or Concluido, which is how
            // earlier failures and blocks are honoured.
            if (fechamento == null || fechamento.Situacao != SituacaoEnum.Pendente)
                return;
            try
            {
                // verificando se a importação esta forçando a sequencia das importações
                // se esta forçando e o fechamento atual não é o sequencia, gerar arquivo de solicitacao e parar a importacao deste fechamento
                string mensagem = "";
                // The check runs first, so request files for missing numbers are sent even when
                // sequential import is off; only the blocking depends on
                // ForcarImportacaoSequencial. The finally block still runs on this return.
                if (gerarArquivosSolicitacaoPendentes(fechamento, out mensagem) && ForcarImportacaoSequencial)
                {
                    fechamento.Situacao = SituacaoEnum.Bloqueado;
                    fechamento.MotivoSituacao = mensagem;
                    return;
                }


                string[] tabelasNaoImportar = null;
                // When ECF log import is off, the two ECF log tables are passed as tables to leave
                // out.
                if (!DadosGerais.ImportarECFLog)
                {
                    tabelasNaoImportar = new string[] { "ECF LOG LOCAL", "ECF ITEM LOG LOCAL" };
                }

                // importar o fechamento
                if (!m_ComCls.GravarDadosImportacao(DiretorioLocalFechamentos, fechamento.NomeArquivoMDB, Config.ConexaoDadosLocal, tabelasNaoImportar))
                {
                    // A false result leaves the item Pendente with no reason text; the finally
                    // block still runs.
                    return;
                }

                consolidarDadosFechamentoImportado(fechamento);

                // Set after consolidation returns, including when it returned early before moving
                // data; the backup step checks this state.
                fechamento.Situacao = SituacaoEnum.Concluido;
                fazerBackupArquivoFechamento(fechamento);
                itemImportado(fechamento);
            }
            catch (Exception exception)
            {
                // Any exception, including one from backup, marks the item Erro with the message
                // and logs it under the import error title.
                fechamento.Situacao = SituacaoEnum.Erro;
                fechamento.MotivoSituacao = exception.Message;
                m_ComCls.cErro.GravaLogErro(exception, "ERRO IMPORTAÇÃO DE FECHAMENTO");
            }
            finally
            {
                // se mover os dados para o definitivo sempre mover os pendentes 
                m_ComCls.TabelasCaixaDelete(fechamento.NumeroCaixa.ToString(), Config.ConexaoDadosLocal, Config.ConexaoDadosLocal, true, fechamento.NumeroCaixa.ToString(), fechamento.NumeroFechamento.ToString(), fechamento.Loja, false, !fechamento.MoveuDadosDefinitivo);
            }
        }

        /// <summary>
        /// Called once per batch, before the inventory wait and any import.
        /// </summary>
        private void verificarAmbiente()
        {
            // Verificar se não tem caixa aberto caso o usuário esteja importando um dos fechamentos do caixa que esta sendo usado e esqueceu de fechar o mesmo caixa
            // Caso tenha caixa aberto a importação não pode prosseguir
            validarCaixaAberto();
        }

        #region Importação de Fechamento

        /// <summary>
        /// Runs the stored procedure on the central connection; an open register is detected when
        /// the call succeeds and Retorno1 holds a non-blank value.
        /// </summary>
        private void validarCaixaAberto()
        {
            if (m_ComCls.CampoOptional(Config.ConexaoDados, "Execute Fita_Caixa_Seleciona_Dados_Abertura", false, true,
                "Data/Hora Abertura",
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "") && 
                !String.IsNullOrWhiteSpace(m_ComCls.Retorno1))
            {
                throw new Exception("Nao é permitido fazer importação com o caixa aberto !");
            }
        }

        /// <summary>
        /// Verifica se o fechamento esta desatualizado
        /// </summary>
        private bool gerarArquivosSolicitacaoPendentes(FechamentoDTO fechamento, out string mensagem)
        {
            mensagem = "";
            try
            {
                string arquivoFechamento = fechamento.NomeArquivoZip;
                // maximoCaixa sets Retorno1 on the shared helper, which the checks below read; a
                // false result means nothing to compare.
                if (!m_ComCls.maximoCaixa(Config.ConexaoDados, arquivoFechamento, false))
                    return false;

                // caso não tenha a ultima sequencia de fechamento considerar como importação forçada de sequencia
                if (m_ComCls.Retorno1.ToInt() == 0)
                    return false;

                // Example: last recorded 3 and current 6 gives "Falta a sequência de fechamento 4
                // à 5." and requests for 4 and 5; a last value of 5 or more returns false.
                if (m_ComCls.Retorno1.ToInt() + 1 < fechamento.NumeroFechamento)
                {
                    var _inicioIntrevaloFaltante = m_ComCls.Retorno1.ToInt() + 1;
                    var _fimIntrevaloFaltante = fechamento.NumeroFechamento;
                    mensagem = string.Format("Falta a sequência de fechamento {0} à {1}.", _inicioIntrevaloFaltante, _fimIntrevaloFaltante - 1);

                    // The upload runs in the background and is not awaited, so importing continues
                    // at once; any exception inside it is discarded by the empty catch.
                    var tarefa = System.Threading.Tasks.Task.Factory.StartNew(() =>
                    {
                        try
                        {
                            this.enviarArquivosSolicitacaoPendente(fechamento, _inicioIntrevaloFaltante, _fimIntrevaloFaltante);
                        }
                        catch (Exception) { }
                    });
                    return true;
                }

            }
            catch (Exception ex)
            {
                m_ComCls.cErro.GravaLogErro(ex);
            }

            return false;
        }

        /// <summary>
        /// Runs on the background task, so ProgressChanged is raised from that task's thread here.
        /// Reads the FTP settings directly.
        /// </summary>
        private void enviarArquivosSolicitacaoPendente(FechamentoDTO fechamento, int inicioIntrevaloFaltante, int fimIntrevaloFaltante)
        {
            if (!DadosGerais.EnviarArquivoSolicitacaoPendente)
                return;

            // The upper bound is exclusive: it is the current closing number, which is already
            // present.
            for (int i = inicioIntrevaloFaltante; i < fimIntrevaloFaltante; i++)
            {
                // criar os arquivos de solicitação
                string nomeArquivoSolicitacao = string.Format("LJ{0}CX{1}No{2}.txt", fechamento.Loja, fechamento.NumeroCaixa, i);
                progressChanged(string.Format("Enviando solicitação {0}", nomeArquivoSolicitacao));
                string caminhoArquivoSolicitacao = DiretorioLocalSolicitacoes + nomeArquivoSolicitacao;
                // The wildcard covers any date and period, so an .mdb for that closing number
                // already waiting locally suppresses the request.
                string padrao = string.Format("LJ{0}CX{1}DT*No{2}Per*.mdb", fechamento.Loja, fechamento.NumeroCaixa, i);
                // A request is written and uploaded only once: an existing local request file
                // means it was already sent.
                if (!File.Exists(caminhoArquivoSolicitacao) && Directory.GetFiles(DiretorioLocalFechamentos, padrao).Count() == 0)
                {
                    // The file content is just the missing closing number.
                    if (!m_ComCls.WriteFileIO(caminhoArquivoSolicitacao, i.ToString(), true))
                    {
                        m_ComCls.cErro.GravaLogErro(new Exception("Erro ao criar o arquivo de solicitação !"), "Erro ao criar o arquivo de solicitação !");
                        // A failure stops the whole loop, so later missing numbers are not
                        // requested in this run.
                        return;
                    }

                    // enviar os arquivos.
                    string nomeServidor = this.m_ConfiguracaoFTP.Site;
                    string nomeUsuario = this.m_ConfiguracaoFTP.Usuario;
                    string senha = this.m_ConfiguracaoFTP.Senha;
                    // The remote folder is Diretorio/store/Solicitacao/register.
                    string nomePasta = string.Format("{0}/{1}/Solicitacao/{2}", this.m_ConfiguracaoFTP.Diretorio, fechamento.Loja, fechamento.NumeroCaixa);
                    if (!m_ComNet.UploadArquivoFTP(ref nomeServidor, ref nomeUsuario, ref senha, ref nomePasta, ref caminhoArquivoSolicitacao, false, this.m_ConfiguracaoFTP.Porta.ToInt()))
                    {
                        m_ComCls.cErro.GravaLogErro(new Exception("Erro ao enviar a solicitação"), "Erro ao enviar a solicitação !");
                        return;
                    }
                }
            }
        }

        /// <summary>
        /// Guarded by Concluido even though the only caller sets it just before.
        /// </summary>
        private void fazerBackupArquivoFechamento(FechamentoDTO fechamento)
        {
            if (fechamento.Situacao != SituacaoEnum.Concluido)
                return;

            string arquivoFechamento = Path.Combine(DiretorioLocalFechamentos, fechamento.NomeArquivoMDB);
            // The backup lives in a Backup subfolder of the received directory; an existing backup
            // is never overwritten.
            string arquivoBackupFechamento = Path.Combine(DiretorioLocalFechamentos, @"Backup", fechamento.NomeArquivoMDB);

            if (!File.Exists(arquivoBackupFechamento))
            {
                // criar o backup do arquivo importado
                File.Copy(arquivoFechamento, arquivoBackupFechamento);
            }

            // apagar o arquivo da pasta de fechamentos a importar
            if (File.Exists(arquivoBackupFechamento) && File.Exists(arquivoFechamento))
            {
                // The working copy is deleted only when the backup is confirmed to exist, so the
                // .mdb always survives in at least one place.
                File.Delete(arquivoFechamento);
            }
        }

        /// <summary>
        /// Runs the post-import steps on the local staging tables in a fixed order, and the move to
        /// the definitive tables comes late so that the adjustments before it are included. An
        /// early return here skips the move, leaving MoveuDadosDefinitivo false.
        /// </summary>
        private void consolidarDadosFechamentoImportado(FechamentoDTO fechamento)
        {
            string arquivoFechamento = fechamento.NomeArquivoZip;

            // Cash withdrawal rows stored with negative values are turned positive in both staging
            // tables before they are copied on.
            DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, @"UPDATE [Caixa Local] SET [Valor Líquido] = ABS([Valor Líquido]), [Valor Total] = ABS([Valor Total]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Total] < 0", false, false, true);
            DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, @"UPDATE [Conciliação de Caixa Local] SET [Valor Apurado] = ABS([Valor Apurado]), [Valor Banco Dados] = ABS([Valor Banco Dados]), [Valor Apurado Original] = ABS([Valor Apurado Original]) WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO' AND [Valor Banco Dados] < 0", false, false, true);
            // Renames the PENDURA payment type to ASSINADA in the reconciliation table.
            DBUtil.QueryExecuteBD(Config.ConexaoDadosLocal, @"UPDATE [Conciliação de Caixa Local] SET [Tipo Pagamento] = 'ASSINADA' WHERE [Tipo Pagamento] = 'PENDURA'", false, false, true);

            m_ComCls.importaClientes("Clientes", arquivoFechamento, Config.ConexaoDadosLocal, Config.ConexaoDados, "Clientes Local", false);

            if (Config.Config_Caixa_Imprimir_Reduzido && !fechamento.Complementar)
            {
                // A failed print returns early, so nothing after it runs for this closing.
                if (!m_ComCls.imprimeCaixa(Config.ConexaoMDB, "CAIXA", ARQUIVO_CONFIGURACOES, fechamento.NumeroFechamento.ToString(), DateTime.Now.ToString("dd/MM/yyyy"), fechamento.NumeroCaixa.ToString(), fechamento.Loja, false, false))
                {
                    return;
                }
            }

            if (Config.Config_Caixa_Atualizar_Preco_Compra)
            {
                m_ComCls.atualizaCustoCompraProduto(Config.ConexaoMDB, fechamento.Loja, false);
            }

            if (Config.Config_Caixa_Baixar_Estoque_Local)
            {
                // baixar estoque
                m_ComCls.SelectProdutosParaBaixarEstoque(Config.ConexaoDadosLocal, Config.ConexaoDados, fechamento.Loja, false, false, false);

                // baixa estoque para compo item
                m_ComCls.SelectProdutosParaBaixarEstoqueCompo(Config.ConexaoDadosLocal, Config.ConexaoDados, fechamento.Loja, false, false, false);

                // importar o inventário que vem do peltebex em lojas franqueadas
                m_ComCls.importaPeltebexInventario(Config.ConexaoDadosLocal, Config.ConexaoDados, false, false);
            }

            // atualizaVisita reads Retorno2 from the shared helper right after the abertoCaixa
            // call fills it.
            if (m_ComCls.abertoCaixa(Config.ConexaoDadosLocal, true))
            {
                m_ComCls.atualizaVisita(Config.ConexaoDadosLocal, Config.ConexaoDados, m_ComCls.Retorno2, Config.TemWEB, false);
            }

            // pontuação de cliente
            if (Config.Config_MultiLojas_Importar_Ponto_Cliente)
            {
                // The recebidoCaixa result is not checked here; points are applied and the closing
                // is then recorded as received for PONTOS CLIENTES.
                m_ComCls.recebidoCaixa(Config.ConexaoDados, arquivoFechamento, "PONTOS CLIENTES", false, false);
                m_ComCls.PontoColocaCliente(Config.ConexaoDadosLocal, Config.ConexaoDados, "", "", "", "", true, true, Config.ServidorDados, true, false);
                m_ComCls.CaixaRecebidoInsert(Config.ConexaoDados, arquivoFechamento, "PONTOS CLIENTES", false, false);
            }

            // gerar arquivo para o microsiga
            if (m_ComCls.ReadConfig("Microsiga", "Ativado", "0", ARQUIVO_CONFIGURACOES) == "1")
            {
                // The export step runs only when the config value is exactly "1"; if it fails, the
                // method returns before the data is moved.
                if (!m_ComCls.fileMicrosiga(Config.ConexaoDadosLocal, fechamento.DataFechamento.ToString("dd/MM/yyyy"), fechamento.DataFechamento.ToString("dd/MM/yyyy"), fechamento.Periodo.ToString(), fechamento.NumeroFechamento.ToString(), fechamento.NumeroCaixa.ToString(), true, fechamento.Loja, false))
                {
                    return;
                }
            }

            //Mover os dados para o definitivo
            m_ComCls.TabelasMovimentoInsertALL(fechamento.NumeroFechamento, true, fechamento.NumeroCaixa.ToString(), Config.ConexaoDadosLocal, Config.ConexaoDados, fechamento.NumeroCaixa.ToString(), false);
            // Set only after the move so that the finally block in importarFechamento knows
            // whether staging rows were carried over.
            fechamento.MoveuDadosDefinitivo = true;

            // por ultimo gerar conciliação de caixa automática
            if (DadosGerais.ConciliacaoAutomatica)
            {
                // Runs only when recebidoCaixa returns false for this closing under
                // "Recebimentos"; CaixaRecebidoInsert below records it afterwards, so a second
                // import does not insert the rows again.
                if (!m_ComCls.recebidoCaixa(Config.ConexaoDados, arquivoFechamento, "Recebimentos", false, false))
                {
                    StringBuilder sql = new StringBuilder();
                    // Copies the local [Caixa Local] rows into the central [Recebimentos] table
                    // using server-qualified names, summing total and net values per store, date,
                    // register, closing, payment type, due date, card, ticket and period. Taxa is
                    // 0, Compensado is 1, operator is IMPORTADOR and Data Caixa is also used as
                    // the opening time.
                    sql.AppendFormat(@"INSERT INTO [{0}].[{1}].dbo.[Recebimentos] ", Config.ServidorDados, Config.BancoDados);
                    sql.Append(@"   ([Loja], ");
                    sql.Append(@" [Data Caixa], ");
                    sql.Append(@" [Nº Caixa], ");
                    sql.Append(@" [Nº Fechamento], ");
                    sql.Append(@" [Data Operacao], ");
                    sql.Append(@" [Operador], ");
                    sql.Append(@" [Tipo Pagamento], ");
                    sql.Append(@" [Valor Total], ");
                    sql.Append(@" [Data Vencimento], ");
                    sql.Append(@" [Valor Líquido], ");
                    sql.Append(@" [Taxa], ");
                    sql.Append(@" [Compensado], ");
                    sql.Append(@" [Cartão], ");
                    sql.Append(@" [Ticket], ");
                    sql.Append(@" [Data/Hora Abertura], ");
                    sql.Append(@" [Período], ");
                    sql.Append(@" [Lote]) ");
                    sql.Append(@"SELECT ");
                    sql.Append(@" [Loja], ");
                    sql.Append(@" C.[Data Caixa], ");
                    sql.Append(@" [Nº Caixa], ");
                    sql.Append(@" [Nº Fechamento], ");
                    sql.Append(@" GETDATE(), ");
                    sql.Append(@" 'IMPORTADOR', ");
                    sql.Append(@" [Tipo Pagamento], ");
                    sql.Append(@" SUM([Valor Total]), ");
                    sql.Append(@" [Data Vencimento], ");
                    sql.Append(@" SUM([Valor Líquido]), ");
                    sql.Append(@" 0, ");
                    sql.Append(@" 1, ");
                    sql.Append(@" [Cartão], ");
                    sql.Append(@" [Ticket], ");
                    sql.Append(@" [Data Caixa], ");
                    sql.Append(@" [Período], ");
                    sql.Append(@" '' ");
                    sql.AppendFormat(@"FROM [{0}].[{1}].dbo.[Caixa Local] C ", Config.ServidorDadosLocal, Config.BancoDadosLocal);
                    sql.Append(@"GROUP BY ");
                    sql.Append(@" [Loja], ");
                    sql.Append(@" [Data Caixa], ");
                    sql.Append(@" [Nº Caixa], ");
                    sql.Append(@" [Nº Fechamento], ");
                    sql.Append(@" [Tipo Pagamento],");
                    sql.Append(@" [Data Vencimento], ");
                    sql.Append(@" [Cartão], ");
                    sql.Append(@" [Ticket], ");
                    sql.Append(@" [Período]");

                    // Executed over the ConexaoMDB connection; the four-part table names let one
                    // statement read the local server and write the central one.
                    DBUtil.QueryExecuteBD(Config.ConexaoMDB, sql.ToString(), false, false, true);
                    m_ComCls.CaixaRecebidoInsert(Config.ConexaoDados, arquivoFechamento, "Recebimentos", false, false);
                }
            }

            // Reads nine named columns from the local [Abertura Caixa] into the helper's Retorno
            // fields; a failed read throws, which importarFechamento turns into an Erro status.
            if (!m_ComCls.CampoOptional(Config.ConexaoDadosLocal, "Select [Data/Hora Abertura],[Troco], [Operador Abertura],[Período Abertura], [Nº Caixa], [Data/Hora Fechamento], [Operador Fechamento], [Nº Fechamento], Loja From [Abertura Caixa]", false, true,
            "Data/Hora Abertura",
            "Troco",
            "Operador Abertura",
            "Período Abertura",
            "Nº Caixa",
            "Data/Hora Fechamento",
            "Operador Fechamento",
            "Nº Fechamento", "Loja",
            "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""))
            {
                throw new Exception("Erro ao selecionar dados da abertura de caixa");
            }

            // The closing record is written only when Retorno8 is not blank; ProdutosVendidos
            // comes from the sum taken at download time.
            if (!string.IsNullOrWhiteSpace(m_ComCls.Retorno8))
            {
                m_ComCls.CaixaFechamentoInsert(Config.ConexaoDados, m_ComCls.Retorno1, m_ComCls.Retorno3, "0", m_ComCls.Retorno2, m_ComCls.Retorno4, m_ComCls.Retorno6, m_ComCls.Retorno7, "0", m_ComCls.Retorno8, fechamento.ProdutosVendidos, "0", "0", m_ComCls.Retorno9, DateTime.Now.Date.ToString("dd/MM/yyyy"), true, true, false);
            }
        }

        #endregion

        /// <summary>
        /// Each raiser checks for subscribers first, so the class works with no handlers attached.
        /// </summary>
        private void itemImportado(FechamentoDTO fechamento)
        {
            if (ItemImportado != null)
            {
                ItemImportado(fechamento);
            }
        }

        /// <summary>
        /// Used for plain status messages, which always report 0 percent.
        /// </summary>
        private void progressChanged(string status)
        {
            progressChanged(status, 0);
        }

        /// <summary>
        /// Adds one to the zero-based index, so the last item reports 100; a total of zero reports
        /// 0 instead of dividing by zero. The decimal result is truncated when cast to int.
        /// </summary>
        private void progressChanged(string status, decimal itemAtual, decimal total)
        {
            decimal porcentagem = total > 0 ? ((itemAtual + 1) / total) * 100 : 0;
            progressChanged(status, (int)porcentagem);
        }

        private void progressChanged(string status, int porcentagem)
        {
            if (ProgressChanged != null)
            {
                ProgressChanged(status, porcentagem);
            }
        }

        /// <summary>
        /// Raised before each item's progress message and import attempt, including items that will
        /// be skipped.
        /// </summary>
        private void iniciandoImportacao(int indexItem)
        {
            if (IniciandoImportacao != null)
            {
                IniciandoImportacao(indexItem);
            }
        }
    }
}
