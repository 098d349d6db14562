// Stands in for the franchise's sales SOAP service (asmx "Service", namespace
// https://www.ixmenix.com/peldara/sales) that 018 EnviaCaixasNet posts its daily and weekly sales
// XML to, on 127.0.0.1: ReportDailySales and ReportWeeklySales read the DataSet XML sent (its
// SalesDetail rows), keep each report in a folder (one file per store, date and kind) and answer
// "TRUE"; a report that cannot be read, or has no sales row with its store and date, is answered
// with the reason, as the service answers a refused report. Other operations fault.
// Use: mono VendasFranquia.exe <http prefix, e.g. http://127.0.0.1:8733/> <reports folder>
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace VendasFranquia
{
    public static class Servico
    {
        const string Ns = "https://www.ixmenix.com/peldara/sales";

        public static void Main(string[] args)
        {
            Iniciar(args[0], args[1]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo, string pastaRelatorios)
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
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto, pastaRelatorios));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        // the report's answer: "TRUE" once it is kept, else why it is refused
        static string Receber(string tipo, string dados, string pastaRelatorios)
        {
            XDocument relatorio;
            try { relatorio = XDocument.Parse(dados); }
            catch (XmlException ex) { return "Invalid sales data: " + ex.Message; }
            XElement[] linhas = relatorio.Descendants("SalesDetail").ToArray();
            if (linhas.Length == 0) return "Invalid sales data: no SalesDetail";
            XElement primeira = linhas[0];
            string loja = (string)primeira.Element("StoreNumber") ?? "";
            string data = (string)primeira.Element("ReportingDate") ?? (string)primeira.Element("WeekStartDate") ?? "";
            if (loja == "" || data == "") return "Invalid sales data: StoreNumber and ReportingDate are required";
            foreach (char c in Path.GetInvalidFileNameChars()) data = data.Replace(c, '-');
            Directory.CreateDirectory(pastaRelatorios);
            File.WriteAllText(Path.Combine(pastaRelatorios, tipo + "-LJ" + loja + "-" + data + ".xml"), dados, Encoding.UTF8);
            return "TRUE";
        }

        static void Atender(HttpListenerContext contexto, string pastaRelatorios)
        {
            MemoryStream resposta = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(resposta, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/");
                w.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/");
                try
                {
                    XElement operacao = XDocument.Load(contexto.Request.InputStream).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
                    Func<string, string> arg = nome => (string)operacao.Elements().FirstOrDefault(e => e.Name.LocalName == nome) ?? "";
                    string nome = operacao.Name.LocalName;
                    string resultado;
                    if (nome == "ReportDailySales")
                        resultado = Receber("Daily", arg("DailySalesData"), pastaRelatorios);
                    else if (nome == "ReportWeeklySales")
                        resultado = Receber("Weekly", arg("WeeklySalesData"), pastaRelatorios);
                    else
                        throw new NotSupportedException("Operation not supported: " + nome);
                    w.WriteStartElement(nome + "Response", Ns);
                    w.WriteElementString(nome + "Result", Ns, resultado);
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
            contexto.Response.ContentType = "text/xml; charset=utf-8";
            contexto.Response.OutputStream.Write(resposta.GetBuffer(), 0, (int)resposta.Length);
            contexto.Response.Close();
        }
    }
}
