/*
 * Catalog product adding subgroup, fractional-sale and show-as-add-on flags, the codes of allowed
 * add-ons, points, and minimum and maximum add-on quantities.
 */
using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    public class ProdutoDTO : ProdutoBaseDTO
    {
        public String Subgrupo { get; set; }
        public Boolean PermitirVendaFracionada { get; set; }
        public Boolean ExibirComoAdicional { get; set; }
        public List<String> ProdutosAdicionais { get; set; }
        public Decimal Pontos { get; set; }
        public Decimal AdicionaisQuantidadeMinima { get; set; }
        public Decimal AdicionaisQuantidadeMaxima { get; set; }
    }
}
