/*
 * Two-valued sex classification, Masculino or Feminino, numbered zero and one by default.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum SexoEnum
    {
        Masculino,
        Feminino
    }
}
