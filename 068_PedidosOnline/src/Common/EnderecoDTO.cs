/*
 * Postal and contact address of a customer. The IBGE municipality and state numbers are nullable,
 * so an absent code is null rather than 0; all other fields are free text.
 */
namespace PedidosOnline.Common
{
    public class EnderecoDTO
    {
        public string Logradouro { get; set; }

        public string Numero { get; set; }

        public string Complemento { get; set; }

        public string Bairro { get; set; }

        public string Municipio { get; set; }
 
        public int? MunicipioNumeroIBGE { get; set; }

        public string UF { get; set; }

        public int? UFNumeroIBGE { get; set; }

        public string CEP { get; set; }

        public string DDD { get; set; }

        public string Telefone { get; set; }
  
        public string EMail { get; set; }
    }
}
