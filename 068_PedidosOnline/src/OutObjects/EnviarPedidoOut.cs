/*
 * Result of sending an order: an order number, a success flag and a nullable delivery estimate.
 */
using System;

namespace PedidosOnline.OutObjects
{
    public class EnviarPedidoOut : BaseOut
    {
        public int NumeroPedido { get; set; }
        public bool Sucesso { get; set; }
        public DateTime? PrevisaoEntrega { get; set; }
    }
}
