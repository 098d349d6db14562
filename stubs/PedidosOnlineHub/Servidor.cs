// Stands in for the online-orders server (I-4): the ASP.NET SignalR 2 hub "ServiceHub" that pushes
// orders and queries to the store's GardaNex service (062), and the JSON services
// (CadastroService.svc, DeliveryService.svc, LojaService.svc, MesaService.svc,
// SegurancaService.svc) that receive the store's answers. Self-hosted on this machine (OWIN
// HttpListener) at the address INI [PedidoOnline] URLServidor names; it pushes what it is told
// to and records each callback it receives.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Threading.Tasks;
using Microsoft.AspNet.SignalR;
using Microsoft.Owin.Hosting;
using Owin;

namespace PedidosOnlineHub
{
    /// <summary>
    /// The hub the store's service connects to (query codigoEstabelecimento); the store only listens.
    /// </summary>
    public class ServiceHub : Hub
    {
        public override Task OnConnected()
        {
            Servidor.Conectados[Context.ConnectionId] = Context.QueryString["codigoEstabelecimento"];
            return base.OnConnected();
        }

        public override Task OnDisconnected(bool stopCalled)
        {
            string codigo;
            Servidor.Conectados.TryRemove(Context.ConnectionId, out codigo);
            return base.OnDisconnected(stopCalled);
        }
    }

    /// <summary>A JSON callback as it came: the service path (e.g. DeliveryService.svc/EnviarPedidoCompleted) and its body.</summary>
    public class Callback
    {
        public string Servico { get; set; }
        public string Json { get; set; }
    }

    public static class Servidor
    {
        /// <summary>Connected stores: connection id → codigoEstabelecimento.</summary>
        public static readonly ConcurrentDictionary<string, string> Conectados = new ConcurrentDictionary<string, string>();

        /// <summary>The callbacks received, in order of arrival.</summary>
        public static readonly BlockingCollection<Callback> Callbacks = new BlockingCollection<Callback>();

        /// <summary>Where each callback is also written, one JSON line after its service path (null: not written).</summary>
        public static string ArquivoCallbacks;

        /// <summary>
        /// Serves the hub at url + "signalr" and the JSON services below url (url ends in "/").
        /// </summary>
        public static IDisposable Iniciar(string url)
        {
            // a resolver of its own for each start: a stopped server disposes the one it used (its
            // message bus), and a hub served again on that one never starts a connection
            GlobalHost.DependencyResolver = new DefaultDependencyResolver();
            return WebApp.Start(url, app =>
            {
                app.Use(async (contexto, proximo) =>
                {
                    if (contexto.Request.Method == "POST" && contexto.Request.Path.Value.Contains(".svc/"))
                    {
                        string json;
                        using (var leitor = new StreamReader(contexto.Request.Body, Encoding.UTF8))
                            json = await leitor.ReadToEndAsync();
                        var callback = new Callback { Servico = contexto.Request.Path.Value.TrimStart('/'), Json = json };
                        if (ArquivoCallbacks != null)
                            lock (Callbacks)
                                File.AppendAllText(ArquivoCallbacks, callback.Servico + " " + callback.Json + Environment.NewLine);
                        Callbacks.Add(callback);
                        contexto.Response.ContentType = "application/json";
                        await contexto.Response.WriteAsync("{}");
                        return;
                    }
                    await proximo();
                });
                app.MapSignalR("/signalr", new HubConfiguration());
            });
        }

        /// <summary>
        /// Pushes a hub message (EnviarPedido, ObterCardapio ...) with its arguments to every
        /// connected store.
        /// </summary>
        public static Task Enviar(string mensagem, params object[] argumentos)
        {
            return GlobalHost.ConnectionManager.GetHubContext<ServiceHub>().Clients.All.Invoke(mensagem, argumentos);
        }
    }
}
