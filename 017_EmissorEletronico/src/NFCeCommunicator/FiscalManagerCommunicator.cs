using EmissorEletronico.Common;
using EmissorEletronico.Common.Evento;
using EmissorEletronico.Enum;
using EmissorEletronico.Util;
using RenroNex.Web;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Threading;
using System.Xml;

namespace EmissorEletronico.NFCeCommunicator
{
    /// <summary>
    /// Sends an NFCe, cancellation or number void by copying its XML into a folder watched by the
    /// local FiscalManager service, then waits for a .RET file there or for a status answer from
    /// the service. Call ConfigurarComunicaoFiscalManager once before any send, because the wait
    /// uses the event, watcher and timer callback it creates.
    /// </summary>
    public class FiscalManagerCommunicator
    {
        private const string DIRETORIO_NFCE_DEFAULT = @"C:\NFCE\NEW\";
        private const string DIRETORIO_TEMPORARIO_DEFAULT = @"C:\Ms\Misterchefnet\NFCe\Temp\";
        private const string DIRETORIO_NFCE_BACKUP_DEFAULT = @"C:\Ms\Misterchefnet\NFCe\Backup\XML\";
        private const string DIRETORIO_NFCE_BACKUP_RET_DEFAULT = @"C:\Ms\Misterchefnet\NFCe\Backup\RET\";

        private const string URL_SERVICO_FISCAL_MANAGER_DEFAULT = "http://localhost:9010";

        private string m_DiretorioNFCE;
        /// <summary>
        /// Only these codes count as success after a return arrives; codes are compared after
        /// trimming.
        /// </summary>
        private readonly string[] CODIGOS_SUCESSO_SEFAZ = new string[] { "100", "102", "103", "104", "105", "107", "135", "136", "150" };
        private readonly string[] CODIGOS_PROBLEMAS_FISCALMANAGER = new string[] { "99999", "99998", "99997", "99995", "99993" };
        /// <summary>
        /// Codes with which FiscalManager reports that it went offline. A note that is already
        /// offline treats them as success, and a normal note is re-sent in offline mode when one of
        /// them comes back.
        /// </summary>
        private readonly string[] CODIGO_CONTIGENCIA_FISCALMANAGER = new string[] { "99990", "99992", "99994", "99991" };

        /// <summary>
        /// Returned when FiscalManager cannot reach the tax authority and offline mode has to be
        /// switched on by hand.
        /// </summary>
        private const string CODIGO_ERRO_CONTIGENCIA_MANUAL_FISCAMANAGER = "99996";

        DirectoryInfo diretorioNFCe;
        private XmlNFe m_Emissor;
        private XmlNFeEvento m_EmissorEvento;
        private JsonWebRequest m_JsonWeb;

        private ManualResetEvent m_RetornoFiscalManager;
        private FileSystemWatcher m_WatcherNFCePath;
        private TimerCallback m_MonitoraRetornoServico;

        /// <summary>Ambiente de uso do serviço</summary>
        public AmbienteEnum Ambiente { get; set; }

        /// <summary>Emitir o XML será assinado pelo assinador distribuido antes de envios para verificação do FiscalManager</summary>
        public bool AssinarXML { get; set; }

        public bool ProcessamentoSincrono { get; set; }
        public string NomeCertificado { get; set; }

        #region Propriedades

        /// <summary>
        /// Reapplies the current settings on every access, so property changes made after the first
        /// send still reach the generator.
        /// </summary>
        private XmlNFe Emissor
        {
            get
            {
                if (m_Emissor == null)
                {
                    m_Emissor = new XmlNFe();
                }

                configurarEmissorNFCe(m_Emissor);

                return m_Emissor;
            }
        }

        private XmlNFeEvento EmissorEvento
        {
            get
            {
                if (m_EmissorEvento == null)
                {
                    m_EmissorEvento = new XmlNFeEvento();
                }

                configurarEmissorNFCe(m_EmissorEvento);

                return m_EmissorEvento;
            }
        }

        private JsonWebRequest JsonWeb
        {
            get
            {
                if (m_JsonWeb == null)
                {
                    m_JsonWeb = new JsonWebRequest();
                }

                return m_JsonWeb;
            }
        }

        /// <summary>Diretório de leitura de arquivos</summary>
        public string DiretorioNFCE
        {
            get
            {
                return m_DiretorioNFCE;
            }
            set
            {
                m_DiretorioNFCE = value;
                // The directory object has to follow the path, because cleanup, .RET detection and
                // the .XML check all read it instead of the string.
                diretorioNFCe = new DirectoryInfo(m_DiretorioNFCE);
            }
        }

        /// <summary>Diretório de arquivos temporários</summary>
        public string DiretorioTemporario { get; set; }

        /// <summary>Diretório de backup dos arquivos XML da NFCe</summary>
        public string DiretorioNFCeBackup { get; set; }

        /// <summary>Diretório de arquivos de retorno da NFCe</summary>
        public string DiretorioNFCeBackupRET { get; set; }

        /// <summary>Url do serviço do FiscalManager</summary>
        public string UrlServicoFiscalManager { get; set; }

        private Uri UrlServicoConsultaStatusNota
        {
            get
            {
                Uri raiz = new Uri(UrlServicoFiscalManager);
                return new Uri(raiz, "statusNF");
            }
        }

        private Uri UrlServicoConsultaStatusFM
        {
            get
            {
                Uri raiz = new Uri(UrlServicoFiscalManager);
                return new Uri(raiz, "statusContingency");
            }
        }

        #endregion Propriedades

        #region Construtor
        /// <summary>
        /// Onbject comunicador com o serviço do FiscalManager para autorização da NFCe
        /// </summary>
        public FiscalManagerCommunicator()
        {
            DiretorioNFCE = DIRETORIO_NFCE_DEFAULT;
            DiretorioTemporario = DIRETORIO_TEMPORARIO_DEFAULT;
            DiretorioNFCeBackup = DIRETORIO_NFCE_BACKUP_DEFAULT;
            DiretorioNFCeBackupRET = DIRETORIO_NFCE_BACKUP_RET_DEFAULT;

            UrlServicoFiscalManager = URL_SERVICO_FISCAL_MANAGER_DEFAULT;
        }

        #endregion Construtor

        #region Operacoes
        /// <summary>
        /// Envia o cancelamento de documento eletrônico para ser processado pelo FiscalManager
        /// </summary>
        /// <param name="cancelamento">Cancelamento de NFCe</param>
        /// <returns>Resultado da comunicação com a Sefaz pelo FiscalManager</returns>
        public ResultadoEventoNFCe EnviarNota(CancelamentoDTO cancelamento)
        {
            string nomeArquivoXml = EmissorEvento.GerarXML(cancelamento);

            // 1. Enviar Nota
            return new ResultadoEventoNFCe { DadosSefaz = EnviarNota(nomeArquivoXml) };
        }

        /// <summary>
        /// Envia a inutilização de numeração para ser processado pelo FiscalManager
        /// </summary>
        /// <param name="inutilizacao">Inutilizações de NFCe</param>
        /// <returns>Resultado da comunicação com a Sefaz pelo FiscalManager</returns>
        public ResultadoEventoNFCe EnviarNota(InutilizacaoDTO inutilizacao)
        {
            string nomeArquivoXml = EmissorEvento.GerarXML(inutilizacao);

            ResultadoEventoNFCe resultado = new ResultadoEventoNFCe();

            // 1. Enviar Nota
            resultado.DadosSefaz = EnviarNota(nomeArquivoXml);
            // A void that comes back with an offline code is reported as a successful offline
            // result. The codes are trimmed here but not on the NFCe path.
            if (resultado.DadosSefaz != null && !string.IsNullOrWhiteSpace(resultado.DadosSefaz.CodigoRetornoSefaz) && CODIGO_CONTIGENCIA_FISCALMANAGER.Contains(resultado.DadosSefaz.CodigoRetornoSefaz.Trim()))
            {
                resultado.DadosSefaz.EmitidaEmContigencia = true;
                resultado.DadosSefaz.Sucesso = true;
            }

            return resultado;
        }

        /// <summary>
        /// Envia a NFCe para ser processado pelo FiscalManager
        /// </summary>
        /// <param name="nota">NFCe</param>
        /// <param name="exibirBarraProgresso">Informar se a tarefa deve exibir a barra de progresso.</param>
        /// <returns>Resultado da comunicação com a Sefaz pelo FiscalManager</returns>
        public ResultadoEmissaoNFCe EnviarNota(NotaFiscalConsumidorEletronicaDTO nota, bool exibirBarraProgresso)
        {
            // A null note returns null rather than a result with empty data.
            if (nota == null)
            {
                return null;
            }

            // 1. Validar e gerar chave de acesso
            nota = gerarChaveAcesso(nota);

            // 2. Gerar arquivo XML
            string nomeArquivoXml = Emissor.GerarXML<DadosNotaFiscalConsumidorEletronicaDTO, BaseDestinatarioRemetenteDTO>(nota);
            ResultadoEmissaoNFCe resultado = new ResultadoEmissaoNFCe();
            resultado.NotaNFCe = nota;
            resultado.ChaveAcesso = nota.ChaveNFe;
            if (nota.DadosNotaFiscalEletronica != null)
            {
                resultado.NumeroSerie = nota.DadosNotaFiscalEletronica.Serie;
                resultado.NumeroNota = nota.DadosNotaFiscalEletronica.NumeroNotaFiscalEletronica;
            }

            // 3. Enviar Nota
            resultado.DadosSefaz = EnviarNota(nomeArquivoXml, nota.ChaveNFe, exibirBarraProgresso);
            //O estado de SP não permite a contingencia da nfce, sendo permitido somente a contigencia do sat
            if (resultado != null && resultado.DadosSefaz != null && !string.IsNullOrWhiteSpace(resultado.DadosSefaz.CodigoRetornoSefaz) && nota.Emitente.Endereco.UF == "SP")
            {
                // The manual-offline code is a single string, so Contains is a substring test on
                // it, e.g. "99996".Contains("999") is true.
                if (CODIGO_CONTIGENCIA_FISCALMANAGER.Contains(resultado.DadosSefaz.CodigoRetornoSefaz) || CODIGO_ERRO_CONTIGENCIA_MANUAL_FISCAMANAGER.Contains(resultado.DadosSefaz.CodigoRetornoSefaz))
                {
                    resultado.DadosSefaz.MensagemErro = "Problemas de comunicação com o servidor da NFCe - Contingência da NFCe não permitida no estado do São Paulo. Utilize o modulo SAT para prosseguir com as vendas.";
                    return resultado;
                }
            }
            // Reassigns Sucesso for a failed note: true only when the note is already offline and
            // an offline code came back.
            if (!resultado.DadosSefaz.Sucesso && nota != null && nota.DadosNotaFiscalEletronica != null)
            {
                // Nota já emitida em contingência: um código de contingência do FiscalManager indica sucesso
                resultado.DadosSefaz.Sucesso = nota.DadosNotaFiscalEletronica.TipoEmissao == TipoEmissaoNota.ContingenciaOffLineNFCe && CODIGO_CONTIGENCIA_FISCALMANAGER.Contains(resultado.DadosSefaz.CodigoRetornoSefaz);
            }

            if (resultado != null && resultado.DadosSefaz != null)
            {
                // A normal note that receives an offline code is marked offline with the date and
                // reason sent back, then fully re-sent through recursion. That builds a new key
                // and XML. The recursion stops because the re-sent note is already offline.
                if (CODIGO_CONTIGENCIA_FISCALMANAGER.Contains(resultado.DadosSefaz.CodigoRetornoSefaz) && nota.DadosNotaFiscalEletronica != null && nota.DadosNotaFiscalEletronica.TipoEmissao != TipoEmissaoNota.ContingenciaOffLineNFCe)
                {
                    nota.DadosNotaFiscalEletronica.TipoEmissao = TipoEmissaoNota.ContingenciaOffLineNFCe;
                    nota.DadosNotaFiscalEletronica.DataEntradaContigencia = resultado.DadosSefaz.DataEntradaContigencia;
                    nota.DadosNotaFiscalEletronica.MotivoContigencia = resultado.DadosSefaz.MotivoContigencia;
                    resultado = EnviarNota(nota, exibirBarraProgresso);
                }
                // EmitidaEmContigencia comes from the note's emission type, not from the return
                // code.
                resultado.DadosSefaz.EmitidaEmContigencia = nota.DadosNotaFiscalEletronica.TipoEmissao == TipoEmissaoNota.ContingenciaOffLineNFCe;
                nota.Status = resultado.DadosSefaz.EmitidaEmContigencia ? StatusNFCe.ContigenciaOffLieSendoTransmitida : StatusNFCe.NormalSendoTransmitida;
            }
            return resultado;
        }

        /// <summary>
        /// Processa o arquivo pelo FiscalManager
        /// </summary>
        /// <param name="nomeArquivoXML">Caminho do arquivo de processamento</param>
        /// <returns>Resultado da comunicação com a Sefaz pelo FiscalManager</returns>
        public RetornoSefaz EnviarNota(string nomeArquivoXML)
        {
            // With no key the periodic service query skips its check, so only a .RET file or the
            // time limits (15 s, then 60 s) can end the wait.
            return EnviarNota(nomeArquivoXML, string.Empty, true);
        }

        /// <summary>
        /// Processa o arquivo pelo FiscalManager
        /// </summary>
        /// <param name="nomeArquivoXML">Caminho do arquivo de processamento</param>
        /// <param name="chaveAcesso">Chave de acesso da nota.</param>
        /// <returns>Resultado da comunicação com a Sefaz pelo FiscalManager</returns>
        public RetornoSefaz EnviarNota(string nomeArquivoXML, string chaveAcesso, bool exibirBarraProgresso)
        {
            RetornoSefaz resultado = null;

            // 1. Limpar retorno antigo
            limparRetornos();

            // 2. Enviar arquivo
            // the folders are Windows paths: their separator is this system's, so Name is the file's
            FileInfo arquivoParaEnviar = new FileInfo(nomeArquivoXML.Replace('\\', Path.DirectorySeparatorChar));
            if (arquivoParaEnviar.Exists)
            {
                // Copies only the file name into the watched folder. CopyTo throws if a file with
                // that name is already there. A missing source is not copied, and the wait still
                // runs.
                arquivoParaEnviar.CopyTo(string.Format(@"{0}{1}", DiretorioNFCE, arquivoParaEnviar.Name));
            }

            // 3. Obter retorno
            resultado = caputuraRetorno(arquivoParaEnviar.Name, chaveAcesso, exibirBarraProgresso);

            return resultado;
        }

        /// <summary>
        /// Verificar se o serviço do FiscalManager está instalado em operação
        /// </summary>
        /// <returns>verdadeiro se o serviço esta em operação</returns>
        public bool VerificarStatusFiscalManager()
        {
            try
            {
                StatusFiscalManager resultado = JsonWeb.Request<StatusFiscalManager>(UrlServicoConsultaStatusFM);

                return resultado != null && resultado.result == "1";

            }
            catch (WebException)
            {
                return false;
            }
        }

        /// <summary>
        /// Verificação da nota fiscal no Fiscal Manager, caso a licença do Fiscal Manager esteja expirada o retorno virá nulo.
        /// </summary>
        /// <param name="chaveAcesso">Chave de acesso da nfc-e</param>
        /// <returns>Código de retorno da Sefaz</returns>
        public ConsultaNotaFiscalManager ObterStatusNotaFiscalManager(string chaveAcesso)
        {
            try
            {
                // Aguardar o Fiscal Manager finalizar o registro da nota fiscal no Banco de Dados.
                Thread.Sleep(1000);
                return JsonWeb.Request<ConsultaNotaFiscalManager>(new Uri(UrlServicoConsultaStatusNota.ToString() + "/" + chaveAcesso));
            }
            catch (WebException)
            {
                return null;
            }
        }
        #endregion Operacoes

        #region metodos internos

        private XmlBase configurarEmissorNFCe(XmlBase emissor)
        {
            emissor.ModeloDocumento = ModeloDocumentoEnum.NFCe;
            emissor.DiretorioTemporario = DiretorioTemporario;
            emissor.DiretorioSalvar = DiretorioNFCeBackup;
            emissor.Ambiente = Ambiente;
            emissor.AssinarXML = AssinarXML;
            emissor.ProcessamentoSincrono = ProcessamentoSincrono;
            emissor.NomeCertificado = NomeCertificado;

            return emissor;
        }

        private NotaFiscalConsumidorEletronicaDTO gerarChaveAcesso(NotaFiscalConsumidorEletronicaDTO nota)
        {
            if (nota == null)
            {
                return nota;
            }

            // 1. Gerar código númerico
            nota.CodigoNumericoNFe = Emissor.GerarCodigoNumericoNFe();
            Emissor.CodigoNumericoNFe = nota.CodigoNumericoNFe;

            // 2. Gerar chave e dígito Verificador
            nota.ChaveNFe = Emissor.GerarChaveAcesso<DadosNotaFiscalConsumidorEletronicaDTO, BaseDestinatarioRemetenteDTO>(nota);
            nota.DigitoVerificadorNFe = Emissor.DigitoVerificador;
            Emissor.ChaveAcesso = nota.ChaveNFe;

            return nota;
        }

        private RetornoSefaz caputuraRetorno(string arquivoXML, string chaveAcesso, bool exibirBarraProgresso)
        {
            RetornoSefaz resultado = new RetornoSefaz();
            if (aguardarArquivoRetorno(chaveAcesso, exibirBarraProgresso))
            {
                // Retorno por pasta
                if (this.diretorioNFCe.GetFiles("*.RET").Count() > 0)
                {
                    resultado = tratarRetornoArquivo(resultado, arquivoXML);
                }
                // Retorno por Serviço
                else
                {
                    resultado = tratarRetornoServico(resultado, chaveAcesso);
                }
                // A return with no code, e.g. a .RET without nCodRetornoSefaz or a service answer
                // with a null status, is not a success.
                resultado.Sucesso = !string.IsNullOrWhiteSpace(resultado.CodigoRetornoSefaz) && CODIGOS_SUCESSO_SEFAZ.Contains(resultado.CodigoRetornoSefaz.Trim());
            }
            else
            {
                resultado.Sucesso = false;
                resultado.MensagemErro = "Tempo limite para resposta do FiscalManager esgotou.\nPor favor, verifique se o FiscalManager está em execução ou se a sua licença expirou.";
                // Clears the folder after a timeout so late files do not answer the next send.
                limparRetornos();
            }

            return resultado;
        }

        /// <summary>
        /// Aguarda o retorno do arquivo (na pasta do FiscalManager ou pela avaliação do reultado do serviço)
        /// </summary>
        /// <param name="chaveAcesso">CHave de Acesso da NFCe enviada</param>
        /// <param name="exibirBarraProgresso">Informar se a tarefa deve exibir a barra de progresso.</param>
        /// <returns></returns>
        protected virtual bool aguardarArquivoRetorno(string chaveAcesso, bool exibirBarraProgresso)
        {
            try
            {
                m_RetornoFiscalManager.Reset();
                m_WatcherNFCePath.EnableRaisingEvents = true; // Começar a escutar a criação dos arquivos de retorno

                // Polls the service at once and then every 8000 ms with the access key as state,
                // alongside the .RET watcher. Disposing the timer at the end of the block stops
                // the polling.
                using (Timer roDadosServidor = new Timer(m_MonitoraRetornoServico, chaveAcesso, 0, 8000))
                {
                    // Waits 15 s. If nothing has arrived and no .XML is left in the folder, the
                    // service has picked the file up, so the wait goes on for up to 60 s more
                    // for a .RET or a positive poll; after that the send has timed out.
                    bool tempoEsgotado = !m_RetornoFiscalManager.WaitOne(15000);
                    if (tempoEsgotado && diretorioNFCe.GetFiles("*.XML").Count() == 0)
                    {
                        m_RetornoFiscalManager.WaitOne(60000);
                    }
                }

                // Success is confirmed again after waking, since the Changed or Renamed events and
                // timeouts can end the wait without a usable return.
                return this.diretorioNFCe.GetFiles("*.RET").Count() > 0 || VerificarRetornoNotaPeloServico(chaveAcesso);
            }
            finally
            {
                // Watching is on only during a send, so files outside that window do not set the
                // event.
                m_WatcherNFCePath.EnableRaisingEvents = false;
            }
        }

        private void limparRetornos()
        {
            FileInfo[] arquivosEncontrados = diretorioNFCe.GetFiles();
            foreach (FileInfo file in arquivosEncontrados)
            {
                try
                {
                    // The creation-time suffix in milliseconds keeps backups of repeated names
                    // apart, e.g. RET_BKP_a.RET_20240101_101500123. A name that already exists
                    // causes a delete instead of a move.
                    string nomeArquivo = string.Format("{0}RET_BKP_{1}_{2}", DiretorioNFCeBackupRET, file.Name, file.CreationTime.ToString("yyyyMMdd_HHmmssfff"));
                    if (!File.Exists(nomeArquivo))
                    {
                        file.MoveTo(nomeArquivo);
                    }
                    else
                    {
                        file.Delete();
                    }
                }
                catch (IOException)
                {
                    // Tratar aqui para que não tentar processar arquivos que estão em uso
                    try
                    {
                        file.Delete();
                    }
                    catch (IOException)
                    {
                    }
                }
            }
        }

        private RetornoSefaz tratarRetornoArquivo(RetornoSefaz resultado, string arquivoXML)
        {
            // Only the first .RET is read. Its copy under the backup folder is overwritten on each
            // send of the same XML name.
            string nomeArquivo = this.diretorioNFCe.GetFiles("*.RET").First().FullName;
            if (!Directory.Exists(DiretorioNFCeBackupRET))
            {
                Directory.CreateDirectory(DiretorioNFCeBackupRET);
            }
            string pathBackupRET = string.Format("{0}RET_{1}", DiretorioNFCeBackupRET, arquivoXML);
            File.Copy(nomeArquivo, pathBackupRET, true);

            using (StreamReader retorno = new StreamReader(pathBackupRET, true))
            {
                resultado.ArquivoRET = retorno.ReadToEnd();
            }

            // Validar o resultado da comunicação com o Sefaz
            if (!string.IsNullOrWhiteSpace(resultado.ArquivoRET))
            {
                XmlDocument xmlDoc = new XmlDocument();
                // Without a resolver, external DTDs and entities in the return are not fetched.
                xmlDoc.XmlResolver = null;
                xmlDoc.LoadXml(resultado.ArquivoRET);

                XmlElement dadosSefaz = null;
                // Two root tag names are accepted; BnfRetData is used when present, otherwise
                // BnnRetData.
                if (xmlDoc.GetElementsByTagName("BnfRetData").Cast<XmlElement>().FirstOrDefault() == null)
                {
                    dadosSefaz = xmlDoc.GetElementsByTagName("BnnRetData").Cast<XmlElement>().FirstOrDefault();
                }
                else
                {
                    dadosSefaz = xmlDoc.GetElementsByTagName("BnfRetData").Cast<XmlElement>().FirstOrDefault();
                }

                if (dadosSefaz != null)
                {
                    XmlElement dadosRetorno = dadosSefaz.GetElementsByTagName("nCodRetornoSefaz").Cast<XmlElement>().FirstOrDefault();
                    if (dadosRetorno != null)
                    {
                        resultado.CodigoRetornoSefaz = dadosRetorno.InnerText;
                    }
                    dadosRetorno = dadosSefaz.GetElementsByTagName("xProtocolo").Cast<XmlElement>().FirstOrDefault();
                    if (dadosRetorno != null)
                    {
                        resultado.ProtocoloSefaz = dadosRetorno.InnerText;
                    }
                    dadosRetorno = dadosSefaz.GetElementsByTagName("dhContingencia").Cast<XmlElement>().FirstOrDefault();
                    if (dadosRetorno != null)
                    {
                        // An unparsable or differently formatted date is left as null.
                        resultado.DataEntradaContigencia = toDateTime(dadosRetorno.InnerText, "yyyy-MM-dd HH:mm:ss");
                    }
                    dadosRetorno = dadosSefaz.GetElementsByTagName("xMotivoContingencia").Cast<XmlElement>().FirstOrDefault();
                    if (dadosRetorno != null)
                    {
                        resultado.MotivoContigencia = dadosRetorno.InnerText;
                    }
                }

                if (resultado.CodigoRetornoSefaz == CODIGO_ERRO_CONTIGENCIA_MANUAL_FISCAMANAGER)
                {
                    resultado.MensagemErro = "Falha na conexão com o servidor do Sefaz.\nAtive o modo Offline no FiscalManager e tente novamente.";
                }
            }

            return resultado;
        }

        private RetornoSefaz tratarRetornoServico(RetornoSefaz resultado, string chaveAcesso)
        {
            ConsultaNotaFiscalManager retornoNotaFiscalManager = ObterStatusNotaFiscalManager(chaveAcesso);
            if (retornoNotaFiscalManager == null)
            {
                // A null service answer, such as an expired license or a web error, leaves the
                // code null.
                resultado.Sucesso = false;
            }
            else
            {
                resultado.CodigoRetornoSefaz = retornoNotaFiscalManager.status;
                resultado.ProtocoloSefaz = retornoNotaFiscalManager.recibo;
            }

            return resultado;
        }

        public DateTime? toDateTime(string dateValue, string pattern)
        {
            DateTime dataConvertida = new DateTime();
            // A null provider uses the current culture.
            if (DateTime.TryParseExact(dateValue, pattern, null, System.Globalization.DateTimeStyles.None, out dataConvertida))
            {
                return (DateTime?)dataConvertida;
            }
            else
            {
                return null;
            }
        }

        #endregion metodos internos

        #region Metodo e Propriedades do WatcherPath

        public void ConfigurarComunicaoFiscalManager()
        {
            // The watcher uses the folder configured in DiretorioNFCE.
            if (!Directory.Exists(DiretorioNFCE))
            {
                Directory.CreateDirectory(DiretorioNFCE);
            }
            m_RetornoFiscalManager = new ManualResetEvent(false);
            m_WatcherNFCePath = new FileSystemWatcher(DiretorioNFCE, "*.RET");
            m_WatcherNFCePath.Created += NotificarCriacaoArquivoRET;
            // Renamed and Changed also wake the wait, so a .RET written in steps or renamed into
            // place is not missed.
            m_WatcherNFCePath.Renamed += NotificarCriacaoArquivoRET;
            m_WatcherNFCePath.Changed += NotificarCriacaoArquivoRET;

            m_MonitoraRetornoServico = delegate(Object StateObj)
            {
                // The timer state is the access key; an empty key turns the poll into a no-op.
                if (!String.IsNullOrWhiteSpace(StateObj.ToString()))
                {
                    if (VerificarRetornoNotaPeloServico(StateObj.ToString()))
                    {
                        m_RetornoFiscalManager.Set();
                    }
                }
            };
        }

        private void NotificarCriacaoArquivoRET(object sender, FileSystemEventArgs e)
        {
            // The wait is released only once the service has closed the return file.
            while (File.Exists(e.FullPath))
            {
                try
                {
                    using (File.Open(e.FullPath, FileMode.Open, FileAccess.Read, FileShare.None))
                    {
                    }
                    m_RetornoFiscalManager.Set();
                    return;
                }
                catch (IOException)
                {
                    Thread.Sleep(100);
                }
            }
        }

        private bool VerificarRetornoNotaPeloServico(string chaveAcesso)
        {
            ConsultaNotaFiscalManager ResponseObject = ObterStatusNotaFiscalManager(chaveAcesso);
            // A status of "-1" or an empty status means the note has no answer yet.
            return ResponseObject != null && !String.IsNullOrWhiteSpace(ResponseObject.status) && ResponseObject.status != "-1";
        }

        #endregion Metodo e Propriedades do WatcherPath
    }

    public class RetornoSefaz
    {
        public bool Sucesso { get; set; }
        public bool EmitidaEmContigencia { get; set; }
        public string MensagemErro { get; set; }
        public string ArquivoRET { get; set; }
        public string CodigoRetornoSefaz { get; set; }
        public string ProtocoloSefaz { get; set; }
        public DateTime DataProtocoloSefaz { get; set; }
        public bool FiscalManagerEmContigencia { get; set; }
        public DateTime? DataEntradaContigencia { get; set; }
        public string MotivoContigencia { get; set; }
    }

    public class ResultadoEmissaoNFCe
    {
        public RetornoSefaz DadosSefaz { get; set; }
        public string ChaveAcesso { get; set; }
        public string NumeroSerie { get; set; }
        public int NumeroNota { get; set; }
        public NotaFiscalConsumidorEletronicaDTO NotaNFCe { get; set; }
    }

    public class ResultadoEventoNFCe
    {
        public RetornoSefaz DadosSefaz { get; set; }
    }

    public class StatusFiscalManager
    {
        public string result { get; set; }
    }
}
