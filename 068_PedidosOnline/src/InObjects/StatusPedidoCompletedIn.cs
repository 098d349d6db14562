/*
 * Completion message holding a request Guid and an order status lookup result.
 */
using System;

namespace PedidosOnline.InObjects
{
    public class StatusPedidoCompletedIn
    {
        public Guid RequestID { get; set; }
        public Common.ResultadoConsultaStatusPedidoDTO Resultado { get; set; }
    }
}
