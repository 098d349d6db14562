/*
 * Payment methods with implicit values 0 to 7, each carrying a two-digit AmbientValue code.
 */
using System;
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum TipoFormaPagamentoEnum
    {
        [AmbientValue("01")]
        Dinheiro,
        [AmbientValue("02")]
        Cheque,
        [AmbientValue("03")]
        CartaoDeCredito,
        [AmbientValue("04")]
        CartaoDeDebito,
        [AmbientValue("11")]
        Ticket,
        /// <summary>
        /// ContraVale, Assinada and Cortesia all share code 99, so the code alone cannot tell which
        /// of the three was chosen.
        /// </summary>
        [AmbientValue("99")]
        ContraVale,
        [AmbientValue("99")]
        Assinada,
        [AmbientValue("99")]
        Cortesia
    }
}
