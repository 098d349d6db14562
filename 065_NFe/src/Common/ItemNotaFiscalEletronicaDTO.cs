/*
 * Holds one line of a note: the product, quantity, adjustments, totals, and per-item ICMS (regular
 * or Simples Nacional), PIS and COFINS data.
 */
using NFe.Common.Tributos;

namespace NFe.Common
{    
    public class ItemNotaFiscalEletronicaDTO : IBaseDTO
    {
        public ProdutoDTO Produto { get; set; }
        public decimal Quantidade { get; set; }
        public decimal Acrescimo { get; set; }
        public decimal Desconto { get; set; }
        public decimal Seguro { get; set; }
        public decimal Frete { get; set; }
        /// <summary>
        /// Both totals are plain settable values; nothing here derives them from quantity, price or
        /// adjustments.
        /// </summary>
        public decimal ValorTotal { get; set; }
        public decimal TotalTributos { get; set; }

		public ICMSRegimeNormalDTO ICMSRegimeNormal { get; set; }
		public ICMSSimplesNacionalDTO ICMSSimplesNacional { get; set; }
		public PisDTO PIS { get; set; }
		public CofinsDTO COFINS { get; set; }
    }
}
