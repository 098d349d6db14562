/*
 * Item kinds, Normal or Fracionado, numbered zero and one by default.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum TipoItemEnum
    {
        Normal,
        Fracionado
    }
}
