/*
 * Completion message carrying a request Guid and the delivery order result.
 */
using System;

namespace PedidosOnline.InObjects
{
    public class EnviarPedidoCompletedIn : BaseIn
    {
        public Guid RequestID { get; set; }
        public Common.ResultadoPedidoDeliveryDTO Resultado { get; set; }
    }
}
