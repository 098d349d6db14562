// Stands in for the vendor's Fidelidade Web loyalty service (WCF IFidelidade over BasicHttpBinding,
// SOAP 1.1, namespace http://tempuri.org/) that 054's sale screens reach at the store's setting
// [ConfiguracoesFidelidadeWEB].[EnderecoServico], here http://127.0.0.1:<port>/...: the operations
// 054 calls. RecebePonto keeps a sale's points for its CPF (refused: another token, no CPF, no
// points, or a sale already received); ConsultaSaldo answers the CPF's balance from the points
// it holds (gained, redeemed, balance, the points expiring in 30 days and the first expiry);
// CancelaPonto cancels the points of a sale it holds; VerificaPontoSeEstaResgatado tells whether
// the balance no longer covers that sale's points (they were spent). A call with another token
// than the one the service was started with is a fault, as the service refuses an unknown store.
// The points are kept in <folder>/pontos.txt, one line per sale. Other operations fault.
// Use: mono FidelidadeWeb.exe <http prefix, e.g. http://127.0.0.1:8751/> <token> <folder>
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace FidelidadeWeb
{
    public static class Servico
    {
        const string Ns = "http://tempuri.org/";
        const string NsDados = "http://schemas.datacontract.org/2004/07/DravedexFidelidadeWeb.DataMembers";
        static readonly object trava = new object();

        // one sale's points: CPF, sale, points, validity, status (1 Compra, 5 Cancelado)
        class Ponto
        {
            public string Cpf; public Guid Venda; public int Quantidade; public DateTime? Validade; public int Status;
            public string Linha() => string.Join("\t", Cpf, Venda, Quantidade, Validade?.ToString("s") ?? "", Status);
            public static Ponto De(string linha)
            {
                string[] c = linha.Split('\t');
                return new Ponto { Cpf = c[0], Venda = Guid.Parse(c[1]), Quantidade = int.Parse(c[2]), Validade = c[3] == "" ? (DateTime?)null : DateTime.Parse(c[3], CultureInfo.InvariantCulture), Status = int.Parse(c[4]) };
            }
        }

        public static void Main(string[] args)
        {
            Iniciar(args[0], args[1], args[2]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo, string token, string pasta)
        {
            Directory.CreateDirectory(pasta);
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add(prefixo);
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    HttpListenerContext contexto;
                    try { contexto = listener.GetContext(); } catch (Exception) { return; }
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto, token, Path.Combine(pasta, "pontos.txt")));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        static List<Ponto> Ler(string arquivo) =>
            File.Exists(arquivo) ? File.ReadAllLines(arquivo).Where(l => l != "").Select(Ponto.De).ToList() : new List<Ponto>();

        static void Gravar(string arquivo, List<Ponto> pontos) => File.WriteAllLines(arquivo, pontos.Select(p => p.Linha()));

        static string Campo(XElement e, string nome) => (string)e?.Elements().FirstOrDefault(x => x.Name.LocalName == nome);

        static void Atender(HttpListenerContext contexto, string token, string arquivo)
        {
            XNamespace soap = "http://schemas.xmlsoap.org/soap/envelope/", ns = Ns, dados = NsDados, xsi = "http://www.w3.org/2001/XMLSchema-instance";
            XElement corpo;
            try
            {
                XElement operacao = XDocument.Load(contexto.Request.InputStream).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
                string nome = operacao.Name.LocalName;
                if (Campo(operacao, "token") != token) throw new InvalidOperationException("Token inválido");
                XElement resultado = new XElement(ns + (nome + "Result"));
                lock (trava)
                {
                    List<Ponto> pontos = Ler(arquivo);
                    switch (nome)
                    {
                        case "RecebePonto":
                            {
                                XElement p = operacao.Elements().First(e => e.Name.LocalName == "ponto");
                                string cpf = Campo(p, "Cpf");
                                int quantidade = int.Parse(Campo(p, "QuantidadePonto") ?? "0");
                                Guid venda = Guid.Parse(Campo(p, "GuidVenda") ?? Guid.Empty.ToString());
                                string validade = Campo(p, "DataValidade");
                                bool aceito = !string.IsNullOrWhiteSpace(cpf) && quantidade > 0 && !pontos.Any(x => x.Venda == venda);
                                if (aceito)
                                {
                                    pontos.Add(new Ponto { Cpf = cpf, Venda = venda, Quantidade = quantidade, Validade = string.IsNullOrEmpty(validade) ? (DateTime?)null : XmlConvert.ToDateTime(validade, XmlDateTimeSerializationMode.Unspecified), Status = 1 });
                                    Gravar(arquivo, pontos);
                                }
                                resultado.Value = aceito ? "true" : "false";
                                break;
                            }
                        case "ConsultaSaldo":
                            {
                                string cpf = Campo(operacao, "cpf");
                                List<Ponto> validos = pontos.Where(x => x.Cpf == cpf && x.Status == 1).ToList();
                                int ganho = validos.Where(x => x.Quantidade > 0).Sum(x => x.Quantidade);
                                int resgate = -validos.Where(x => x.Quantidade < 0).Sum(x => x.Quantidade);
                                DateTime? primeira = validos.Where(x => x.Quantidade > 0 && x.Validade >= DateTime.Today).Min(x => x.Validade);
                                int aVencer = validos.Where(x => x.Quantidade > 0 && x.Validade >= DateTime.Today && x.Validade < DateTime.Today.AddDays(30)).Sum(x => x.Quantidade);
                                // the members in the data contract's order
                                resultado.Add(new XAttribute(XNamespace.Xmlns + "a", NsDados), new XAttribute(XNamespace.Xmlns + "i", xsi.NamespaceName),
                                    primeira == null ? new XElement(dados + "DataValidade", new XAttribute(xsi + "nil", "true")) : new XElement(dados + "DataValidade", XmlConvert.ToString(primeira.Value, XmlDateTimeSerializationMode.Unspecified)),
                                    new XElement(dados + "QuantidadePontoGanho", ganho),
                                    new XElement(dados + "QuantidadePontoResgate", resgate),
                                    new XElement(dados + "SaldoAVencer", Math.Min(aVencer, ganho - resgate)),
                                    new XElement(dados + "SaldoAtual", ganho - resgate));
                                break;
                            }
                        case "CancelaPonto":
                            {
                                Guid venda = Guid.Parse(Campo(operacao, "guidVenda"));
                                Ponto p = pontos.FirstOrDefault(x => x.Venda == venda && x.Status == 1);
                                if (p != null) { p.Status = 5; Gravar(arquivo, pontos); }
                                resultado.Value = p != null ? "true" : "false";
                                break;
                            }
                        case "VerificaPontoSeEstaResgatado":
                            {
                                Guid venda = Guid.Parse(Campo(operacao, "guidVenda"));
                                Ponto p = pontos.FirstOrDefault(x => x.Venda == venda && x.Status == 1);
                                int saldo = p == null ? 0 : pontos.Where(x => x.Cpf == p.Cpf && x.Status == 1).Sum(x => x.Quantidade);
                                resultado.Value = p != null && saldo < p.Quantidade ? "true" : "false";
                                break;
                            }
                        default:
                            throw new NotSupportedException("Operation not supported: " + nome);
                    }
                }
                corpo = new XElement(ns + (nome + "Response"), resultado);
            }
            catch (Exception ex)
            {
                contexto.Response.StatusCode = 500;
                corpo = new XElement(soap + "Fault", new XElement("faultcode", "s:Server"), new XElement("faultstring", ex.Message));
            }
            XElement envelope = new XElement(soap + "Envelope", new XAttribute(XNamespace.Xmlns + "s", soap.NamespaceName), new XElement(soap + "Body", corpo));
            byte[] bytes = new UTF8Encoding(false).GetBytes(envelope.ToString(SaveOptions.DisableFormatting));
            contexto.Response.ContentType = "text/xml; charset=utf-8";
            // each answer closes its connection: no idle connection left for the client to reuse
            contexto.Response.KeepAlive = false;
            contexto.Response.OutputStream.Write(bytes, 0, bytes.Length);
            contexto.Response.Close();
        }
    }
}
