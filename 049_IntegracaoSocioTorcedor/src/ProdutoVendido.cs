using System;
using System.Globalization;

namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// One line of the sales file sent to the club: the sale, the item and the discount given.
    /// </summary>
    public class ProdutoVendido
    {
        public TipoRegistro TipoRegistro { get; set; }
        public DescontoLocal Desconto { get; set; }
        public DateTime DataVenda { get; set; }
        public long CodigoProduto { get; set; }
        public string Descricao { get; set; }
        public decimal Quantidade { get; set; }
        public decimal Valor { get; set; }
        public decimal ValorDesconto { get; set; }

        /// <summary>
        /// Fields separated by "|" like the club's own lists, values with a dot.
        /// </summary>
        public override string ToString()
        {
            return string.Join("|", TipoRegistro, Desconto.CnpjLoja, Desconto.NumeroSerieEcf, Desconto.NumeroCupomEcf, DataVenda.ToString("dd/MM/yyyy HH:mm:ss"),
                Desconto.Vendedor, Desconto.NumeroMesa, Desconto.Cpf, CodigoProduto, Descricao,
                Quantidade.ToString("0.000", CultureInfo.InvariantCulture), Valor.ToString("0.00", CultureInfo.InvariantCulture), ValorDesconto.ToString("0.00", CultureInfo.InvariantCulture));
        }
    }
}
