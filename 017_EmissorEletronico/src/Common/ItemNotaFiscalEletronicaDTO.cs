/*
 * Holds one line of an electronic invoice: the product, its quantity, the money amounts for
 * discount, surcharge, freight and insurance with their apportioned shares, and per-item tax
 * objects. Nothing is computed here, so ValorTotal, TotalTributos and ValorLiquido hold whatever
 * callers set.
 */
using RenroNex.Extensions;
using EmissorEletronico.Common;
using EmissorEletronico.Common.Tributos;

namespace EmissorEletronico.Common
{
    public class ItemNotaFiscalEletronicaDTO : BaseDTO
    {
        public ProdutoDTO Produto { get; set; }

         public decimal Quantidade {get;set;}
         public decimal Acrescimo {get;set;}
         public decimal Desconto {get;set;}
         public decimal DescontoRateio {get;set;}
         public decimal AcrescimoRateio {get;set;}
         public decimal Seguro {get;set;}
         public decimal Frete {get;set;}
         public decimal ValorTotal {get;set;}
         public decimal TotalTributos {get;set;}
         /// <summary>
         /// ICMS is typed as the abstract IcmsDTO, so an item holds either an ICMSRegimeNormalDTO
         /// with a CST or an ICMSSimplesNacionalDTO with a CSOSN.
         /// </summary>
         public IcmsDTO ICMS { get; set; }
         public ISSQNDTO ISSQN { get; set; }
         public PisDTO PIS { get; set; }
         public CofinsDTO COFINS { get; set; }
         public decimal ValorLiquido {get;set;}

        public CupomReferenciadoDTO CupomReferenciado { get; set; }

        /// <summary>
        /// Indica se o cupom foi dividido: venda acima do valor máximo de um documento fiscal, conforme as regras fiscais
        /// </summary>
        public bool CupomDividido { get; set; }       
    }
}
