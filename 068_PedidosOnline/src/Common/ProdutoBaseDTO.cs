/*
 * Shared product fields: code, description and sale price.
 */
using System;

namespace PedidosOnline.Common
{
    public abstract class ProdutoBaseDTO
    {
        public String Codigo { get; set; }
        public String Descricao { get; set; }
        public Decimal PrecoVenda { get; set; }
    }
}
