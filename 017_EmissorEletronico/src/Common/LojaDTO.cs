/*
 * Holds a store's registration data, tax numbers, credit rate and address as a plain property bag
 * with no behavior; the address stays null until assigned.
 */
namespace EmissorEletronico.Common
{
    public class LojaDTO : BaseDTO
    {
        public string CNPJ { get; set; }
        public string RazaoSocial { get; set; }
        public string NomeFantasia { get; set; }
        public string InscricaoEstadual { get; set; }
        public string InscricaoMunicipal { get; set; }
        public string CNAE { get; set; }
        public decimal AliquotaCreditoSimplesNacional { get; set; }
        public EnderecoDTO Endereco { get; set; }
        public int Codigo { get; set; }
    }
}
