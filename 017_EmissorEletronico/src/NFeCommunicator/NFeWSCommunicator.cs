using EmissorEletronico.Common.Evento;
using EmissorEletronico.Enum;
using EmissorEletronico.NFeConsultaProtocolo;
using EmissorEletronico.NFeDownloadNF;
using EmissorEletronico.Util;
using RenroNex.Helpers;
using System;
using System.Collections.Generic;
using System.Linq;
using System.ServiceModel;
using System.ServiceModel.Channels;
using System.Text;
using System.Xml;

namespace EmissorEletronico.NFeCommunicator
{
    /// <summary>
    /// Comunicação com os web services da NF-e na Sefaz (consulta de protocolo e download), pelas
    /// URLs de ConfiguracaoAmbiente da UF e do ambiente informados.
    /// </summary>
    public class NFeWSCommunicator
    {
        private const string VERSAO_DADOS_CONSULTA_PROTOCOLO = "3.10";
        private const string VERSAO_DADOS_DOWNLOAD = "1.00";

        private readonly string m_NomeCertificado;

        public NFeWSCommunicator(string nomeCertificado)
        {
            m_NomeCertificado = nomeCertificado;
            ConfiguracaoAmbiente = new List<NFeConfiguracaoAmbienteServico>();
        }

        public AmbienteEnum Ambiente { get; set; }

        /// <summary>URL de cada UF e ambiente; sem Servico, a URL é a base onde fica "Servico.asmx".</summary>
        public List<NFeConfiguracaoAmbienteServico> ConfiguracaoAmbiente { get; set; }

        private XmlNFeEvento EmissorEvento
        {
            get { return new XmlNFeEvento { Ambiente = Ambiente }; }
        }

        public RetornoConsultaProtocolo ConsultaProtocolo(ConsultaProtocoloDTO consulta)
        {
            string url = obterUrl(consulta.CodigoIBGEUF, "NfeConsulta2");
            var cliente = new NfeConsulta2Soap12Client(criarBinding(url, MessageVersion.Soap12), new EndpointAddress(url));
            var cabecalho = new NFeConsultaProtocolo.nfeCabecMsg { cUF = consulta.CodigoIBGEUF.ToString(), versaoDados = VERSAO_DADOS_CONSULTA_PROTOCOLO };
            XmlElement retorno = chamar(cliente, url, () => cliente.nfeConsultaNF2(cabecalho, EmissorEvento.CriarXML(consulta).DocumentElement));

            return new RetornoConsultaProtocolo { CodigoStatus = lerInteiro(retorno, "cStat"), DescricaoStatus = lerTexto(retorno, "xMotivo") };
        }

        public RetornoDownload DownloadNFe(DownloadNFeDTO download)
        {
            string url = obterUrl(download.CodigoIBGEUF, "NfeDownloadNF");
            var cliente = new NfeDownloadNFSoapClient(criarBinding(url, MessageVersion.Soap11), new EndpointAddress(url));
            var cabecalho = new NFeDownloadNF.nfeCabecMsg { cUF = download.CodigoIBGEUF.ToString(), versaoDados = VERSAO_DADOS_DOWNLOAD };
            XmlElement retorno = chamar(cliente, url, () => cliente.nfeDownloadNF(cabecalho, EmissorEvento.CriarXML(download).DocumentElement));

            var resultado = new RetornoDownload { CodigoStatus = lerInteiro(retorno, "cStat"), DescricaoStatus = lerTexto(retorno, "xMotivo") };
            XmlElement retNFe = filho(retorno, "retNFe");
            if (retNFe != null)
            {
                resultado.NFeDownload = new RetornoNFeDownload { ChaveAcesso = lerTexto(retNFe, "chNFe"), CodigoStatus = lerInteiro(retNFe, "cStat"), DescricaoStatus = lerTexto(retNFe, "xMotivo") };
                XmlElement nfeProc = filho(filho(retNFe, "procNFe"), "nfeProc");
                if (nfeProc != null)
                {
                    resultado.NFeDownload.Nota = new XmlDocument();
                    resultado.NFeDownload.Nota.AppendChild(resultado.NFeDownload.Nota.ImportNode(nfeProc, true));
                }
            }
            return resultado;
        }

        private string obterUrl(int codigoIBGEUF, string servico)
        {
            var configuracao = ConfiguracaoAmbiente.FirstOrDefault(c => c.CodigoIBGEUF == codigoIBGEUF && c.Ambiente == Ambiente && (c.Servico == null || c.Servico == servico));
            if (configuracao == null)
            {
                throw new EndpointNotFoundException(string.Format("Serviço {0} da NF-e não configurado para a UF {1} ({2}).", servico, codigoIBGEUF, Ambiente));
            }
            return configuracao.Servico == null ? string.Format("{0}/{1}.asmx", configuracao.Url.TrimEnd('/'), servico) : configuracao.Url;
        }

        /// <summary>SOAP sem WS-Addressing; em https o certificado da loja autentica o cliente.</summary>
        private static Binding criarBinding(string url, MessageVersion versao)
        {
            HttpTransportBindingElement transporte = url.StartsWith("https", StringComparison.OrdinalIgnoreCase)
                ? new HttpsTransportBindingElement { RequireClientCertificate = true } : new HttpTransportBindingElement();
            transporte.MaxReceivedMessageSize = int.MaxValue;
            return new CustomBinding(new TextMessageEncodingBindingElement(versao, Encoding.UTF8), transporte);
        }

        /// <summary>
        /// Fecha o cliente depois da resposta e o aborta numa falha, para que a exceção original chegue ao
        /// chamador. Devolve o retorno da Sefaz (ret...), também quando vem dentro do elemento ...Result.
        /// </summary>
        private XmlElement chamar<T>(ClientBase<T> cliente, string url, Func<XmlNode> operacao) where T : class
        {
            try
            {
                if (url.StartsWith("https", StringComparison.OrdinalIgnoreCase))
                {
                    cliente.ClientCredentials.ClientCertificate.Certificate = X509StoreHelper.ObterCertificado(m_NomeCertificado);
                }
                var retorno = operacao() as XmlElement;
                cliente.Close();
                return retorno != null && retorno.LocalName.EndsWith("Result") ? retorno.ChildNodes.OfType<XmlElement>().FirstOrDefault() : retorno;
            }
            catch
            {
                cliente.Abort();
                throw;
            }
        }

        private static XmlElement filho(XmlElement elemento, string nome)
        {
            return elemento == null ? null : elemento.ChildNodes.OfType<XmlElement>().FirstOrDefault(e => e.LocalName == nome);
        }

        private static string lerTexto(XmlElement elemento, string nome)
        {
            XmlElement valor = filho(elemento, nome);
            return valor == null ? null : valor.InnerText;
        }

        private static int lerInteiro(XmlElement elemento, string nome)
        {
            int valor;
            int.TryParse(lerTexto(elemento, nome), out valor);
            return valor;
        }
    }

    public class RetornoConsultaProtocolo
    {
        public int CodigoStatus { get; set; }
        public string DescricaoStatus { get; set; }
    }

    public class RetornoDownload
    {
        public int CodigoStatus { get; set; }
        public string DescricaoStatus { get; set; }
        public RetornoNFeDownload NFeDownload { get; set; }
    }

    public class RetornoNFeDownload
    {
        public string ChaveAcesso { get; set; }
        public int CodigoStatus { get; set; }
        public string DescricaoStatus { get; set; }
        /// <summary>nfeProc da nota baixada.</summary>
        public XmlDocument Nota { get; set; }
    }
}
