/*
 * Payment kinds, each tagged with an uppercase Description and an AmbientValue string; several
 * members share the same AmbientValue, so that value alone does not identify a member.
 */
using System;
using System.ComponentModel;

namespace PedidosOnline.Enum
{
    public enum TipoFormaPagamentoEnum
    {
        [AmbientValue("1")]
        [Description("DINHEIRO")]
        Dinheiro,
        [AmbientValue("1")]
        [Description("CHEQUE")]
        Cheque,
        [AmbientValue("3")]
        [Description("CARTAO DE CREDITO")]
        CartaoDeCredito,
        [AmbientValue("3")]
        [Description("CARTAO DE DEBITO")]
        CartaoDeDebito,
        [AmbientValue("2")]
        [Description("TICKET")]
        Ticket
    }
}
