/*
 * Base order holding the list of items of one concrete item type.
 */
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    public abstract class PedidoDTO<T> where T : ItemPedidoDTO<T>
    {
        public List<T> Itens { get; set; }
    }
}
