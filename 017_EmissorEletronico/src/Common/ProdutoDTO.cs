/*
 * Carries a product's catalogue data, unit and purchase prices, CFOP, ICMS, PIS and COFINS
 * settings, ST entry references, and the tax-burden rates and values for the item. It performs no
 * calculation. Its only behavior is the constructor, which gives every new instance an empty
 * CfopDTO.
 */
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class ProdutoDTO : BaseDTO
    {
        public string Codigo { get; set; }
        public string Descricao { get; set; }
        public string Grupo { get; set; }
        public string Subgrupo { get; set; }
        public string Unidade { get; set; }
        public string NCM { get; set; }

        public CfopDTO CFOP { get; set; }

        public TributacaoEnum? Tributo { get; set; }
        public decimal PrecoUnitario { get; set; }
        public string TipoItem { get; set; }
        /// <summary>
        /// These ST entry amounts are strings rather than decimals, so any number formatting or
        /// parsing is left to callers.
        /// </summary>
        public string BaseCalculoICMSSTEntrada { get; set; }
        public string ValorICMMSSTEntrada { get; set; }
        public string CodigoFornecedorST { get; set; }
        public string NFFornecedorST { get; set; }
        public string SerieNFST { get; set; }

        public decimal AliquotaTotalOlhoNoImposto { get; set; }
        public decimal AliquotaTributosFederais { get; set; }
        public decimal AliquotaTributosEstaduais { get; set; }
        public decimal AliquotaTributosMunicipais { get; set; }
        public decimal ValorTotalOlhoNoImposto { get; set; }
        public decimal ValorTributosFederais { get; set; }
        public decimal ValorTributosEstaduais { get; set; }
        public decimal ValorTributosMunicipais { get; set; }
        public string FonteOlhoNoImposto { get; set; }
        public string ChaveOlhoNoImposto { get; set; }

		public bool PermiteVendaFracionada { get; set; }
        /// <summary>
        /// CstCsosn holds the code as text, and CSOSN is a separate boolean flag beside it.
        /// </summary>
        public string CstCsosn { get; set; }
        public bool CSOSN { get; set; }
        public decimal? PercentReducaoBCICMS { get; set; }
        public decimal? Imposto { get; set; }
        public string PisCST { get; set; }

        /// <summary>
        /// These flat PIS and COFINS fields have the same shape as the calculation type and rate
        /// held by PisDTO and CofinsDTO.
        /// </summary>
        public TipoCalculoEnum? PISTipoCalculo { get; set; }
        public decimal PISAliquota { get; set; }
        public string CofinsCST { get; set; }

        public TipoCalculoEnum? CofinsTipoCalculo { get; set; }

        public decimal CofinsAliquota { get; set; }
        public decimal PrecoCompra { get; set; }       

        /// <summary>
        /// Indica se o produto não deve ser exibido no cardápio eletrônico (ou seja, se no cardápio tradicional este produto é 
        /// exibido como um sub-item.
        /// </summary>
        public bool NaoExibirNoCardapio { get; set; }

        /// <summary>
        /// Indica se o produto é pesavel.
        /// </summary>
        public bool Pesavel { get; set; }

        /// <summary>
        /// Because CFOP is created here, code that reads Produto.CFOP on a fresh product gets an
        /// empty object instead of null. A caller can still set it to null afterwards.
        /// </summary>
        public ProdutoDTO()
        {
            CFOP = new CfopDTO();
        }
    }
}
