/*
 * Order states stored as integers; zero, the default for an unset value, is NaoEncontrado.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum StatusPedidoEnum
    {
        NaoEncontrado = 0,
        Recepcionado = 1,
        Entregando = 2,
        Concluido = 3
    }
}
