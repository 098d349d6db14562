/*
 * Holds a product's catalogue data, CFOP, ICMS, PIS and COFINS tax settings, prices and sale
 * flags.
 */
namespace NFe.Common
{
    public class ProdutoDTO : IBaseDTO
    {
        public string Codigo { get; set; }
        public string Descricao { get; set; }
        public string Grupo { get; set; }
        public string Subgrupo { get; set; }
        public string Unidade { get; set; }
        public string NCM { get; set; }
        /// <summary>
        /// The constructor sets this to an empty CfopDTO, so a new product starts with a non-null
        /// CFOP. Because CfopDTO derives from IBaseDTO, Clone gives the copy its own CFOP object
        /// instead of sharing it.
        /// </summary>
        public CfopDTO CFOP { get; set; }
		public NFe.Enum.TributacaoEnum? Tributo { get; set; }
        public decimal PrecoUnitario { get; set; }
        public string TipoItem { get; set; }
        /// <summary>
        /// The ST entry base and value are strings, not decimals, so any arithmetic on them needs
        /// parsing first.
        /// </summary>
        public string BaseCalculoICMSSTEntrada { get; set; }
        public string ValorICMMSSTEntrada { get; set; }
        public string CodigoFornecedorST { get; set; }
        public string NFFornecedorST { get; set; }
        public string SerieNFST { get; set; }
        public decimal AliquotaOlhoImposto { get; set; }
        public bool PermiteVendaFracionada { get; set; }
        public string CstCsosn { get; set; }
        /// <summary>
        /// CstCsosn and CSOSN mirror the pair with the same names in ConfiguracaoTipoNotaDTO.
        /// </summary>
        public bool CSOSN { get; set; }
        public decimal? PercentReducaoBCICMS { get; set; }
        public decimal? Imposto { get; set; }
        public string PisCST { get; set; }
		public NFe.Enum.TipoCalculoEnum? PISTipoCalculo { get; set; }
		public decimal PISAliquota { get; set; }
        public string CofinsCST { get; set; }
		public NFe.Enum.TipoCalculoEnum? CofinsTipoCalculo { get; set; }
		public decimal CofinsAliquota { get; set; }
        public decimal PrecoCompra { get; set; }
        public bool NaoExibirNoCardapio { get; set; }
        public bool Pesavel { get; set; }

        /// <summary>
        /// Only CFOP is initialised. Every other reference property stays null until it is set.
        /// </summary>
        public ProdutoDTO()
        {
            CFOP = new CfopDTO();
        }
    }
}
