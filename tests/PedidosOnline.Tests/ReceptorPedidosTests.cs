using System;
using System.Collections.Concurrent;
using System.Reflection;
using ClassesMisterChefNet.Configuracoes;
using Integracoes.Tests;
using Newtonsoft.Json.Linq;
using PedidosOnlineHub;
using Xunit;

namespace PedidosOnline.Tests
{
    /// <summary>
    /// The online-orders receiver (062's service class, as its start runs it, behind the
    /// Licenca_PedidoOnline check) connected to the hub stand-in at INI [PedidoOnline] URLServidor.
    /// </summary>
    public class ReceptorPedidosTests
    {
        const string Url = "http://127.0.0.1:8095/IntegracaoPedidosOnline/";
        const int Produto = 68001;

        static object Chama(object dono, string nome) => dono.GetType().GetMethod(nome, BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic).Invoke(dono, null);

        // J-062-2 with J-068-3: the hub pushes a delivery order; it is entered and answered
        [Fact]
        public void EnviarPedido_PedidoDeliveryNaMovimentacaoEResultadoDevolvido()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            string codigoExterno = new Random().Next(100000, 999999).ToString();
            string telefone = "119" + codigoExterno + "00";
            // a customer already on file (found by phone)
            Ambiente.Consulta("INSERT INTO [Clientes] ([Nome Cliente], [Telefone], [Loja]) VALUES ('CLIENTE PEDIDO ONLINE', @p0, 1)", telefone);
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", Produto);
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Preço Venda], [Permitir Venda Fracionada], [Cobrar Consumação], [Estoque OnLine], [Imposto], [Pontos], [Créditos], [Quantidade Venda]) " +
                              "VALUES (@p0, 1, 'PIZZA ONLINE', 30, 0, 0, 0, 0, 0, 0, 0)", Produto);
            int numeroPedido = 0;
            try
            {
                using (Servidor.Iniciar(Url))
                {
                    var servico = Activator.CreateInstance(Assembly.Load("GardaNex").GetType("GardaNex.MisterchefPedidosOnline"), true);
                    Chama(servico, "configuracaoInicialMisterchef");
                    // what a passed licence check leaves
                    Config.Licenca_PedidoOnline = true;
                    Config.ConfigLicenca = "PEDONL0001";
                    Config.CaixaNumero = "1";
                    Assert.NotNull(Chama(servico, "configurarSignalR"));
                    Assert.Contains("PEDONL0001PC1", Servidor.Conectados.Values);

                    var requestID = Guid.NewGuid();
                    var pedido = JObject.FromObject(new
                    {
                        CodigoExternoPedido = codigoExterno,
                        Cliente = new
                        {
                            NomeCompleto = "CLIENTE PEDIDO ONLINE",
                            Endereco = new { Logradouro = "RUA DAS FLORES", Numero = "10", Bairro = "CENTRO", Municipio = "SAO PAULO", UF = "SP", CEP = "01310100", Telefone = telefone }
                        },
                        TaxaDeEntrega = 5m,
                        Troco = 5m,
                        Desconto = 0m,
                        ValorTotal = 65m,
                        Pagamentos = new[] { new { Tipo = 0, Valor = 70m } },
                        Itens = new[] { new { TipoItem = 0, Produto = new { Codigo = Produto.ToString(), Descricao = "PIZZA ONLINE", PrecoVenda = 30m }, Quantidade = 2m, ValorTotal = 60m } }
                    });
                    Servidor.Enviar("EnviarPedido", requestID, 1, pedido).Wait();

                    Callback callback;
                    Assert.True(Servidor.Callbacks.TryTake(out callback, 60000));
                    Assert.Equal("DeliveryService.svc/EnviarPedidoCompleted", callback.Servico);
                    var input = (JObject)JObject.Parse(callback.Json)["input"];
                    Assert.Equal(requestID, (Guid)input["RequestID"]);
                    Assert.True((bool)input["Resultado"]["Sucesso"], callback.Json);
                    numeroPedido = (int)input["Resultado"]["NumeroPedido"];
                    var linhas = Ambiente.Tabela("SELECT [Código Produto], [Quantidade] FROM [Movimentação] WHERE [Nº Cupom Entrega] = @p0", numeroPedido);
                    Assert.Equal(Produto, Convert.ToInt32(linhas.Rows[0]["Código Produto"]));
                }
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Código Produto] = @p0", Produto);
                Ambiente.Consulta("DELETE FROM [Entrega Pagamento] WHERE [Nº Pedido] = @p0", numeroPedido);
                Ambiente.Consulta("DELETE FROM [Contas Fechadas] WHERE [Nº Cupom] = @p0", numeroPedido);
                Ambiente.Consulta("DELETE FROM [PedidosOnline] WHERE [CodigoExterno] = @p0", codigoExterno);
                Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", Produto);
                Ambiente.Consulta("DELETE FROM [Clientes] WHERE [Telefone] = @p0", telefone);
            }
        }

        // J-062-2 with J-068-5: the hub asks the store's status; it answers Online
        [Fact]
        public void ConsultarStatusLoja_RespondeOnline()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            using (Servidor.Iniciar(Url))
            {
                var servico = Activator.CreateInstance(Assembly.Load("GardaNex").GetType("GardaNex.MisterchefPedidosOnline"), true);
                Chama(servico, "configuracaoInicialMisterchef");
                Config.Licenca_PedidoOnline = true;
                Config.ConfigLicenca = "PEDONL0001";
                Config.CaixaNumero = "1";
                Assert.NotNull(Chama(servico, "configurarSignalR"));

                var requestID = Guid.NewGuid();
                Servidor.Enviar("ConsultarStatusLoja", requestID, 1).Wait();

                Callback callback;
                Assert.True(Servidor.Callbacks.TryTake(out callback, 60000));
                Assert.Equal("LojaService.svc/StatusEstabelecimentoCompleted", callback.Servico);
                var input = (JObject)JObject.Parse(callback.Json)["input"];
                Assert.Equal(requestID, (Guid)input["RequestID"]);
                Assert.True((bool)input["Resultado"]["Online"], callback.Json);
            }
        }

        // J-062-2: without Licenca_PedidoOnline (no licence record here) the service stops before it connects
        [Fact]
        public void Inicio_SemLicencaNaoConecta()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            using (Servidor.Iniciar(Url))
            {
                Servidor.Conectados.Clear();
                Config.Licenca_PedidoOnline = true;
                var servico = Activator.CreateInstance(Assembly.Load("GardaNex").GetType("GardaNex.MisterchefPedidosOnline"), true);
                servico.GetType().GetMethod("OnStart", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(servico, new object[] { new string[0] });
                var limite = DateTime.Now.AddSeconds(10);
                while (Config.Licenca_PedidoOnline && DateTime.Now < limite)
                    System.Threading.Thread.Sleep(100);
                System.Threading.Thread.Sleep(1000);
                Assert.False(Config.Licenca_PedidoOnline);
                Assert.Empty(Servidor.Conectados);
            }
        }
    }
}
