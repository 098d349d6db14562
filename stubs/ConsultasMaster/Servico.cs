// Stands in for the central "consultasmaster" SOAP service (asmx, namespace
// http://tempuri.org/ServicoMaster/consultasmaster) on 127.0.0.1: RetonaConsultaPeltebex runs the
// query on the central database named in the request (a database of the SQL Server stand-in) and
// answers the DataSet as the asmx does (schema and diffgram), which also answers the menu version
// probe; RetonaConsulta runs the command it is sent on the support database the caller signs in
// to (its Login, "masternet": MASTERNET, database/SUPORTE.sql) and RetonaConsultaUsuario answers
// that database's user of the login and password given (UsuariosSelect); EnviaEmail accepts the
// mail into a folder, one file per mail. Other operations fault.
// Use: mono ConsultasMaster.exe <http prefix, e.g. http://127.0.0.1:8731/> <SQL server> <mail folder>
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

namespace ConsultasMaster
{
    public static class Servico
    {
        const string Ns = "http://tempuri.org/ServicoMaster/consultasmaster";

        public static void Main(string[] args)
        {
            Iniciar(args[0], args[1], args[2]);
            Thread.Sleep(Timeout.Infinite);
        }

        public static HttpListener Iniciar(string prefixo, string servidorSql, string pastaEmails)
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
                    ThreadPool.QueueUserWorkItem(_ => Atender(contexto, servidorSql, pastaEmails));
                }
            }) { IsBackground = true }.Start();
            return listener;
        }

        static void Atender(HttpListenerContext contexto, string servidorSql, string pastaEmails)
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
                    if (nome == "RetonaConsultaPeltebex" || nome == "RetonaConsulta" || nome == "RetonaConsultaUsuario")
                    {
                        DataSet ds = new DataSet("NewDataSet");
                        string banco = nome == "RetonaConsultaPeltebex" ? arg("Banco") : arg("Login");
                        string conexao = "data source=" + servidorSql + ";database=" + banco + ";UID=sa;pwd=;Pooling=false";
                        using (SqlDataAdapter adapter = new SqlDataAdapter(nome == "RetonaConsultaPeltebex" ? arg("QueryCmd") : arg("consulta"), conexao))
                        {
                            if (nome == "RetonaConsultaUsuario")
                            {
                                adapter.SelectCommand.CommandText = "UsuariosSelect";
                                adapter.SelectCommand.CommandType = CommandType.StoredProcedure;
                                adapter.SelectCommand.Parameters.AddWithValue("@Login", arg("LoginSistema"));
                                adapter.SelectCommand.Parameters.AddWithValue("@Senha", arg("SenhaSistema"));
                            }
                            adapter.Fill(ds);
                        }
                        w.WriteStartElement(nome + "Response", Ns);
                        w.WriteStartElement(nome + "Result", Ns);
                        ds.WriteXmlSchema(w);
                        ds.WriteXml(w, XmlWriteMode.DiffGram);
                    }
                    else if (nome == "EnviaEmail")
                    {
                        Directory.CreateDirectory(pastaEmails);
                        File.WriteAllText(Path.Combine(pastaEmails, DateTime.Now.ToString("yyyyMMddHHmmssfff") + Guid.NewGuid().ToString("N").Substring(0, 6) + ".eml"),
                            "From: " + arg("Remetente") + "\r\nTo: " + arg("Destino") + "\r\nSubject: " + arg("Assunto") + "\r\nX-Anexo: " + arg("Anexo") +
                            "\r\nContent-Type: text/html; charset=utf-8\r\n\r\n" + arg("Texto"), Encoding.UTF8);
                        w.WriteStartElement(nome + "Response", Ns);
                        w.WriteElementString(nome + "Result", Ns, "true");
                    }
                    else
                        throw new NotSupportedException("Operação não atendida: " + nome);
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
