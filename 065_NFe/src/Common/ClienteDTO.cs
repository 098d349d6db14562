/*
 * Holds a customer's identity, registration, address, customer type and recipient type.
 */
using NFe.Enum;
using NFe.Extensions;

namespace NFe.Common
{
	public class ClienteDTO : IBaseDTO
	{
		public int Codigo { get; set; }
		public string Nome { get; set; }
		public string Cpf { get; set; }
		public string Cnpj { get; set; }
		public string InscricaoEstadual { get; set; }
		public TipoClienteEnum TipoCliente { get; set; }
		/// <summary>
		/// Read-only and computed on every read from TipoCliente, so it always follows the current
		/// enum value.
		/// </summary>
		public string TipoClienteDescricao { get { return TipoCliente.GetEnumDescription(); } }
		public EnderecoDTO Endereco { get; set; }
		public TipoDestinatarioEnum TipoDestinatario { get; set; }
	}
}
