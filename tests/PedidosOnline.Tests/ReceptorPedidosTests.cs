using System;
using System.IO;
using System.Linq;
using System.Reflection;
using ClassesMisterChefNet;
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

        /// <summary>
        /// The service started as its start leaves it behind the licence check, connected to the
        /// hub stand-in (as the store PEDONL0001PC1): pushes a message with a RequestID and returns
        /// the callback's input, which arrived at the given service.
        /// </summary>
        static JObject Pergunta(string servico, string mensagem, params object[] argumentos)
        {
            using (Servidor.Iniciar(Url))
            {
                var receptor = Activator.CreateInstance(Assembly.Load("GardaNex").GetType("GardaNex.MisterchefPedidosOnline"), true);
                Chama(receptor, "configuracaoInicialMisterchef");
                // what a passed licence check leaves (its printing field blank: it prints)
                ((ClasseFuncoesGerais)receptor.GetType().GetField("m_ComCLS", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(receptor)).ComPrint = true;
                Config.Licenca_PedidoOnline = true;
                Config.ConfigLicenca = "PEDONL0001";
                Config.CaixaNumero = "1";
                var conexao = (GardaNex.SignalRConfiguration)Chama(receptor, "configurarSignalR");
                try
                {
                    Assert.Contains("PEDONL0001PC1", Servidor.Conectados.Values);
                    var requestID = Guid.NewGuid();
                    Servidor.Enviar(mensagem, new object[] { requestID }.Concat(argumentos).ToArray()).Wait();
                    Callback callback;
                    Assert.True(Servidor.Callbacks.TryTake(out callback, 60000));
                    Assert.Equal(servico, callback.Servico);
                    var input = (JObject)JObject.Parse(callback.Json)["input"];
                    Assert.Equal(requestID, (Guid)input["RequestID"]);
                    return input;
                }
                finally
                {
                    conexao.HubConnection.Stop();
                }
            }
        }

        // The hub pushes a delivery order; it is entered and answered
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
                var input = Pergunta("DeliveryService.svc/EnviarPedidoCompleted", "EnviarPedido", 1, pedido);
                Assert.True((bool)input["Resultado"]["Sucesso"], input.ToString());
                numeroPedido = (int)input["Resultado"]["NumeroPedido"];
                var linhas = Ambiente.Tabela("SELECT [Código Produto], [Quantidade] FROM [Movimentação] WHERE [Nº Cupom Entrega] = @p0", numeroPedido);
                Assert.Equal(Produto, Convert.ToInt32(linhas.Rows[0]["Código Produto"]));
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

        // The hub asks the store's status; it answers Online
        [Fact]
        public void ConsultarStatusLoja_RespondeOnline()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            var input = Pergunta("LojaService.svc/StatusEstabelecimentoCompleted", "ConsultarStatusLoja", 1);
            Assert.True((bool)input["Resultado"]["Online"], input.ToString());
        }

        // Without Licenca_PedidoOnline (no licence record here) the service stops before it connects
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

        // The hub asks the menu changed since a moment; the product changed since is sent
        [Fact]
        public void ObterCardapio_ProdutosAlteradosDesdeAData()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            var desde = DateTime.Now.AddMinutes(-1);
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", Produto);
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Preço Venda], [Subgrupo], [Data Atualização]) VALUES (@p0, 1, 'PIZZA ONLINE', 30, 'PIZZAS', @p1)", Produto, DateTime.Now);
            try
            {
                var input = Pergunta("CadastroService.svc/ObterCardapioCompleted", "ObterCardapio", desde);
                var produto = Assert.Single(input["Produtos"], a => (string)a["Codigo"] == Produto.ToString());
                Assert.Equal(30m, (decimal)produto["PrecoVenda"]);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", Produto);
            }
        }

        // The hub asks for the store's employees; each comes with its code and name
        [Fact]
        public void ObterFuncionarios_FuncionariosDaLoja()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 6801");
            Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja]) VALUES (6801, 'GARCOM ONLINE', 1)");
            try
            {
                var input = Pergunta("CadastroService.svc/ObterFuncionariosCompleted", "ObterFuncionarios");
                Assert.Equal("GARCOM ONLINE", (string)Assert.Single(input["Funcionarios"], a => (int)a["Codigo"] == 6801)["Nome"]);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 6801");
            }
        }

        // The hub asks the status of a delivery order by its external code;
        // one the store received answers Recepcionado, an unknown one NaoEncontrado
        [Fact]
        public void ConsultarStatusPedido_PeloCodigoExterno()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            string codigoExterno = "ST" + new Random().Next(100000, 999999);
            Ambiente.Consulta("INSERT INTO [PedidosOnline] ([CodigoIntegracao], [CodigoExterno], [ValorTotal], [Data]) VALUES (1, @p0, 10, @p1)", codigoExterno, DateTime.Now);
            try
            {
                var input = Pergunta("DeliveryService.svc/StatusPedidoCompleted", "ConsultarStatusPedido", 1, codigoExterno);
                Assert.Equal((int)Enum.StatusPedidoDeliveryEnum.Recepcionado, (int)input["Resultado"]["Status"]);
                Assert.Empty(input["Resultado"]["Erros"]);
                input = Pergunta("DeliveryService.svc/StatusPedidoCompleted", "ConsultarStatusPedido", 1, codigoExterno + "X");
                Assert.Equal((int)Enum.StatusPedidoDeliveryEnum.NaoEncontrado, (int)input["Resultado"]["Status"]);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [PedidosOnline] WHERE [CodigoExterno] = @p0", codigoExterno);
            }
        }

        // The hub pushes a self-service order for a table; its items go on
        // the table and through the production printing
        [Fact]
        public void EnviarPedidoMesa_ItensNaMesaEPassamPelaProducao()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            const int Mesa = 6801, ProdutoMesa = 68002;
            string codigoExterno = "IT" + new Random().Next(100000, 999999);
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = @p0", Mesa);
            Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", ProdutoMesa);
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Preço Venda], [Local Impressão], [Permitir Venda Fracionada], [Cobrar Consumação], [Estoque OnLine], [Imposto], [Pontos], [Créditos], [Quantidade Venda]) " +
                              "VALUES (@p0, 1, 'SUCO ONLINE', 6, 'COZINHA', 0, 0, 0, 0, 0, 0, 0)", ProdutoMesa);
            try
            {
                var pedido = JObject.FromObject(new
                {
                    NumeroMesa = Mesa,
                    Itens = new[] { new { TipoItem = 0, CodigoExterno = codigoExterno, Produto = new { Codigo = ProdutoMesa.ToString(), Descricao = "SUCO ONLINE", PrecoVenda = 6m }, Quantidade = 2m, ValorTotal = 12m } }
                });
                var input = Pergunta("MesaService.svc/EnviarPedidoCompleted", "EnviarPedidoMesa", 1, pedido);

                Assert.True((bool)input["Resultado"]["Sucesso"], input.ToString());
                Assert.Equal(codigoExterno, (string)Assert.Single(input["Resultado"]["CodigosItens"])["CodigoExterno"]);
                var item = Ambiente.Tabela("SELECT [Quantidade], [CodigoExterno], [Impresso], [Encerrado] FROM [Movimentação] WHERE [Mesa] = @p0", Mesa).Rows[0];
                Assert.Equal(codigoExterno, item["CodigoExterno"]);
                Assert.Equal(2m, Convert.ToDecimal(item["Quantidade"]));
                // the production step ran (ImprimirPedidos): the items are marked printed and the
                // order closed; the file for the kitchen is written only in the modes the library's
                // ValidaImpressao lists, which the service's own mode is not
                Assert.True((bool)item["Impresso"] && (bool)item["Encerrado"]);

                // the same order pushed again (its items' external codes already entered) is refused
                input = Pergunta("MesaService.svc/EnviarPedidoCompleted", "EnviarPedidoMesa", 1, pedido);
                Assert.False((bool)input["Resultado"]["Sucesso"]);
                Assert.Equal(1, Ambiente.Tabela("SELECT [Quantidade] FROM [Movimentação] WHERE [Mesa] = @p0", Mesa).Rows.Count);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] = @p0", Mesa);
                Ambiente.Consulta("DELETE FROM [Estoque] WHERE [Código Produto] = @p0", ProdutoMesa);
            }
        }

        // The hub's table queries: a table's items and total, the open tables,
        // the items moved from one table to another and a table's cancelled items
        [Fact]
        public void ConsultasDeMesa_MovimentacaoAbertasTransferenciasECancelados()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (6802, 6803); DELETE FROM [Pedidos Cancelados] WHERE [Mesa] = 6803");
            // an item ordered on table 6802 and moved to 6803 at the till, one ordered there, one cancelled there
            Ambiente.Consulta("INSERT INTO [Movimentação] ([Mesa], [Mesa Antes Tranferencia], [Código Produto], [Nome Produto], [Preço], [Quantidade], [Situação], [Contador Inteiros], [GuidAdicional], [CodigoIntegracao], [CodigoExterno]) VALUES " +
                              "(6803, 6802, 68003, 'AGUA ONLINE', 3, 2, 'MESA ABERTA', 1, @p0, 1, 'TR6802'), (6803, 6803, 68004, 'CAFE ONLINE', 4, 1, 'MESA ABERTA', 2, @p1, 1, 'TR6803')", Guid.NewGuid().ToString(), Guid.NewGuid().ToString());
            Ambiente.Consulta("INSERT INTO [Pedidos Cancelados] ([Mesa], [Código Produto], [Nome Produto], [Preço], [Quantidade]) VALUES (6803, 68005, 'BOLO CANCELADO', 5, 1)");
            try
            {
                var mesa = (JObject)Pergunta("MesaService.svc/ConsultarMovimentacaoMesaCompleted", "ConsultarMovimentacaoMesa", 6803)["Resultado"];
                Assert.Equal((int)Enum.StatusPedidoMesaEnum.Aberta, (int)mesa["StatusMesa"]);
                Assert.Equal(new[] { "AGUA ONLINE", "CAFE ONLINE" }, mesa["Itens"].Select(i => (string)i["Produto"]["Descricao"]));
                Assert.Equal(10m, (decimal)mesa["TotalConta"]);

                var abertas = Pergunta("MesaService.svc/ConsultarMesasAbertasCompleted", "ConsultarMesasAbertas");
                Assert.Contains(abertas["Resultado"]["Mesas"], m => (int)m["NumeroMesa"] == 6803);

                var transferencias = Pergunta("MesaService.svc/ConsultarTransferenciasItensCompleted", "ConsultarTransferenciasItensMesa");
                var transferido = Assert.Single(transferencias["Resultado"]["Transferencias"], t => (string)t["CodigoExterno"] == "TR6802");
                Assert.Equal(6802, (int)transferido["MesaOriginal"]);
                Assert.Equal(6803, (int)transferido["MesaAtual"]);

                var cancelados = Pergunta("MesaService.svc/ConsultarItensCanceladosMesaCompleted", "ConsultarItensCanceladosMesa", 6803);
                Assert.Equal("BOLO CANCELADO", (string)Assert.Single(cancelados["Resultado"]["Itens"])["Produto"]["Descricao"]);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Movimentação] WHERE [Mesa] IN (6802, 6803); DELETE FROM [Pedidos Cancelados] WHERE [Mesa] = 6803");
            }
        }

        // A table calls its waiter; the call is printed on the till's printer
        [Fact]
        public void SolicitarGarcomMesa_ChamadoImpresso()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            foreach (var f in Directory.GetFiles("C:/Ms/Spool", "*.txt")) File.Delete(f);

            var input = Pergunta("MesaService.svc/SolicitarGarcomCompleted", "SolicitarGarcomMesa", 6804);

            Assert.True((bool)input["Resultado"]["Sucesso"], input.ToString());
            Assert.Contains(Directory.GetFiles("C:/Ms/Spool", "*.txt").Select(f => File.ReadAllText(f, System.Text.Encoding.Default)), t => t.Contains("SOLICITACAO DE GARCOM") && t.Contains("Mesa: 6804"));
        }

        // User 9999's day master password checked by the library (RetornaMasterPassword)
        // An employee signs in with the password kept for them, and user 9999
        // with the day's master password; a wrong password is refused
        [Fact]
        public void AutenticarFuncionario_SenhaDoFuncionarioESenhaMestre()
        {
            Ambiente.Prepara("[PedidoOnline]", "URLServidor=" + Url);
            Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 6805");
            Ambiente.Consulta("INSERT INTO [Funcionários] ([Código Funcionário], [Nome Funcionário], [Loja], [Senha]) VALUES (6805, 'GARCOM SENHA', 1, @p0)",
                              new ClasseSegurancaInterna().CriptografaMisterChef("4321", true));
            // the day's master password, as the library makes it from the date
            var hoje = DateTime.Now;
            string ano = hoje.ToString("yy"), primeiro = ((hoje.Day + hoje.Month + int.Parse(ano)) * 7).ToString();
            string mestre = primeiro.Substring(primeiro.Length - 2) + ano + hoje.ToString("MM") + hoje.ToString("dd");
            try
            {
                Assert.True((bool)Pergunta("SegurancaService.svc/AutenticarFuncionarioCompleted", "AutenticarFuncionario", new { Codigo = 6805, Senha = "4321" })["Valido"]);
                Assert.False((bool)Pergunta("SegurancaService.svc/AutenticarFuncionarioCompleted", "AutenticarFuncionario", new { Codigo = 6805, Senha = "1234" })["Valido"]);
                Assert.True((bool)Pergunta("SegurancaService.svc/AutenticarFuncionarioCompleted", "AutenticarFuncionario", new { Codigo = 9999, Senha = mestre })["Valido"]);
            }
            finally
            {
                Ambiente.Consulta("DELETE FROM [Funcionários] WHERE [Código Funcionário] = 6805");
            }
        }
    }
}
