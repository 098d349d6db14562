/*
 * Holds a note's totals: an ICMS subtotal, an ISS subtotal, and the note-wide amounts for freight,
 * insurance, surcharge, discount, taxes and final value. Nothing is summed here; callers fill
 * every figure.
 */
using RenroNex.Extensions;
using System;


namespace EmissorEletronico.Common
{
    /// <summary>
    /// Unlike TotalDTO, the two subtotal classes do not derive from BaseDTO.
    /// </summary>
    public class TotalIcmsDTO
    {
        public decimal BaseCalculoICMS { get; set; }
        public decimal BaseCalculoIcmsNFe { get; set; }
        public decimal IcmsNFe { get; set; }
        public decimal ICMS { get; set; }
        public decimal TotalProdutos { get; set; }
    }

    public class TotalIssDTO
    {
        /// <summary>
        /// DataPrestacaoServico is not nullable, so if it is never set it holds DateTime.MinValue
        /// rather than null.
        /// </summary>
        public DateTime DataPrestacaoServico { get; set; }
        public decimal BaseCalculoISS { get; set; }
        public decimal TotalServicos { get; set; }
        public decimal ISS { get; set; }
    }

    public class TotalDTO : BaseDTO
    {
        /// <summary>
        /// Both subtotal objects start null until they are assigned.
        /// </summary>
        public TotalIcmsDTO TotalICMS { get; set; }
        public TotalIssDTO TotalISS { get; set; }
        public decimal Seguro { get; set; }
        public decimal Frete { get; set; }
        public decimal Acrescimo { get; set; }
        public decimal Desconto { get; set; }
        public decimal TotalAcrescimo { get; set; }
        public decimal Tributos { get; set; }
        public decimal ValorTributosFederais { get; set; }
        public decimal ValorTributosEstaduais { get; set; }
        public decimal ValorTributosMunicipais { get; set; }
        public decimal PIS { get; set; }
        public decimal COFINS { get; set; }
        public decimal SubTotalNota { get; set; }
        public decimal TotalNota { get; set; }
    }
}
