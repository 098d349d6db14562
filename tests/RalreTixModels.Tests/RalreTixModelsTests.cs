using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.Serialization;
using Xunit;

namespace RalreTix.Models.Tests
{
    public class RalreTixModelsTests
    {
        // A payment receipt sent as the service's account contract comes back with its items
        [Fact]
        public void ComprovanteEnviadoComoContaChegaComSeusItens()
        {
            var comprovante = new ComprovantePagamento
            {
                Coo = 1234, Mesa = "12", ValorTotal = 33.5m, TextoCupomFiscal = "CUPOM",
                Produtos = new List<Produto> { new Produto { CodProduto = 10, Descricao = "Suco", Quantidade = 2, ValorTotal = 9m } }
            };
            var serializador = new DataContractSerializer(typeof(Conta));
            var fluxo = new MemoryStream();
            serializador.WriteObject(fluxo, comprovante);

            // o contrato é o que o serviço publica: http://schemas.datacontract.org/2004/07/RalreTix.Models
            Assert.Contains("http://schemas.datacontract.org/2004/07/RalreTix.Models", System.Text.Encoding.UTF8.GetString(fluxo.ToArray()));
            fluxo.Position = 0;
            var lido = Assert.IsType<ComprovantePagamento>(serializador.ReadObject(fluxo));
            Assert.Equal("CUPOM", lido.TextoCupomFiscal);
            Assert.Equal(1234, lido.Coo);
            Assert.Equal("Suco", lido.Produtos[0].Descricao);
        }

        // The logger writes each error to LogServicoIntegracao.log
        [Fact]
        public void ErroGravadoNoArquivoDeLog()
        {
            string pasta = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());
            Directory.CreateDirectory(pasta);
            string anterior = Environment.CurrentDirectory;
            Environment.CurrentDirectory = pasta;
            try
            {
                Exception erro;
                try { throw new InvalidOperationException("mesa 12 sem conta", new Exception("causa")); }
                catch (Exception ex) { erro = ex; }

                Logger.GerarLog(TipoLog.Arquivo, erro);
                Logger.GerarLog(TipoLog.Arquivo, erro);

                string texto = File.ReadAllText(Path.Combine(pasta, "LogServicoIntegracao.log"));
                Assert.Contains("Mensagem...........: mesa 12 sem conta", texto);
                Assert.Contains("InnerException.....: causa", texto);
                Assert.Equal(2, texto.Split(new[] { "Log do ServioIntegracao" }, StringSplitOptions.None).Length - 1);
            }
            finally
            {
                Environment.CurrentDirectory = anterior;
                Directory.Delete(pasta, true);
            }
        }
    }
}
