/*
 * Table order states, numbered zero to three in declaration order.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum StatusPedidoMesaEnum
    {
        Disponivel,
        Aberta,
        EmDigitacao,
        Fechada
    }
}
