/*
 * Customer data carried with a delivery order: name, person type, sex, CPF/CNPJ, address, and how
 * the customer learned of the store.
 */
namespace PedidosOnline.Common
{
    using PedidosOnline.Enum;

    public class ClienteDTO
    {
        public string NomeCompleto { get; set; }

        public TipoPessoaEnum TipoPessoa { get; set; }

        public SexoEnum Sexo { get; set; }

        public string CpfCnpj { get; set; }

        public EnderecoDTO Endereco { get; set; }

        public string ConheceuComo { get; set; }
    }
}
