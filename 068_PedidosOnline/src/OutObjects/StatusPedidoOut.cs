/*
 * Order status result; an unset Status reads as NaoEncontrado, the enum's zero value.
 */
using PedidosOnline.Enum;

namespace PedidosOnline.OutObjects
{
    public class StatusPedidoOut : BaseOut
    {
        public StatusPedidoEnum Status { get; set; }
    }
}
