// Stand-in for SEFAZ's NF-e web services NfeConsulta2, NfeDownloadNF, NfeConsultaDest and
// RecepcaoEvento (SOAP 1.1 or 1.2 over HTTP on 127.0.0.1; the suite reads their URLs from the table
// [ConfiguracaoAmbienteNFe]): each answer is computed from the notes and events in NotasSefaz, and a
// key it does not hold is refused (cStat 217).
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace Sefaz
{
    public class ServicoSefaz : IDisposable
    {
        static readonly XNamespace NS = NotasSefaz.NS;
        static readonly Dictionary<string, string> OPERACOES = new Dictionary<string, string>
        {
            { "NfeConsulta2", "nfeConsultaNF2" }, { "NfeDownloadNF", "nfeDownloadNF" },
            { "NfeConsultaDest", "nfeConsultaNFDest" }, { "RecepcaoEvento", "nfeRecepcaoEvento" }
        };
        readonly HttpListener http = new HttpListener();
        readonly NotasSefaz notas;

        /// <param name="prefixo">por exemplo http://127.0.0.1:9011/</param>
        public ServicoSefaz(string prefixo, NotasSefaz notas)
        {
            this.notas = notas;
            http.Prefixes.Add(prefixo);
            http.Start();
            http.BeginGetContext(Receber, null);
        }

        public void Dispose()
        {
            http.Close();
        }

        void Receber(IAsyncResult pedido)
        {
            try
            {
                HttpListenerContext contexto = http.EndGetContext(pedido);
                http.BeginGetContext(Receber, null);
                Atender(contexto);
            }
            catch (Exception)
            {
                // closed, or a request that is not SOAP
            }
        }

        void Atender(HttpListenerContext contexto)
        {
            using (var resposta = contexto.Response)
            {
                XElement envelope = XElement.Load(contexto.Request.InputStream);
                XNamespace soap = envelope.Name.Namespace;
                XElement dados = envelope.Element(soap + "Body")?.Elements().FirstOrDefault();
                // the service is named by the address (.../NfeConsulta2.asmx), as SEFAZ publishes one address per service
                string servico = System.IO.Path.GetFileNameWithoutExtension(contexto.Request.Url.AbsolutePath);
                XElement pedido = dados?.Elements().FirstOrDefault();
                XElement retorno = pedido == null || !OPERACOES.ContainsKey(servico) ? null
                    : servico == "NfeConsulta2" ? Consultar(pedido) : servico == "NfeDownloadNF" ? Baixar(pedido)
                    : servico == "NfeConsultaDest" ? ConsultarDestinatario(pedido) : ReceberEventos(pedido);
                if (retorno == null)
                {
                    resposta.StatusCode = 404;
                    return;
                }
                XNamespace wsdl = "http://www.portalfiscal.inf.br/nfe/wsdl/" + servico;
                var saida = new XElement(soap + "Envelope", new XElement(soap + "Header", envelope.Element(soap + "Header")?.Elements()),
                    new XElement(soap + "Body", new XElement(wsdl + (OPERACOES[servico] + "Result"), retorno)));
                resposta.ContentType = (soap == "http://www.w3.org/2003/05/soap-envelope" ? "application/soap+xml" : "text/xml") + "; charset=utf-8";
                byte[] corpo = new System.Text.UTF8Encoding(false).GetBytes(saida.ToString(SaveOptions.DisableFormatting));
                resposta.OutputStream.Write(corpo, 0, corpo.Length);
            }
        }

        XElement Ret(string nome, string versao, XElement pedido, string cStat, string xMotivo, params object[] conteudo)
        {
            return new XElement(NS + nome, new XAttribute("versao", versao), new XElement(NS + "tpAmb", NotasSefaz.Texto(pedido, "tpAmb")),
                new XElement(NS + "verAplic", "Sefaz"), new XElement(NS + "cStat", cStat), new XElement(NS + "xMotivo", xMotivo), conteudo);
        }

        XElement Consultar(XElement pedido)
        {
            string chave = NotasSefaz.Texto(pedido, "chNFe");
            XElement nota = notas.Nota(chave), cancelamento = notas.Evento(chave, "110111");
            if (nota == null)
                return Ret("retConsSitNFe", "3.10", pedido, "217", "Rejeição: NF-e não consta na base de dados da SEFAZ", new XElement(NS + "chNFe", chave));
            return Ret("retConsSitNFe", "3.10", pedido, cancelamento == null ? "100" : "101",
                cancelamento == null ? "Autorizado o uso da NF-e" : "Cancelamento de NF-e homologado",
                new XElement(NS + "cUF", chave.Substring(0, 2)), new XElement(NS + "dhRecbto", NotasSefaz.Agora()), new XElement(NS + "chNFe", chave),
                nota.Element(NS + "protNFe"), cancelamento);
        }

        XElement Baixar(XElement pedido)
        {
            string chave = NotasSefaz.Texto(pedido, "chNFe");
            XElement nota = notas.Nota(chave);
            XElement destinatario = nota?.Descendants(NS + "dest").FirstOrDefault();
            object[] retNFe = nota == null ? new object[] { "217", "Rejeição: NF-e não consta na base de dados da SEFAZ" }
                : (string)destinatario?.Element(NS + "CNPJ") != NotasSefaz.Texto(pedido, "CNPJ") ? new object[] { "641", "Rejeição: NF-e indisponível para o CNPJ solicitante" }
                : new object[] { "140", "Download disponibilizado", new XElement(NS + "procNFe", nota) };
            return Ret("retDownloadNFe", "1.00", pedido, "139", "Pedido de Download processado", new XElement(NS + "dhResp", NotasSefaz.Agora()),
                new XElement(NS + "retNFe", new XElement(NS + "chNFe", chave), new XElement(NS + "cStat", retNFe[0]), new XElement(NS + "xMotivo", retNFe[1]), retNFe.Skip(2)));
        }

        XElement ConsultarDestinatario(XElement pedido)
        {
            int ultimo;
            int.TryParse(NotasSefaz.Texto(pedido, "ultNSU"), out ultimo);
            var achadas = notas.Notas().Select((n, i) => new { n, nsu = i + 1 }).Where(a => a.nsu > ultimo
                && (string)a.n.Descendants(NS + "dest").Elements(NS + "CNPJ").FirstOrDefault() == NotasSefaz.Texto(pedido, "CNPJ")).ToList();
            var resumos = achadas.Select(a =>
            {
                XElement inf = a.n.Descendants(NS + "infNFe").First(), emit = inf.Element(NS + "emit"), prot = a.n.Element(NS + "protNFe");
                string chave = NotasSefaz.Texto(prot, "chNFe");
                return new XElement(NS + "ret", new XElement(NS + "resNFe", new XAttribute("NSU", a.nsu), new XElement(NS + "chNFe", chave),
                    new XElement(NS + "CNPJ", NotasSefaz.Texto(emit, "CNPJ")), new XElement(NS + "xNome", NotasSefaz.Texto(emit, "xNome")),
                    new XElement(NS + "IE", NotasSefaz.Texto(emit, "IE")), new XElement(NS + "dEmi", NotasSefaz.Texto(inf, "dhEmi").PadRight(10).Substring(0, 10).Trim()),
                    new XElement(NS + "tpNF", NotasSefaz.Texto(inf, "tpNF")), new XElement(NS + "vNF", NotasSefaz.Texto(inf, "vNF")),
                    new XElement(NS + "digVal", NotasSefaz.Texto(prot, "digVal")), new XElement(NS + "dhRecbto", NotasSefaz.Texto(prot, "dhRecbto")),
                    new XElement(NS + "cSitNFe", notas.Evento(chave, "110111") == null ? 1 : 3), new XElement(NS + "cSitConf", 0)));
            });
            return Ret("retConsNFeDest", "1.01", pedido, achadas.Count == 0 ? "137" : "138",
                achadas.Count == 0 ? "Nenhum documento localizado para o destinatário" : "Documento localizado para o destinatário",
                new XElement(NS + "dhResp", NotasSefaz.Agora()), new XElement(NS + "indCont", 0),
                new XElement(NS + "ultNSU", achadas.Count == 0 ? ultimo : achadas.Last().nsu), resumos);
        }

        XElement ReceberEventos(XElement pedido)
        {
            var documento = new XmlDocument { PreserveWhitespace = true };
            documento.LoadXml(pedido.ToString(SaveOptions.DisableFormatting));
            var retornos = documento.DocumentElement.GetElementsByTagName("evento", NS.NamespaceName).OfType<XmlElement>()
                .Select(e => notas.RetEvento(XElement.Parse(e.OuterXml), notas.RegistrarEvento(e))).ToList();
            return Ret("retEnvEvento", "1.00", pedido, "128", "Lote de Evento Processado", new XElement(NS + "idLote", NotasSefaz.Texto(pedido, "idLote")),
                new XElement(NS + "cOrgao", NotasSefaz.Texto(pedido, "cOrgao")), retornos);
        }

        /// <summary>Sefaz.exe [prefixo http://127.0.0.1:9011/] [pasta das notas] [NF-e assinadas a autorizar ao iniciar...]</summary>
        public static void Main(string[] args)
        {
            var notas = new NotasSefaz(args.Length > 1 ? args[1] : "Sefaz");
            foreach (string arquivo in args.Skip(2))
            {
                var nfe = new XmlDocument { PreserveWhitespace = true };
                nfe.Load(arquivo);
                Retorno r = notas.Autorizar(nfe);
                Console.WriteLine("{0}: {1} {2}", arquivo, r.cStat, r.xMotivo);
            }
            using (new ServicoSefaz(args.Length > 0 ? args[0] : "http://127.0.0.1:9011/", notas))
            {
                Thread.Sleep(Timeout.Infinite);
            }
        }
    }
}
