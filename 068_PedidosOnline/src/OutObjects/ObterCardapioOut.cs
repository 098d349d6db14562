/*
 * Menu query result that exposes the products as a mutable List.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects
{
    public class ObterCardapioOut : BaseOut
    {
        public List<ProdutoDTO> Produtos { get; set; }
    }
}
