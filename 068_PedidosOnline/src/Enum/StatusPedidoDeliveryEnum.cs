/*
 * Delivery order states, where the default value zero is NaoEncontrado.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum StatusPedidoDeliveryEnum
    {
        NaoEncontrado,
        Recepcionado,
        Entregando,
        Concluido
    }
}
