/*
 * Person kinds, Fisica or Juridica, numbered zero and one by default.
 */
using System;

namespace PedidosOnline.Enum
{
    public enum TipoPessoaEnum
    {
        Fisica,
        Juridica
    }
}
