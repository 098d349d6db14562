/*
 * Person type with individual at 0 and company at 1, so individual is the default.
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum TipoClienteEnum
    {
        [Description("Pessoa Física")]
        PessoaFisica = 0,
        [Description("Pessoa Jurídica")]
        PessoaJuridica = 1
    }
}
