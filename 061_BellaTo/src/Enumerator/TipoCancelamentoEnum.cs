/*
 * Names the card types a cancellation can cover for each TEF provider: Sitef uses 1 and 2, Auttar
 * uses 101 and 112, and each value is repeated as its AmbientValue string.
 */
using System.ComponentModel;

namespace BellaTo.Enumerator
{
    public enum TipoCancelamentoEnum
    {
        [AmbientValue("1"), Description("1 - CARTÃO DE DÉBITO")]
        CancelamentoCartaoDebitoSitef = 1,
        [AmbientValue("2"), Description("2 - CARTÃO DE CRÉDITO")]
        CancelamentoCartaoCreditoSitef = 2,
        [AmbientValue("101"), Description("1 - CARTÃO DE DÉBITO")]
        CancelamentoCartaoDebitoAuttar = 101,
        [AmbientValue("112"), Description("2 - CARTÃO DE CRÉDITO")]
        CancelamentoCartaoCreditoAuttar = 112
    }
}
