/*
 * Holds a note's recipient or sender, with CPF or CNPJ in one string, plus name, state
 * registration, address, code, store and recipient type.
 */
using NFe.Enum;

namespace NFe.Common
{
	public class DestinatarioRemetenteDTO : IBaseDTO
	{
		public string CpfCnpj { get; set; }
		public string RazaoSocial { get; set; }
		public string InscricaoEstadual { get; set; }
		public EnderecoDTO Endereco { get; set; }
		public int Codigo { get; set; }
		public string Loja { get; set; }
		public TipoDestinatarioEnum TipoDestinatario { get; set; }
	}
}
