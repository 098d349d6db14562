using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text;
using System.Web.Script.Serialization;
using RenroNex.Web;
using Xunit;

namespace RenroNex.Tests
{
    public class ItemPreco
    {
        public int Quantidade { get; set; }
        public decimal Preco { get; set; }
    }

    public class TotalPedido
    {
        public string Metodo { get; set; }
        public decimal Total { get; set; }
    }

    public class JsonWebRequestTests
    {
        // JSON GET and POST to a service, and its error
        [Fact]
        public void GetEPostTrazemARespostaDoServico()
        {
            var json = new JavaScriptSerializer();
            using (var servidor = new ServidorHttp(ctx =>
            {
                if (ctx.Request.Url.AbsolutePath == "/falha")
                {
                    ctx.Response.StatusCode = 500;
                    return;
                }
                var resposta = new TotalPedido { Metodo = ctx.Request.HttpMethod + " " + ctx.Request.ContentType };
                if (ctx.Request.HasEntityBody)
                    foreach (var item in json.Deserialize<List<ItemPreco>>(new StreamReader(ctx.Request.InputStream).ReadToEnd()))
                        resposta.Total += item.Quantidade * item.Preco;
                byte[] corpo = Encoding.UTF8.GetBytes(json.Serialize(resposta));
                ctx.Response.ContentType = "application/json; charset=utf-8";
                ctx.Response.OutputStream.Write(corpo, 0, corpo.Length);
            }))
            {
                var cliente = new JsonWebRequest();

                TotalPedido get = cliente.Request<TotalPedido>(new Uri(servidor.Endereco + "total"));
                Assert.Equal("GET ", get.Metodo);
                Assert.Equal(0m, get.Total);

                var itens = new List<ItemPreco> { new ItemPreco { Quantidade = 3, Preco = 2.5m }, new ItemPreco { Quantidade = 1, Preco = 4m } };
                TotalPedido post = cliente.Request<TotalPedido, List<ItemPreco>>(new Uri(servidor.Endereco + "total"), itens);
                Assert.Equal("POST text/json", post.Metodo);
                Assert.Equal(11.5m, post.Total);

                Assert.Throws<WebException>(() => cliente.Request<TotalPedido>(new Uri(servidor.Endereco + "falha")));
            }
        }
    }
}
