using ClassesMisterChefNet.Configuracoes;
using RenbeTia;
using Xunit;

namespace BLL.Tests
{
    /// <summary>
    /// The combo library (053) on a table's items, as the order-pad administrator (001) and the
    /// delivery centre (067) ask it for a table's combo discount.
    /// </summary>
    public class ComboTests
    {
        // A table with one item of each of a combo's two subgroups makes the combo, and its
        // discount is the table's; with one of them only, there is none
        [Fact]
        public void ComboDaMesaDaSeuDesconto()
        {
            Ambiente.Prepara();
            const string limpa = "DELETE FROM [Movimentação] WHERE [Mesa] IN (95300, 95301); DELETE FROM [Estoque] WHERE [Código Produto] IN (95301, 95302); " +
                "DELETE FROM [Combo] WHERE [codigo] = 9530; DELETE FROM [ComboSubgrupo] WHERE [CODIGOCOMBO] = 9530; DELETE FROM [ComboEstoque] WHERE [CODIGOCOMBO] = 9530";
            Ambiente.Consulta(limpa);
            Ambiente.Consulta("INSERT INTO [Estoque] ([Código Produto], [Loja], [Nome Produto], [Subgrupo]) VALUES (95301, 1, 'TESTE J053 LANCHE', 'TESTE J053 LANCHES'), (95302, 1, 'TESTE J053 SUCO', 'TESTE J053 BEBIDAS'); " +
                "INSERT INTO [Combo] ([codigo], [CodigoLoja], [Descricao], [ValorDesconto]) VALUES (9530, 1, 'TESTE J053 COMBO', 2.5); " +
                "INSERT INTO [ComboSubgrupo] ([CODIGOCOMBO], [CODIGOLOJA], [CodigoSubGrupo], [QuantidadeItens]) VALUES (9530, 1, 95311, 1), (9530, 1, 95312, 1); " +
                "INSERT INTO [ComboEstoque] ([CODIGOCOMBO], [CODIGOLOJA], [CodigoSubGrupo], [CodigoEstoque]) VALUES (9530, 1, 95311, 95301), (9530, 1, 95312, 95302); " +
                "INSERT INTO [Movimentação] ([Mesa], [Código Produto], [Nome Produto], [Contador Inteiros], [Quantidade], [Preço]) VALUES " +
                "(95300, 95301, 'TESTE J053 LANCHE', 1, 1, 12), (95300, 95302, 'TESTE J053 SUCO', 2, 1, 6), (95301, 95301, 'TESTE J053 LANCHE', 1, 1, 12)");
            try
            {
                Assert.Equal(2.5m, new Combo().MontarComboBanco(Config.ConexaoDados, "95300", "1"));
                Assert.Equal(0m, new Combo().MontarComboBanco(Config.ConexaoDados, "95301", "1"));
            }
            finally
            {
                Ambiente.Consulta(limpa);
            }
        }
    }
}
