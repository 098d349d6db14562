using System;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Delivery submission result with the order number and an optional delivery estimate.
    /// </summary>
    public class ResultadoPedidoDeliveryDTO : ResultadoPedidoDTO
    {
        public Int32 NumeroPedido { get; set; }
        public DateTime? PrevisaoEntrega { get; set; }
    }
}
