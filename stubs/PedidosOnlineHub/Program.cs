// Stands in for the online-orders server (I-4), as a program: serves the hub and the JSON services
// at INI [PedidoOnline] URLServidor (C:\ms\misterchefnet\misterchefnet.ini of the working folder,
// or the first argument, "-" for that INI), then pushes each line read from the input (or, with a
// second argument, from that file or named pipe, read again each time its writer closes), written as
//   Mensagem [arg1, arg2, ...]      e.g.  EnviarPedido ["<guid>", 1, {"CodigoExternoPedido": "..."}]
// and prints (and appends to callbacks.log) each callback the store sends back.
using System;
using System.IO;
using System.Linq;
using Newtonsoft.Json.Linq;

namespace PedidosOnlineHub
{
    static class Program
    {
        static void Main(string[] args)
        {
            string url = args.Length > 0 && args[0] != "-" ? args[0] : LerUrl("C:/ms/misterchefnet/misterchefnet.ini");
            Servidor.ArquivoCallbacks = Path.GetFullPath("callbacks.log");
            using (Servidor.Iniciar(url))
            {
                Console.WriteLine("Servidor de pedidos online em " + url + " (hub ServiceHub em " + url + "signalr)");
                System.Threading.Tasks.Task.Run(() =>
                {
                    foreach (var callback in Servidor.Callbacks.GetConsumingEnumerable())
                        Console.WriteLine("<- " + callback.Servico + " " + callback.Json);
                });
                if (args.Length > 1)
                    while (true)
                        using (var entrada = new StreamReader(args[1]))
                            Ler(entrada);
                Ler(Console.In);
            }
        }

        static void Ler(TextReader entrada)
        {
            string linha;
            while ((linha = entrada.ReadLine()) != null)
            {
                linha = linha.Trim();
                if (linha == "") continue;
                int espaco = linha.IndexOf(' ');
                string mensagem = espaco < 0 ? linha : linha.Substring(0, espaco);
                object[] argumentos = espaco < 0 ? new object[0] : JArray.Parse(linha.Substring(espaco + 1)).Cast<object>().ToArray();
                Servidor.Enviar(mensagem, argumentos).Wait();
                Console.WriteLine("-> " + mensagem + " (" + Servidor.Conectados.Count + " loja(s) conectada(s))");
            }
        }

        /// <summary>[PedidoOnline] URLServidor of the INI; the default the service uses on this machine otherwise.</summary>
        static string LerUrl(string ini)
        {
            string secao = null;
            if (File.Exists(ini))
                foreach (string linha in File.ReadAllLines(ini).Select(a => a.Trim()))
                {
                    if (linha.StartsWith("[")) secao = linha.Trim('[', ']');
                    else if (string.Equals(secao, "PedidoOnline", StringComparison.OrdinalIgnoreCase) && linha.StartsWith("URLServidor=", StringComparison.OrdinalIgnoreCase))
                        return linha.Substring("URLServidor=".Length).Trim();
                }
            return "http://127.0.0.1:8095/IntegracaoPedidosOnline/";
        }
    }
}
