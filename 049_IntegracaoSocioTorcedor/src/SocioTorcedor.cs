/*
 * Links a point-of-sale program to a supporters' club discount scheme through an FTP server.
 * IniciaSocioTorcedor must be called first, because it stores the configuration and builds the
 * server address that the other methods read. CarregarArquivos uploads pending sales files from
 * the output folder to the server's IN folder, then downloads the encrypted member and product
 * lists from its OUT folder and loads them into memory. EncontrarAssociado, EncontrarProduto and
 * CalcularDescontoSocioTorcedor then look things up in those in-memory lists.
 * GerarArquivoSaidaSocioTorcedor writes the encrypted sales files that the next upload sends.
 */
#region USINGS
using System;
using System.Collections.Generic;
using System.Linq;
using Crypto;
using System.IO;
using System.Data;
using System.Windows.Forms;
using IntegracaoSocioTorcedor.UI;
using System.Drawing;
using FTP;
#endregion USINGS

namespace IntegracaoSocioTorcedor
{
    public class SocioTorcedor
    {
        #region ATRIBUTOS
        /// <summary>
        /// File names from the configuration; Download combines each with the C: drive root to get
        /// the local path it passes to the FTP helper.
        /// </summary>
        private string _arquivoAssociadosFtp;
        private string _arquivoProdutosFtp;
        private ConfigSocioTorcedor _config;
        /// <summary>
        /// Host name, with ":port" appended by IniciaSocioTorcedor when a port is configured.
        /// </summary>
        private string _ftpServer;
        private string _ftpPort;
        private string _ftpUser;
        private string _ftpPassword;
        /// <summary>
        /// Counts consecutive failed downloads: Download adds one on each failure and sets it back
        /// to zero on success, as IniciaSocioTorcedor does.
        /// </summary>
        private int _tentativasDownload;
        private bool _downloadCompleto;
        /// <summary>
        /// Set to true just before an FTP download starts, and set back to false by the encrypted
        /// loaders and by the finally block of CarregarArquivos; read through RealizandoCompleto.
        /// </summary>
        private bool _realizandoDownload;

        /// <summary>
        /// Empty until CarregarArquivos replaces it, so lookups made before loading find nothing.
        /// </summary>
        private List<Associado> _associados;
        private List<Produto> _produtos;
        #endregion ATRIBUTOS

        #region PROPRIEDADES
        /// <summary>
        /// ReiniciaSocioTorcedor replaces both with blank instances, so after construction they are
        /// not null unless a caller assigns null.
        /// </summary>
        public Associado AssociadoAtual { get; set; }
        public Produto ProdutoAtual { get; set; }
        #endregion PROPRIEDADES

        #region CONSTRUTOR
        /// <summary>
        /// Leaves _config null, so any method that reads the configuration fails until
        /// IniciaSocioTorcedor has been called.
        /// </summary>
        public SocioTorcedor()
        {
            _downloadCompleto = false;

            _associados = new List<Associado>();
            _produtos = new List<Produto>();

            ReiniciaSocioTorcedor();
        }
        #endregion CONSTRUTOR

        #region INIT
        public void IniciaSocioTorcedor(ConfigSocioTorcedor config)
        {
            _config = config;
            _arquivoAssociadosFtp = config.NomeArquivoAssociadoFTP;
            _arquivoProdutosFtp = config.NomeArquivoProdutoFTP;
            _ftpServer = config.ServidorFTP;
            _ftpPort = config.PortaFTP;
            if (!string.IsNullOrEmpty(_ftpPort))
            {
                _ftpServer = string.Format("{0}:{1}", _ftpServer, _ftpPort);
            }
            _ftpUser = config.UsuarioFTP;
            _ftpPassword = config.SenhaFTP;            
            ReiniciaSocioTorcedor();

            _tentativasDownload = 0;
        }

        public void ReiniciaSocioTorcedor()
        {
            AssociadoAtual = new Associado();
            ProdutoAtual = new Produto();
        }

        /// <summary>
        /// Returns the live list, so any change a caller makes is seen by the lookup methods.
        /// </summary>
        public List<Associado> Associados
        {
            get
            {
                return _associados;
            }
        }

        public List<Produto> Produtos
        {
            get
            {
                return _produtos;
            }
        }

        public int TentativasDownload { get { return _tentativasDownload; } }
        public bool DownloadCompleto { get { return _downloadCompleto; } }
        public bool RealizandoCompleto { get { return _realizandoDownload; } }
        #endregion
        #region DOWNLOAD_FILE
        /// <summary>
        /// Carregar Arquivos de Associados e Produtos
        /// </summary>
        public void CarregarArquivos()
        {
            // The order is fixed: pending sales are uploaded first, then the member list and then
            // the product list are each downloaded, cleared of older copies and decrypted into
            // memory.
            frmProgressao frm = null;
            try
            {
                frm = new frmProgressao();
                frm.lblProgressao.Text = "Aguarde, fazendo upload das Vendas do Sócio Torcedor do dia anterior.";
                frm.TopLevel = true;
                frm.Show();
                // Lets the form paint before the blocking FTP work runs on the UI thread.
                Application.DoEvents();

                SubirArquivos(frm);

                frm.lblProgressao.Text = "Aguarde, fazendo download dos dados do Sócio Torcedor.";
                // Hides the bar and status label that SubirArquivos showed, since the downloads
                // report no per-file progress.
                frm.progressBar.Visible = false;
                frm.lblStatus.Visible = false;
                Application.DoEvents();

                Download(_config.NomeArquivoAssociado, _arquivoAssociadosFtp, true);
                ApagarArquivosAntigos("AssociadosPelrizo");
                // If loading throws, this assignment is skipped and the previous member list stays
                // in use; the same holds for products below.
                _associados = CarregarAssociadosCriptografados(_config.NomeArquivoAssociado);

                Download(_config.NomeArquivoProduto, _arquivoProdutosFtp, true);
                ApagarArquivosAntigos("ProdutosPelrizo");
                _produtos = CarregarProdutosCriptografados(_config.NomeArquivoProduto);
            }
            catch (Exception ex)
            {
                // The caller still gets the exception, and the finally block still closes the form
                // and clears the download flag.
                throw ex;
            }
            finally
            {
                // frm is still null when the frmProgressao constructor throws.
                if (frm != null)
                {
                    frm.Close();
                }

                _realizandoDownload = false;
            }
        }

        /// <summary>
        /// Download de arquivos Criptografados referente ao Sócio Torcedor.
        /// </summary>
        /// <param name="arquivo"></param>
        /// <param name="arquivoFTP"></param>
        /// <param name="copiarArquivo"></param>
        private void Download(string arquivo, string arquivoFTP, bool copiarArquivo)
        {
            // Cleared first, so a failure leaves it false.
            _downloadCompleto = false;

            // The network is used only when the local file is absent, so a file already fetched is
            // reused as it is.
            if (!File.Exists(arquivo))
            {
                try
                {

                    string arquivoOrigem = Path.Combine("C:\\", arquivoFTP);
                    string caminhoOrigem = "";

                    caminhoOrigem = string.Format("ftp://{0}/OUT/", _ftpServer);

                    FTPHelper ftph = new FTPHelper(caminhoOrigem, _ftpUser, _ftpPassword, true);
                    _realizandoDownload = true;

                    ftph.Download(arquivoOrigem);

                    // The downloaded copy overwrites any existing file at the target path.
                    File.Copy(arquivoOrigem, arquivo, true);
                }
                catch (Exception ex)
                {
                    // The counter is raised before rethrowing, and the original error is kept as
                    // the inner exception.
                    _tentativasDownload++;
                    throw new Exception("Não foi possível realizar o Download dos arquivos do Sócio Torcedor do Dia.", ex);
                }
            }
            // Reached both after a successful download and when the file already existed.
            _tentativasDownload = 0;
            _downloadCompleto = true;
        }
        #endregion DOWNLOAD_FILE
        #region UPLOAD_FILE
        public void SubirArquivos(frmProgressao frm)
        {
            // If the output folder does not exist, nothing is uploaded and the progress form is
            // left untouched.
            if (Directory.Exists(_config.CaminhoSaidaArquivoSocioTorcedor))
            {
                // Sent files are kept under Enviados, in one subfolder per day named in dd-MM-yyyy
                // form.
                string caminhoBackup = Path.Combine(_config.CaminhoSaidaArquivoSocioTorcedor, "Enviados", DateTime.Now.ToString("dd-MM-yyyy"));
                if (!Directory.Exists(caminhoBackup))
                {
                    Directory.CreateDirectory(caminhoBackup);
                }

                // Only .txt files are sent, which is the extension GerarArquivoSaidaSocioTorcedor
                // writes.
                List<string> arquivos = Directory.GetFiles(_config.CaminhoSaidaArquivoSocioTorcedor, "*.txt").ToList();

                string caminhoDestino = "";

                caminhoDestino = string.Format("ftp://{0}/IN/", _ftpServer);

                FTPHelper fTPHelper = new FTPHelper(caminhoDestino, _ftpUser, _ftpPassword, true);

                // The bar runs from 1 to the file count in steps of 1; with three files it moves
                // through 1, 2 and 3 as each upload finishes.
                frm.progressBar.Step = 1;
                frm.progressBar.Value = 1;
                frm.progressBar.Minimum = 1;
                frm.progressBar.Maximum = arquivos.Count;
                frm.progressBar.Visible = true;
                frm.lblStatus.Visible = true;
                frm.lblStatus.Text = "";
                frm.progressBar.Style = ProgressBarStyle.Continuous;
                frm.Size = new Size(600, 30);

                foreach (string arquivo in arquivos)
                {                    
                    frm.lblStatus.Text = string.Format("{0} - Upload Arquivo: {1}", DateTime.Now, Path.GetFileName(arquivo));

                    GravarLogUpLoad(string.Format("Início - Upload do Arquivo {0}.", arquivo));

                    Application.DoEvents();

                    try
                    {
                        fTPHelper.Upload(arquivo);
                        // The move runs only after Upload returns, so a file that fails stays in
                        // the output folder and is sent on a later call.
                        File.Move(arquivo, Path.Combine(caminhoBackup, Path.GetFileName(arquivo)));

                        GravarLogUpLoad(string.Format("Fim - Arquivo enviado para {0}(FTP) e {1}(Pasta Backup)", caminhoDestino + "/" + Path.GetFileName(arquivo), Path.Combine(caminhoBackup, Path.GetFileName(arquivo))));
                    }
                    catch(Exception err)
                    {
                        GravarLogUpLoad(string.Format("ERRO - ao enviar o Arquivo {0} - Mensagem: {1} ", arquivo, err.ToString()));
                        MessageBox.Show(frm, "Não foi possível realizar o upload do arquivo " + Path.GetFileName(arquivo) + ". Novas tentativas serão realizadas sempre que entrar no seletor de vendas.", "Sócio Torcedor", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                        // Stops at the first failure; the files after it also stay in the output
                        // folder for the next run.
                        break;
                    }                    

                    frm.progressBar.PerformStep();
                }
            }   

        }

        private void ApagarArquivosAntigos(string tipo)
        {
            // Works out today's name, tipo.ddMMyyyy.txt under CaminhoArquivo; every other file in
            // that folder whose name starts with tipo is deleted.
            string arquivoAtual = SetNomeArquivo(_config.CaminhoArquivo, tipo, true);

            string diretorio = Path.GetDirectoryName(arquivoAtual);

            string[] arquivos = Directory.GetFiles(diretorio, tipo + "*.*");

            foreach (string arquivo in arquivos)
            {
                if (Path.GetFileName(arquivoAtual) != Path.GetFileName(arquivo))
                {
                    if (File.Exists(arquivo))
                        File.Delete(arquivo);
                }
            }
        }
        #endregion UPLOAD_FILE        
        #region METODOS_UTEIS
        /// <summary>
        /// Copies each decrypted line of arquivoEntrada into arquivoSaida as plain text, but does
        /// nothing if arquivoSaida already exists, so an existing output is not rewritten.
        /// </summary>
        private void DecriptografarArquivos(string arquivoEntrada, string arquivoSaida)
        {
            // Caso não exista cria o arquivo decriptografado do Sócio Torcedor.
            if (!File.Exists(arquivoSaida))
            {
                StreamWriter arquivoSwDecriptografado = new StreamWriter(arquivoSaida);

                CryptoStreamReaderHelper reader = new CryptoStreamReaderHelper();

                reader.OpenFile(arquivoEntrada, false);
                string linha = reader.ReadLine();
                while (linha != null)
                {
                    arquivoSwDecriptografado.WriteLine(linha);
                    linha = reader.ReadLine();
                }
                reader.CloseFile();

                arquivoSwDecriptografado.Close();
            }
        }

        private List<Associado> CarregarAssociadosCriptografados(string arquivo)
        {
            List<Associado> associados = new List<Associado>();

            CryptoStreamReaderHelper reader = new CryptoStreamReaderHelper();

            reader.OpenFile(arquivo, false);
            string linha = reader.ReadLine();
            while (linha != null)
            {
                // Each line has the form "cpf|club"; for example "123|Club" gives Cpf 123 and
                // NomeClube "Club". A non-numeric first field makes Convert.ToInt64 throw
                // FormatException, and a line with no "|" throws IndexOutOfRangeException.
                string[] camposAssociado = linha.Split('|');

                Associado associado = new Associado
                {
                    Cpf = Convert.ToInt64(camposAssociado[0]),
                    NomeClube = camposAssociado[1],
                    MesmoCpfNFP = false
                };

                associados.Add(associado);

                linha = reader.ReadLine();
            }
            reader.CloseFile();

            // Clears the flag that Download set.
            _realizandoDownload = false;
            return associados;
        }

        private List<Associado> CarregarAssociados(string arquivo)
        {
            // Reads a plain-text, comma-separated list. Returns null when the file is missing, and
            // skips empty lines and lines with fewer than two fields.
            List<Associado> associados = null;
            if (File.Exists(arquivo))
            {
                associados = new List<Associado>();
                string[] linhas = File.ReadAllLines(arquivo);

                foreach (string linha in linhas)
                {
                    if (!string.IsNullOrEmpty(linha))
                    {
                        string[] camposAssociado = linha.Split(',');
                        if (camposAssociado.Length > 1)
                        {
                            Associado associado = new Associado
                            {
                                Cpf = Convert.ToInt64(camposAssociado[0]),
                                NomeClube = camposAssociado[1],
                            };

                            associados.Add(associado);
                        }
                    }
                }
            }
            return associados;
        }

        /// <summary>
        /// Carregar arquivo de Produtos Criptografado.
        /// </summary>
        /// <param name="arquivo"></param>
        /// <returns></returns>
        private List<Produto> CarregarProdutosCriptografados(string arquivo)
        {
            List<Produto> produtos = new List<Produto>();

            CryptoStreamReaderHelper reader = new CryptoStreamReaderHelper();

            reader.OpenFile(arquivo, false);
            string linha = reader.ReadLine();
            while (linha != null)
            {
                // Each line has the form "code|description|discount|type".
                string[] camposProduto = linha.Split('|');

                Produto produto = new Produto
                {
                    CodigoProduto = Convert.ToInt64(camposProduto[0]),
                    Descricao = camposProduto[1],
                    ValorDesconto = Convert.ToDecimal(camposProduto[2].Replace(".", ",")),
                    TipoDesconto = camposProduto[3] == "V" ? TipoDesconto.Valor : TipoDesconto.Percentual
                };

                produtos.Add(produto);

                linha = reader.ReadLine();
            }
            reader.CloseFile();

            // Clears the flag that Download set.
            _realizandoDownload = false;
            return produtos;
        }

        /// <summary>
        /// Carregar arquivo de Produtos
        /// </summary>
        /// <param name="arquivo"></param>
        /// <returns></returns>
        private List<Produto> CarregarProdutos(string arquivo)
        {
            // Reads the same pipe-separated fields as the encrypted loader, but from plain text.
            // Returns null when the file is missing, and skips empty lines and lines with fewer
            // than two fields.
            List<Produto> produtos = null;
            if (File.Exists(arquivo))
            {
                produtos = new List<Produto>();
                string[] linhas = File.ReadAllLines(arquivo);

                foreach (string linha in linhas)
                {
                    if (!string.IsNullOrEmpty(linha))
                    {
                        string[] camposProduto = linha.Split('|');
                        if (camposProduto.Length > 1)
                        {
                            Produto produto = new Produto
                            {
                                CodigoProduto = Convert.ToInt64(camposProduto[0]),
                                Descricao = camposProduto[1],
                                ValorDesconto = Convert.ToDecimal(camposProduto[2].Replace(".", ",")),
                                TipoDesconto = camposProduto[3] == "V" ? TipoDesconto.Valor : TipoDesconto.Percentual
                            };

                            produtos.Add(produto);
                        }
                    }
                }
            }
            return produtos;
        }

        /// <summary>
        /// Buscar associado com base no CPF do sócio torcedor.
        /// </summary>
        /// <param name="cpf"></param>
        /// <returns></returns>
        public Associado EncontrarAssociado(Int64 cpf)
        {
            // Never returns null: an unknown CPF gives a blank Associado, and when a CPF is
            // duplicated the first match wins.
            Associado associado = Associados.Where(a => a.Cpf == cpf).FirstOrDefault();

            if (associado == null)
            {
                associado = new Associado();
            }

            return associado;
        }

        /// <summary>
        /// Buscar Produto com base no código.
        /// </summary>
        /// <param name="codigoProduto"></param>
        /// <returns></returns>
        public Produto EncontrarProduto(double codigoProduto)
        {
            // Returns null when no product matches; the long CodigoProduto is widened to double
            // for the comparison, and the first match wins.
            Produto produto = Produtos.Where(p => p.CodigoProduto == codigoProduto).FirstOrDefault();

            return produto;
        }

        /// <summary>
        /// Calcular desconto Sócio Torcedor
        /// </summary>
        /// <param name="codigoProduto"></param>
        /// <param name="valor"></param>
        /// <param name="quantidade"></param>
        /// <returns></returns>
        public decimal CalcularDescontoSocioTorcedor(double codigoProduto, decimal valor, decimal quantidade)
        {
            // Returns 0 when the product code is not in the list.
            decimal retorno = 0;

            Produto produto = Produtos.Where(p => p.CodigoProduto == codigoProduto).FirstOrDefault();

            if (produto != null)
            {
                // For percentages ValorDesconto is a fraction, so 0.15 means 15%, and any value of
                // 1 or more throws. Example: price 10, fraction 0.15 and quantity 2 give 3.00
                // before the ToDecimal(2, true) conversion.
                if (produto.TipoDesconto == TipoDesconto.Percentual)
                {
                    if (produto.ValorDesconto >= 1)
                    {
                        throw new ArgumentException("Porcentagem de desconto não pode ser de 100% do valor do produto.");
                    }

                    decimal desconto = valor * produto.ValorDesconto * quantidade;

                    retorno = desconto.ToString().ToDecimal(2, true);
                }
                else if (produto.TipoDesconto == TipoDesconto.Valor)
                {
                    // For fixed amounts the price must be greater than the discount; otherwise an
                    // ArgumentException names the product.
                    if (valor <= produto.ValorDesconto)
                    {
                        throw new ArgumentException(string.Format("Valor do Produto {0} está abaixo do desconto.", produto.Descricao));
                    }

                    // The expression reduces to ValorDesconto times quantidade: price 10, discount
                    // 2 and quantity 3 give (10 - 8) * 3 = 6. The price only takes part in the
                    // check above.
                    retorno = ((valor - (valor - produto.ValorDesconto)) * quantidade).ToString().ToDecimal(2, true);
                }
            }

            return retorno;
        }

        #endregion METODOS_UTEIS

        #region ARQUIVO_SOCIO_TORCEDOR

        /// <summary>
        /// Builds caminho\nome.ddMMyyyy.txt, using today's date when hoje is true and yesterday's
        /// when it is false.
        /// </summary>
        public static string SetNomeArquivo(string caminho, string nome, bool hoje)
        {
            string data = "";
            if (hoje)
            {
                DateTime dt = DateTime.Now;
                data = dt.ToString("ddMMyyyy");
            }
            else
            {
                DateTime dt = DateTime.Now;
                data = dt.AddDays(-1).ToString("ddMMyyyy");
            }
            return Path.Combine(caminho, string.Format("{0}.{1}.txt", nome, data));
        }

        /// <summary>
        /// Gerar Arquivos Saída - Sócio Torcedor
        /// </summary>
        public void GerarArquivoSaidaSocioTorcedor(
            string strConLocal,
            string strConServer,
            bool telaPedido,
            DescontoLocal desconto)
        {
            // Reads the sold items from the server database and writes them to one new encrypted
            // file in the output folder.
            DAO dao = new DAO(strConServer);
            List<ProdutoVendido> listaProdutoVendido = null;

            listaProdutoVendido = dao.GetDadosArquivoIntegracao(desconto, telaPedido);

            // Only when telaPedido is false: the discount is read from the server database and
            // then recorded in the local database through a second DAO.
            if (!telaPedido)
            {
                decimal descontoGravado = 0;
                descontoGravado = dao.GetDescontoSocioTorcedor(desconto);

                dao = new DAO(strConLocal);

                dao.GravarDescontoSocioTorcedor(desconto, descontoGravado);
            }

            // Named CnpjLoja.yyyy_MM_dd.hh_mm_ss_fff.txt; hh is the 12-hour clock and fff adds
            // milliseconds.
            string arquivoProduto = Path.Combine(_config.CaminhoSaidaArquivoSocioTorcedor, string.Format("{0}.{1}.txt", desconto.CnpjLoja, DateTime.Now.ToString("yyyy_MM_dd.hh_mm_ss_fff")));


            // The folder is created here, while SubirArquivos only acts when the folder already
            // exists.
            if (!Directory.Exists(_config.CaminhoSaidaArquivoSocioTorcedor))
            {
                Directory.CreateDirectory(_config.CaminhoSaidaArquivoSocioTorcedor);
            }

            // Inicia a escrita de arquivo criptografado.
            CryptoStreamWriterHelper writer = new CryptoStreamWriterHelper();
            writer.OpenFile(arquivoProduto, false);

            CryptoHelper crypto = new CryptoHelper();
            foreach (ProdutoVendido itemVendido in listaProdutoVendido)
            {
                // Writes one line per sold item, using its ToString text, through the encrypting
                // writer.
                writer.WriteLine(itemVendido.ToString());
            }

            // Fecha o Arquivo de Escrita
            writer.CloseFile();
        }
        #endregion

        #region MTODOS UTILIZADOS PELA VENDA

        public string GetCpfSocioTorcedorVenda(string strCon, string mesa)
        {
            DAO dao = new DAO(strCon);
            // Hands the table identifier to the DAO, which returns the CPF recorded for that sale.
            return dao.GetCpfVenda(mesa);
        }

        private void GravarLogUpLoad(string texto)
        {
            // Writes only when logging is enabled in the configuration.
            if (_config.GravarLog)
            {
                string caminho = "C:\\ms\\MisterChefNet\\MChefUploadSocioTorcedor.log";

                // Each entry is appended as "timestamp - text"; Append creates the file if it is
                // missing, but the folder must already exist or FileStream throws.
                using (FileStream fs = new FileStream(caminho, FileMode.Append, FileAccess.Write))
                {
                    using (StreamWriter strW = new StreamWriter(fs))
                    {
                        strW.WriteLine("{0} - {1}", DateTime.Now, texto);
                    }
                }
            }
        }

        #endregion

    }
}
