/*
 * Holds a store's identity, registrations, CNAE and address, matching EmitenteDTO's fields, plus a
 * Simples Nacional credit rate.
 */
namespace NFe.Common
{
	public class LojaDTO : IBaseDTO
	{
		public string CNPJ { get; set; }
		public string RazaoSocial { get; set; }
		public string NomeFantasia { get; set; }
		public string InscricaoEstadual { get; set; }
		public string InscricaoMunicipal { get; set; }
		public string CNAE { get; set; }
		public decimal AliquotaCreditoSimplesNacional { get; set; }
		public EnderecoDTO Endereco { get; set; }
	}
}
