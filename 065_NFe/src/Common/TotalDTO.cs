/*
 * Holds a note's totals: ICMS base and value, PIS, COFINS, insurance, taxes, freight, additions,
 * discounts, subtotal, grand total, and a separate NF-e ICMS base and value. All are plain
 * settable decimals; nothing is computed here.
 */
using NFe.Common.Tributos;

namespace NFe.Common
{
    public class TotalDTO : IBaseDTO
    {
        // Icms Padrão
        public decimal BaseCalculoICMS { get; set; }
        public decimal ICMS { get; set; }

		public decimal PIS { get; set; }
		public decimal COFINS { get; set; }
        public decimal Seguro { get; set; }
        public decimal Tributos { get; set; }
        public decimal Frete { get; set; }
        public decimal Acrescimo { get; set; }
        public decimal Desconto { get; set; }

        public decimal TotalAcrescimo { get; set; }

        public decimal SubTotalNota { get; set; }

        // Total Nota
        public decimal TotalNota { get; set; }

        // NF-e Normal
        public decimal BaseCalculoIcmsNFe { get; set; }
        public decimal IcmsNFe { get; set; }
    }
}
