/*
 * Severity of a message: Erro is 0 and Alerta is 1.
 */
using System;
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum TipoErroEnum
    {
        [Description("Erro")]
        Erro,
        [Description("Alerta")]
        Alerta
    }
}
