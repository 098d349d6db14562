/*
 * Three levels with implicit values 0 to 2, so the default is Bloqueado.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum ImposicaoEnum
    {
        Bloqueado,
        Opcional,
        Obrigatorio
    }
}
