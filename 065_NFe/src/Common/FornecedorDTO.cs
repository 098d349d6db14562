/*
 * Holds a supplier's code, name, CNPJ, state registration and the state's IBGE number.
 */
namespace NFe.Common
{
	public class FornecedorDTO : IBaseDTO
	{
		public int Codigo { get; set; }
		public string Nome { get; set; }
		public string Cnpj { get; set; }
		public string InscricaoEstadual { get; set; }
		public int IBGEEstado { get; set; }
	}
}
