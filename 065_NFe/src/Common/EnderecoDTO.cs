/*
 * Holds an address with phone and e-mail. Numero and MunicipioNumeroIBGE are nullable, so
 * validation treats null as missing; UFNumeroIBGE is a plain int, where zero means missing.
 */
namespace NFe.Common
{
	public class EnderecoDTO : IBaseDTO
	{
		public string Logradouro { get; set; }
		public int? Numero { get; set; }
		public string Complemento { get; set; }
		public string Bairro { get; set; }
		public string Municipio { get; set; }
		public int? MunicipioNumeroIBGE { get; set; }
		public string UF { get; set; }
		public int UFNumeroIBGE { get; set; }
		public string CEP { get; set; }
		public string DDD { get; set; }
		public string Telefone { get; set; }
		public string EMail { get; set; }
	}
}
