// Stands in for the central delivery web service "Servico2" (asmx, namespace
// http://tempuri.org/ServicoMisterChefNetNovo/Servico2) that the stores reach at misterchefnet.ini
// [Webservice] URL (ClassesMisterChefNet.ServicoWebRemoto1): Retorna_Selecao_1_18 runs the command
// it is sent on the central database (a database of the SQL Server stand-in) and answers the
// DataSet as the asmx does (schema and diffgram); a command that returns no rows answers an empty
// DataSet. When the service is started with a user, the store's user and password must be the
// ones it was started with. Other operations fault.
// Use: mono Servico2.exe <http prefix, e.g. http://127.0.0.1:8732/misterchefnetwebservice/> <SQL server> <central database> <user> <password>
using System;
using System.Data;
using System.Data.SqlClient;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace Servico2
{
    public static class Servico
    {
        const string Ns = "http://tempuri.org/ServicoMisterChefNetNovo/Servico2";

        public static void Main(string[] args)
        {
            Iniciar(args[0], args[1], args[2], args[3], args.Length > 4 ? args[4] : "");
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo, string servidorSql, string banco, string usuario, string senha)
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
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto, servidorSql, banco, usuario, senha));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        static void Atender(HttpListenerContext contexto, string servidorSql, string banco, string usuario, string senha)
        {
            XElement operacao = XDocument.Load(contexto.Request.InputStream).Descendants().First(e => e.Name.LocalName == "Body").Elements().First();
            Func<string, string> arg = nome => (string)operacao.Elements().FirstOrDefault(e => e.Name.LocalName == nome) ?? "";
            MemoryStream resposta = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(resposta, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/");
                w.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/");
                try
                {
                    string nome = operacao.Name.LocalName;
                    if (nome != "Retorna_Selecao_1_18")
                        throw new NotSupportedException("Operação não atendida: " + nome);
                    if (usuario != "" && (arg("Usuario") != usuario || arg("Password") != senha))
                        throw new UnauthorizedAccessException("Usuário ou senha inválidos para a loja " + arg("Loja"));
                    DataSet ds = new DataSet("NewDataSet");
                    string conexao = "data source=" + servidorSql + ";database=" + banco + ";UID=sa;pwd=;Pooling=false";
                    using (SqlDataAdapter adapter = new SqlDataAdapter(arg("ComandoSQL"), conexao))
                        adapter.Fill(ds);
                    w.WriteStartElement(nome + "Response", Ns);
                    w.WriteStartElement(nome + "Result", Ns);
                    ds.WriteXmlSchema(w);
                    ds.WriteXml(w, XmlWriteMode.DiffGram);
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
