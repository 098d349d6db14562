/*
 * Holds the complementary information text and the additional information meant for the tax
 * authority.
 */
namespace NFe.Common
{
	public class InformacaoAdicionalDTO : IBaseDTO
	{
		public string InformacoesComplementares { get; set; }
		public string InformacoesAdicionaisFisco { get; set; }
	}
}
