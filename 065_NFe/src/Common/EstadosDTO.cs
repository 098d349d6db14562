/*
 * Pairs a state's UF abbreviation with its description.
 */
namespace NFe.Common
{
	public class EstadosDTO : IBaseDTO
	{
		public string UF { get; set; }
		public string Descricao { get; set; }
	}
}
