/*
 * Holds a carrier's identification and address. Unlike most DTOs here, it does not derive from
 * BaseDTO.
 */
namespace EmissorEletronico.Common
{
    public class TransportadorDTO
    {
        public string CpfCnpj { get; set; }
        public string RazaoSocial { get; set; }
        public string InscricaoEstadual { get; set; }
        public EnderecoDTO Endereco { get; set; }
    }
}
