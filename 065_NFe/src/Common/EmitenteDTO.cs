/*
 * Holds the emitter data read by Emitente.Validar, which needs Endereco set and requires CNAE when
 * InscricaoMunicipal is filled.
 */
namespace NFe.Common
{
	public class EmitenteDTO : IBaseDTO
	{
		public int? Codigo { get; set; }
		public string CNPJ { get; set; }
		public string RazaoSocial { get; set; }
		public string NomeFantasia { get; set; }
		public string InscricaoEstadual { get; set; }
		public string InscricaoMunicipal { get; set; }
		public string CNAE { get; set; }
		public EnderecoDTO Endereco { get; set; }
		public string Loja { get; set; }
	}
}
