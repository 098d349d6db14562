using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace RenroNex.Tests
{
    /// <summary>
    /// HTTP server on 127.0.0.1 that answers each request with the test's handler.
    /// </summary>
    sealed class ServidorHttp : IDisposable
    {
        private readonly HttpListener _listener = new HttpListener();
        public readonly string Endereco;

        public ServidorHttp(Action<HttpListenerContext> atender)
        {
            var porta = new TcpListener(IPAddress.Loopback, 0);
            porta.Start();
            Endereco = "http://127.0.0.1:" + ((IPEndPoint)porta.LocalEndpoint).Port + "/";
            porta.Stop();
            _listener.Prefixes.Add(Endereco);
            _listener.Start();
            new Thread(() =>
            {
                while (true)
                {
                    HttpListenerContext ctx;
                    try { ctx = _listener.GetContext(); } catch { return; }
                    try { atender(ctx); } catch { ctx.Response.StatusCode = 500; }
                    ctx.Response.Close();
                }
            }) { IsBackground = true }.Start();
        }

        public void Dispose()
        {
            _listener.Close();
        }
    }

    /// <summary>
    /// FTP server on 127.0.0.1 (passive mode) over a set of files kept in memory: SIZE, REST,
    /// RETR, NLST and DELE, each as the reply codes of RFC 959.
    /// </summary>
    sealed class ServidorFtp : IDisposable
    {
        public readonly Dictionary<string, byte[]> Arquivos = new Dictionary<string, byte[]>();
        public readonly int Porta;
        private readonly TcpListener _listener = new TcpListener(IPAddress.Loopback, 0);

        public ServidorFtp()
        {
            _listener.Start();
            Porta = ((IPEndPoint)_listener.LocalEndpoint).Port;
            new Thread(() =>
            {
                while (true)
                {
                    TcpClient cliente;
                    try { cliente = _listener.AcceptTcpClient(); } catch { return; }
                    new Thread(() => { try { Atender(cliente); } catch (IOException) { } }) { IsBackground = true }.Start();
                }
            }) { IsBackground = true }.Start();
        }

        private void Atender(TcpClient cliente)
        {
            using (cliente)
            {
                var leitor = new StreamReader(cliente.GetStream(), Encoding.ASCII);
                var escritor = new StreamWriter(cliente.GetStream(), Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
                TcpListener dados = null;
                long inicio = 0;
                escritor.WriteLine("220 pronto");
                string linha;
                while ((linha = leitor.ReadLine()) != null)
                {
                    string comando = linha.Split(' ')[0].ToUpperInvariant();
                    string nome = linha.Length > comando.Length ? Path.GetFileName(linha.Substring(comando.Length + 1)) : "";
                    switch (comando)
                    {
                        case "USER": escritor.WriteLine("331 senha"); break;
                        case "PASS": escritor.WriteLine("230 ok"); break;
                        case "PWD": escritor.WriteLine("257 \"/\""); break;
                        case "PASV":
                            dados = new TcpListener(IPAddress.Loopback, 0);
                            dados.Start();
                            int p = ((IPEndPoint)dados.LocalEndpoint).Port;
                            escritor.WriteLine("227 Entering Passive Mode (127,0,0,1," + p / 256 + "," + p % 256 + ")");
                            break;
                        case "SIZE":
                            lock (Arquivos)
                                escritor.WriteLine(Arquivos.ContainsKey(nome) ? "213 " + Arquivos[nome].Length : "550 ausente");
                            break;
                        case "REST": inicio = long.Parse(nome); escritor.WriteLine("350 ok"); break;
                        case "RETR":
                        case "NLST":
                            byte[] conteudo;
                            lock (Arquivos)
                                conteudo = comando == "RETR" ? Arquivos[nome].Skip((int)inicio).ToArray()
                                    : Encoding.ASCII.GetBytes(string.Join("", Arquivos.Keys.Select(a => a + "\r\n")));
                            escritor.WriteLine("150 abrindo");
                            using (var conexao = dados.AcceptTcpClient())
                                conexao.GetStream().Write(conteudo, 0, conteudo.Length);
                            dados.Stop();
                            inicio = 0;
                            escritor.WriteLine("226 fim");
                            break;
                        case "DELE":
                            lock (Arquivos)
                                escritor.WriteLine(Arquivos.Remove(nome) ? "250 apagado" : "550 ausente");
                            break;
                        case "QUIT": escritor.WriteLine("221 tchau"); return;
                        case "CWD": escritor.WriteLine("250 ok"); break;
                        case "TYPE":
                        case "OPTS": escritor.WriteLine("200 ok"); break;
                        default: escritor.WriteLine("502 " + comando); break;
                    }
                }
            }
        }

        public void Dispose()
        {
            _listener.Stop();
        }
    }
}
