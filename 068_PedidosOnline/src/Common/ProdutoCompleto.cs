/*
 * Product with its full register data: print location, cover-charge flag, tax code and rate,
 * credits, maximum sale quantity and online-stock flag.
 */
using System;

namespace PedidosOnline.Common
{
    public class ProdutoCompleto : ProdutoDTO
    {
        public String LocalImpressao { get; set; }
        public Boolean CobrarConsumacao { get; set; }
        public String Tributo { get; set; }
        public Decimal Imposto { get; set; }
        public Decimal Creditos { get; set; }
        public Decimal QuantidadeMaximaVenda { get; set; }
        public Boolean EstoqueOnline { get; set; }
    }
}
