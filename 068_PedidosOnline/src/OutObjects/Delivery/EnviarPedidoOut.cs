/*
 * Delivery submission response with the order number, a success flag and an optional delivery
 * estimate.
 */
using System;

namespace PedidosOnline.OutObjects.Delivery
{
    public class EnviarPedidoOut : BaseOut
    {
        public Int32 NumeroPedido { get; set; }
        public Boolean Sucesso { get; set; }
        public DateTime? PrevisaoEntrega { get; set; }
    }
}
