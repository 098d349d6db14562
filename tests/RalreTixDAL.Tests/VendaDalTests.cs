using ClassesMisterChefNet;
using Gerenciador_de_ECF.ServiceIntegracao;
using Integracoes.Tests;
using RalreTix.DAL;
using Xunit;

namespace RalreTix.DAL.Tests
{
    public class VendaDalTests
    {
        // A card payment's result is stored through PagamentoToPay_Inserir, values as the suite writes them
        [Fact]
        public void SalvarVenda_GravaPagamento()
        {
            Ambiente.Prepara();
            Assert.True(new ClasseFuncoesGerais().ConfiguracaoMrCHEF(false, false));
            Ambiente.Consulta("DELETE FROM [PagamentoToPay] WHERE [payment_id] = 99025");
            var venda = new DadosPagamento
            {
                PaymentId = 99025, Mesa = 12, PayKey = "chave", TransactionId = "tx-1", Acquirer = "cielo", Amount = "2550",
                AuthorizationNumber = "123456", Tid = "tid-9", TransactionStatus = "CON", ValorTotal = 25.5m, ValorSubtotal = 23.18m,
                ValorServico = 2.32m, NsuGecf = 77
            };
            try
            {
                new VendaDal().SalvarVenda(venda, "PDV01", "GECF");
                var linha = Ambiente.Tabela("SELECT [pedido], [pay_key], [ValorTotal], [ValorServico], [NsuGecf], [Sender], [Receiver] FROM [PagamentoToPay] WHERE [payment_id] = 99025").Rows;
                Assert.Equal(1, linha.Count);
                Assert.Equal(12, System.Convert.ToInt32(linha[0]["pedido"]));
                Assert.Equal("CHAVE", linha[0]["pay_key"].ToString().ToUpper());
                Assert.Equal(25.5m, System.Convert.ToDecimal(linha[0]["ValorTotal"]));
                Assert.Equal(2.32m, System.Convert.ToDecimal(linha[0]["ValorServico"]));
                Assert.Equal(77, System.Convert.ToInt32(linha[0]["NsuGecf"]));
                Assert.Equal("GECF", linha[0]["Receiver"].ToString());
            }
            finally { Ambiente.Consulta("DELETE FROM [PagamentoToPay] WHERE [payment_id] = 99025"); }
        }
    }
}
