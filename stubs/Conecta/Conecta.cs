// Stands in for the "Conecta" web portal (www.portal.example) that MelneLix (037) signs in to: the
// portal is outside this machine, so this listener on 127.0.0.1 answers in its place, reached as
// the HTTP proxy a run sets (http_proxy). GET / is the portal's home page; GET /session/token with
// Basic authentication (a user and a password) opens a session and answers its token, the user's
// id and the tenant's id as JSON (ids derived from the user name, tenant from the part after @);
// GET /profile?token=... shows the profile of an open session. Any other request gets 401 or 404.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Text;
using System.Threading;

namespace Conecta
{
    public class Portal : IDisposable
    {
        private readonly TcpListener escuta;
        private readonly Dictionary<string, string> sessoes = new Dictionary<string, string>();

        /// <param name="porta">porta em 127.0.0.1, por exemplo 9012</param>
        public Portal(int porta)
        {
            escuta = new TcpListener(IPAddress.Loopback, porta);
            escuta.Start();
            new Thread(Aceitar) { IsBackground = true }.Start();
        }

        public void Dispose()
        {
            escuta.Stop();
        }

        private void Aceitar()
        {
            try
            {
                while (true)
                {
                    TcpClient cliente = escuta.AcceptTcpClient();
                    new Thread(() => Atender(cliente)) { IsBackground = true }.Start();
                }
            }
            catch (SocketException) { }
            catch (ObjectDisposedException) { }
        }

        private void Atender(TcpClient cliente)
        {
            using (cliente)
            using (NetworkStream rede = cliente.GetStream())
            {
                try
                {
                    var leitor = new StreamReader(rede, Encoding.ASCII);
                    string linha = leitor.ReadLine();
                    if (linha == null) return;
                    var cabecalhos = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                    for (string h = leitor.ReadLine(); !string.IsNullOrEmpty(h); h = leitor.ReadLine())
                    {
                        int p = h.IndexOf(':');
                        if (p > 0) cabecalhos[h.Substring(0, p).Trim()] = h.Substring(p + 1).Trim();
                    }
                    string[] partes = linha.Split(' ');
                    // through a proxy the request names the whole address
                    string alvo = partes.Length > 1 ? partes[1] : "/";
                    Uri uri = alvo.StartsWith("/") ? new Uri(new Uri("http://www.portal.example"), alvo) : new Uri(alvo);
                    string autorizacao;
                    cabecalhos.TryGetValue("Authorization", out autorizacao);
                    Responder(rede, partes[0], uri, autorizacao);
                }
                catch (IOException) { }
            }
        }

        private void Responder(Stream rede, string metodo, Uri uri, string autorizacao)
        {
            if (metodo != "GET" && metodo != "HEAD")
            {
                Enviar(rede, 405, "Method Not Allowed", "text/plain", "");
                return;
            }
            switch (uri.AbsolutePath)
            {
                case "/":
                    Enviar(rede, 200, "OK", "text/html", "<html><head><title>Conecta</title></head><body><h1>Conecta</h1></body></html>");
                    return;
                case "/session/token":
                    {
                        string usuario, senha;
                        if (!Credenciais(autorizacao, out usuario, out senha))
                        {
                            Enviar(rede, 401, "Unauthorized", "application/json", "{\"error\":\"unauthorized\"}");
                            return;
                        }
                        string token = Guid.NewGuid().ToString("N");
                        lock (sessoes) sessoes[token] = usuario;
                        int arroba = usuario.IndexOf('@');
                        string tenant = arroba >= 0 ? usuario.Substring(arroba + 1) : usuario;
                        Enviar(rede, 200, "OK", "application/json",
                            "{\"token\":\"" + token + "\",\"user_uuid\":\"" + Id("user:" + usuario) + "\",\"tenant_id\":\"" + Id("tenant:" + tenant) + "\"}");
                        return;
                    }
                case "/profile":
                    {
                        string token = System.Web.HttpUtility.ParseQueryString(uri.Query)["token"] ?? "";
                        string usuario;
                        lock (sessoes)
                            if (!sessoes.TryGetValue(token, out usuario))
                            {
                                Enviar(rede, 401, "Unauthorized", "text/plain", "");
                                return;
                            }
                        Enviar(rede, 200, "OK", "text/html", "<html><body><h1>" + WebUtility.HtmlEncode(usuario) + "</h1></body></html>");
                        return;
                    }
            }
            Enviar(rede, 404, "Not Found", "text/plain", "");
        }

        /// <summary>Basic authentication with a user and a password that are not empty.</summary>
        private static bool Credenciais(string autorizacao, out string usuario, out string senha)
        {
            usuario = senha = "";
            if (autorizacao == null || !autorizacao.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase)) return false;
            string texto;
            try { texto = Encoding.Default.GetString(Convert.FromBase64String(autorizacao.Substring(6).Trim())); }
            catch (FormatException) { return false; }
            int p = texto.IndexOf(':');
            if (p <= 0) return false;
            usuario = texto.Substring(0, p);
            senha = texto.Substring(p + 1);
            return usuario.Trim() != "" && senha.Trim() != "";
        }

        private static string Id(string texto)
        {
            using (MD5 md5 = MD5.Create())
                return new Guid(md5.ComputeHash(Encoding.UTF8.GetBytes(texto.ToLowerInvariant()))).ToString();
        }

        private static void Enviar(Stream rede, int codigo, string frase, string tipo, string corpo)
        {
            byte[] dados = Encoding.UTF8.GetBytes(corpo);
            byte[] cabecalho = Encoding.ASCII.GetBytes("HTTP/1.1 " + codigo + " " + frase + "\r\nContent-Type: " + tipo + "; charset=utf-8\r\nContent-Length: " + dados.Length + "\r\nConnection: close\r\n\r\n");
            rede.Write(cabecalho, 0, cabecalho.Length);
            rede.Write(dados, 0, dados.Length);
            rede.Flush();
        }

        /// <summary>Conecta.exe [porta, 9012]</summary>
        public static void Main(string[] args)
        {
            using (new Portal(args.Length > 0 ? int.Parse(args[0]) : 9012))
                Thread.Sleep(Timeout.Infinite);
        }
    }
}
