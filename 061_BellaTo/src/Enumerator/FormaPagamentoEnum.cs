using System.ComponentModel;

namespace BellaTo.Enumerator
{
    /// <summary>
    /// Sitef and Auttar members reuse the same labels, so the numeric value, not Description, tells
    /// the provider apart.
    /// </summary>
    public enum FormaPagamentoEnum
    {
        [AmbientValue("2"), Description("1 - CARTÃO DE DÉBITO")]
        CartaoDebitoSitef = 2,
        [AmbientValue("3"), Description("2 - CARTÃO DE CRÉDITO")]
        CartaoCreditoSitef = 3,
        [AmbientValue("101"), Description("1 - CARTÃO DE DÉBITO")]
        CartaoDebitoAuttar = 101,
        [AmbientValue("112"), Description("2 - CARTÃO DE CRÉDITO")]
        CartaoCreditoAuttar = 112,
        /// <summary>
        /// Cancellation members carry AmbientValue 1 or 2, unlike their numeric values 10 to 13,
        /// and repeat across providers.
        /// </summary>
        [AmbientValue("1"), Description("1 - Cancelar Débito")]
        CancelarDebitoAuttar = 10,
        [AmbientValue("2"), Description("2 - Cancelar Crédito")]
        CancelarCreditoAuttar = 11,
        [AmbientValue("1"), Description("1 - Cancelar Débito")]
        CancelarDebitoSitef = 12,
        [AmbientValue("2"), Description("2 - Cancelar Crédito")]
        CancelarCreditoSitef = 13,
        /// <summary>
        /// The names the program's payment screens compare with: each equal to the form it names
        /// (with its attributes, as the value's name may read as either), or a value of its own
        /// where it names none of the above.
        /// </summary>
        [AmbientValue("2"), Description("1 - CARTÃO DE DÉBITO")]
        Debito = CartaoDebitoSitef,
        [AmbientValue("3"), Description("2 - CARTÃO DE CRÉDITO")]
        Credito = CartaoCreditoSitef,
        [AmbientValue("101"), Description("1 - CARTÃO DE DÉBITO")]
        DebitoAuttar = CartaoDebitoAuttar,
        [AmbientValue("112"), Description("2 - CARTÃO DE CRÉDITO")]
        CreditoAuttar = CartaoCreditoAuttar,
        Debito_A_Vista = 20,
        Credito_Parcelado = 21,
        DebitoConta = 22,
        DebitoContaEletronico = 23,
        FormaPagamentoAdministrativo = 24,
        ViaAdministradora = 25
    }
}
