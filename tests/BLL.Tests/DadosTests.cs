using System;
using System.Collections.Generic;
using System.Data.SqlClient;
using System.IO;
using ClassesMisterChefNet;
using ClassesMisterChefNet.Configuracoes;
using DAL;
using GerenciadorDeConexoes;
using Model;
using RenbeTia;
using Xunit;

namespace BLL.Tests
{
    /// <summary>
    /// The data layers of the G-ECF print queue (022, 016, 053) and the ECF auxiliary file (035).
    /// </summary>
    public class DadosTests
    {
        [Fact]
        public void UmaTransacaoPorUnidadeDeTrabalho()
        {
            Ambiente.Prepara();
            string tabela = "[Teste 022 " + Guid.NewGuid().ToString("N") + "]";
            Ambiente.Consulta("CREATE TABLE " + tabela + " ([Nome] varchar(50))");
            var cm = new ConnectionManager(Config.ConexaoDados);
            cm.IniciarTrancacao();
            cm.ExecutarComando("INSERT INTO " + tabela + " VALUES (@Nome)", new List<SqlParameter> { new SqlParameter("@Nome", "desfeito") });
            cm.RollbackTransacao();
            cm.IniciarTrancacao();
            cm.ExecutarComando("INSERT INTO " + tabela + " VALUES (@Nome)", new List<SqlParameter> { new SqlParameter("@Nome", "gravado") });
            cm.CommitTransacao();
            var linhas = cm.GetDataTable("SELECT [Nome] FROM " + tabela, null, true);
            Assert.Single(linhas.Rows);
            Assert.Equal("gravado", linhas.Rows[0]["Nome"]);
            Ambiente.Consulta("DROP TABLE " + tabela);
        }

        [Fact]
        public void ArquivoAuxiliarDoEcfCifradoELido()
        {
            Ambiente.Prepara();
            File.WriteAllText("C:/Ms/MisterChefNet/PDV/ECF.seg", "");
            var arquivo = new ArquivoAuxiliarEcf { NumSerie = "BE0123", GrandeTotal = "1500,25", MD5 = "abc" };
            arquivo.RecomporArquivoAuxiliar();
            Assert.DoesNotContain("BE0123", File.ReadAllText("C:/Ms/MisterChefNet/PDV/ECF.seg"));
            var lido = new ArquivoAuxiliarEcf().Decriptografar();
            Assert.Equal("BE0123", lido.NumSerie);
            Assert.Equal("1500,25", lido.GrandeTotal);
            Assert.Equal("abc", lido.MD5);
        }

        [Fact]
        public void ModeloEPortaDoEcf()
        {
            Ambiente.Prepara();
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = 'BEMATECH MP-4000', [Porta ECF] = 3");
            var cfg = new ConfiguracaoEcfDAL(new ClasseFuncoesGerais()).GetEcfConfiguracoes(false);
            Assert.Equal("BEMATECH MP-4000", cfg.NomeModeloEcf);
            Assert.Equal("3", cfg.Porta);
            Ambiente.Consulta("UPDATE [Configurações Periféricos] SET [Modelo ECF] = NULL, [Porta ECF] = 0");
        }

        [Fact]
        public void VendaImpressaSaiDaFila()
        {
            Ambiente.Prepara();
            Ambiente.Consulta("INSERT INTO [G-ECF Comandos] ([Nsu], [Nº Cupom], [Finalizado]) VALUES (9016, 1, 0); INSERT INTO [G-ECF Dados] ([Nsu]) VALUES (9016); INSERT INTO [GECFCartoes] ([NSU]) VALUES (9016)");
            Assert.True(new GECF_DAL(new ClasseFuncoesGerais()).ExcluirFilaGecf(9016, "BE0123", "0001", "77", "1"));
            Assert.Empty(Ambiente.Consulta("SELECT * FROM [G-ECF Comandos] WHERE [Nsu] = 9016").Rows);
            Assert.Empty(Ambiente.Consulta("SELECT * FROM [GECFCartoes] WHERE [NSU] = 9016").Rows);
            var feito = Ambiente.Consulta("SELECT [COO], [Serie ECF] FROM [G-ECF Realizados] WHERE [Nsu] = '9016'");
            Assert.Equal(77, feito.Rows[0]["COO"]);
            Assert.Equal("BE0123", feito.Rows[0]["Serie ECF"]);
            Ambiente.Consulta("DELETE FROM [G-ECF Realizados] WHERE [Nsu] = '9016'");
        }

        // The card copies of a command's DLL TEF sales, read one sale after the other on the
        // manager's data layer before each is printed.
        [Fact]
        public void ViasDoCartaoDeCadaVendaDoComando()
        {
            Ambiente.Prepara();
            string primeira = Guid.NewGuid().ToString(), segunda = Guid.NewGuid().ToString();
            Ambiente.Consulta("INSERT INTO [PagamentoTefDll] ([GuidVenda], [ComprovanteCliente], [ComprovanteEstabelecimento]) VALUES ('" + primeira + "', 'CLIENTE 1', 'LOJA 1'), ('" + segunda + "', 'CLIENTE 2', 'LOJA 2')");
            try
            {
                var dal = new GECF_DAL(new ClasseFuncoesGerais());
                var vendas = new[] { new Venda { GuidVendaGravar = primeira }, new Venda { GuidVendaGravar = segunda } };
                foreach (Venda venda in vendas) dal.GetViasCliente(venda);
                Assert.Equal(new[] { "CLIENTE 1" }, vendas[0].ViasCliente);
                Assert.Equal(new[] { "CLIENTE 2" }, vendas[1].ViasCliente);
                Assert.Equal(new[] { "LOJA 2" }, vendas[1].ViasEstabelecimento);
            }
            finally { Ambiente.Consulta("DELETE FROM [PagamentoTefDll] WHERE [GuidVenda] IN ('" + primeira + "', '" + segunda + "')"); }
        }

        [Fact]
        public void ContadoresDaUltimaReducaoZ()
        {
            Ambiente.Prepara();
            Ambiente.Consulta("INSERT INTO [Mapa Resumo] ([Nº Serie ECF], [CRZ], [CRO], [COO], [Venda Bruta]) VALUES ('SER016', 4, 1, 300, '900')");
            Ambiente.Consulta("INSERT INTO [Mapa Resumo Local] ([Nº Serie ECF], [CRZ], [CRO], [COO], [Venda Bruta]) VALUES ('SER016', 5, 1, 350, '1000,5')");
            var mapa = new EcfLogDAL(new ClasseFuncoesGerais()).GetDadosRecuperacaoArquivoAuxiliarEcf("SER016", Config.ConexaoDados);
            Assert.Equal(5, mapa.CRZ);
            Assert.Equal(350, mapa.COO);
            Assert.Equal(1000.5m, mapa.VendaBruta);
            Ambiente.Consulta("DELETE FROM [Mapa Resumo] WHERE [Nº Serie ECF] = 'SER016'; DELETE FROM [Mapa Resumo Local] WHERE [Nº Serie ECF] = 'SER016'");
        }

        [Fact]
        public void CombosVendidosGravadosNumeradosECancelados()
        {
            Ambiente.Prepara();
            var vendido = new ComboVendido { NumLoja = 1, NSU = 9053, CodigoCombo = 2, ValorDesconto = 3.5m, DataVenda = DateTime.Now.ToString(), NumSerieECF = "", GuidVenda = Guid.NewGuid(), Itens = new List<CombosVendidosItem> { new CombosVendidosItem { CodigoProduto = 10, Preco = 8, Quantidade = 1 } } };
            // a failed write is shown in a message box: closed as a user would, and none expected
            Assert.Empty(Ambiente.FechandoMensagens(() => new ComboDAL().GravarCombosVendidos(new List<ComboVendido> { vendido })));
            Assert.Equal(1, vendido.ControleCombo);
            var combo = new Combo();
            combo.AtualizarCooGecf("SER053", 123, 1, 9053);
            var gravado = Ambiente.Consulta("SELECT [COO], [NSU], [CupomFiscal] FROM [CombosVendidos Local] WHERE [NumSerieECF] = 'SER053'");
            Assert.Equal(123, gravado.Rows[0]["COO"]);
            Assert.Equal(1, Ambiente.Consulta("SELECT * FROM [CombosVendidosItens Local] WHERE [GuidVenda] = '" + vendido.GuidVenda + "'").Rows.Count);
            combo.CancelarComboVendido("SER053", 123, 1);
            Assert.Empty(Ambiente.Consulta("SELECT * FROM [CombosVendidos Local] WHERE [NumSerieECF] = 'SER053'").Rows);
            Assert.Empty(Ambiente.Consulta("SELECT * FROM [CombosVendidosItens Local] WHERE [GuidVenda] = '" + vendido.GuidVenda + "'").Rows);
        }
    }
}
