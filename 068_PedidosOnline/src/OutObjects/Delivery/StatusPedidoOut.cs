/*
 * Delivery status response in which an unset Status defaults to NaoEncontrado.
 */
using PedidosOnline.Enum;

namespace PedidosOnline.OutObjects.Delivery
{
    public class StatusPedidoOut : BaseOut
    {
        public StatusPedidoDeliveryEnum Status { get; set; }
    }
}
