/*
 * Direction of a document: Entrada is 0 and Saida is 1.
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum TipoDocumentoEnum
    {
        [Description("Entrada")]
        Entrada = 0,
        [Description("Saída")]
        Saida = 1
    }
}
