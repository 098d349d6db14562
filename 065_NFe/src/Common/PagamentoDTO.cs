/*
 * Holds the amount paid with each payment method as a separate decimal; no total is derived here.
 */
namespace NFe.Common
{
    public class PagamentoDTO : IBaseDTO
    {
        public decimal ValorDinheiro { get; set; }
        public decimal ValorCartao { get; set; }
        public decimal ValorCheque { get; set; }
        public decimal ValorTicket { get; set; }
        public decimal ValorContraVale { get; set; }
        public decimal ValorAssinada { get; set; }
        public decimal ValorCortesia { get; set; }
    }
}
