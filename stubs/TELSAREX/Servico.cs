// Stands in for the vendor's licence web service (TELSAREXService.asmx, Service1, namespace
// http://tempuri.org/TELSAREXService/Service1) on this machine. It is a licence service, so it
// always refuses: AutenticaSistemaMisterChef answers with an ERRO text naming the series and
// computer it was asked for, and writes no licence. Other operations fault.
// Use: mono TELSAREX.exe <http prefix, e.g. http://127.0.0.1:8741/>
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace TELSAREX
{
    public static class Servico
    {
        const string Ns = "http://tempuri.org/TELSAREXService/Service1";
        const string Soap = "http://schemas.xmlsoap.org/soap/envelope/";

        public static void Main(string[] args)
        {
            Iniciar(args[0]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo)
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
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        static void Atender(HttpListenerContext contexto)
        {
            MemoryStream resposta = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(resposta, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartElement("soap", "Envelope", Soap);
                w.WriteStartElement("soap", "Body", Soap);
                try
                {
                    XElement operacao = XDocument.Load(contexto.Request.InputStream).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
                    Func<string, string> arg = nome => (string)operacao.Elements().FirstOrDefault(e => e.Name.LocalName == nome) ?? "";
                    string nome = operacao.Name.LocalName;
                    if (nome != "AutenticaSistemaMisterChef")
                        throw new NotSupportedException("Operação não atendida: " + nome);
                    w.WriteStartElement(nome + "Response", Ns);
                    w.WriteElementString(nome + "Result", Ns,
                        "ERRO: série " + arg("SerieMisterChef") + " computador " + arg("SerieComputador") + " sem licença liberada para este equipamento");
                }
                catch (Exception ex)
                {
                    contexto.Response.StatusCode = 500;
                    w.WriteStartElement("soap", "Fault", Soap);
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
