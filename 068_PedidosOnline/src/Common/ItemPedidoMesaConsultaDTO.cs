/*
 * Table item as returned by queries, with control and external codes.
 */
using System;

namespace PedidosOnline.Common
{
    public class ItemPedidoMesaConsultaDTO : ItemPedidoDTO<ItemPedidoMesaConsultaDTO>
    {
        public String CodigoControle { get; set; }
        public String CodigoExterno { get; set; }
    }
}
