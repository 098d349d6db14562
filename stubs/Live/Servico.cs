// Stands in for the Live SOAP service (asmx "Live", namespace http://tempuri.org/ServiceLive/Live)
// that 052 Live sends each receipt to, on 127.0.0.1 (the address 052's Live.exe.config gives):
// TablesCupomGeral reads the DataSet sent (the receipt's tables: cash, products, commissions,
// discounts, withdrawals, vouchers and the open totals), keeps it in a folder (one file per
// licence, store and receipt) and answers true; a DataSet that cannot be read, or holds no
// receipt number, is answered false, as the service answers a receipt it did not take. Other
// operations fault.
// Use: mono ServicoLive.exe <http prefix, e.g. http://127.0.0.1:8744/> <receipts folder>
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace ServicoLive
{
    public static class Servico
    {
        const string Ns = "http://tempuri.org/ServiceLive/Live";

        public static void Main(string[] args)
        {
            Iniciar(args[0], args[1]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo, string pastaCupons)
        {
            HttpListener listener = new HttpListener();
            listener.Prefixes.Add(prefixo);
            listener.Start();
            new Thread(() =>
            {
                while (listener.IsListening)
                {
                    HttpListenerContext contexto;
                    try { contexto = listener.GetContext(); } catch (Exception) { return; }
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto, pastaCupons));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        // the receipt's answer: true once it is kept
        static bool Receber(XElement dsC, string serie, string cancelado, string loja, string pastaCupons)
        {
            DataSet ds = new DataSet();
            try
            {
                XElement esquema = dsC.Elements().FirstOrDefault(e => e.Name.LocalName == "schema");
                XElement diffgram = dsC.Elements().FirstOrDefault(e => e.Name.LocalName == "diffgram");
                if (esquema == null || diffgram == null) return false;
                ds.ReadXmlSchema(esquema.CreateReader());
                ds.ReadXml(diffgram.CreateReader(), XmlReadMode.DiffGram);
            }
            catch (Exception) { return false; }
            DataTable caixa = ds.Tables.Cast<DataTable>().FirstOrDefault(t => t.Columns.Contains("Nº Cupom") && t.Rows.Count > 0);
            if (caixa == null) return false;
            string cupom = Convert.ToString(caixa.Rows[0]["Nº Cupom"]);
            string nome = serie + "-LJ" + loja + "-CP" + cupom + (cancelado == "true" ? "-CANCELADO" : "");
            foreach (char c in Path.GetInvalidFileNameChars()) nome = nome.Replace(c, '-');
            Directory.CreateDirectory(pastaCupons);
            ds.WriteXml(Path.Combine(pastaCupons, nome + ".xml"), XmlWriteMode.WriteSchema);
            return true;
        }

        static void Atender(HttpListenerContext contexto, string pastaCupons)
        {
            MemoryStream resposta = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(resposta, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/");
                w.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/");
                try
                {
                    XElement operacao = XDocument.Load(contexto.Request.InputStream).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
                    Func<string, XElement> arg = nome => operacao.Elements().FirstOrDefault(e => e.Name.LocalName == nome) ?? new XElement(nome);
                    string nome = operacao.Name.LocalName;
                    if (nome != "TablesCupomGeral")
                        throw new NotSupportedException("Operation not supported: " + nome);
                    bool resultado = Receber(arg("dsC"), (string)arg("NumeroSerie"), (string)arg("CupomDel"), (string)arg("itemLoja"), pastaCupons);
                    w.WriteStartElement(nome + "Response", Ns);
                    w.WriteElementString(nome + "Result", Ns, resultado ? "true" : "false");
                }
                catch (Exception ex)
                {
                    contexto.Response.StatusCode = 500;
                    w.WriteStartElement("soap", "Fault", "http://schemas.xmlsoap.org/soap/envelope/");
                    w.WriteElementString("faultcode", "soap:Server");
                    w.WriteElementString("faultstring", ex.Message);
                }
                w.WriteEndDocument();
            }
            // each answer closes its connection: a second request kept alive on the same one was seen left unanswered
            contexto.Response.KeepAlive = false;
            contexto.Response.ContentType = "text/xml; charset=utf-8";
            contexto.Response.OutputStream.Write(resposta.GetBuffer(), 0, (int)resposta.Length);
            contexto.Response.Close();
        }
    }
}
