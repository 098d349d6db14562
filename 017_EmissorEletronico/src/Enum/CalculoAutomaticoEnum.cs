using System;

namespace EmissorEletronico.Enum
{
    ///<summary>
    /// Enum para calculo automático de Percentual Total de tributos
    ///</summary>
    public enum CalculoAutomaticoEnum
    {
        /// <summary>
        /// Nunca is 0, so it is the default value.
        /// </summary>
        Nunca = 0,
        Sempre = 1,
        ComAliquotaPreenchida = 2
    }
}
