/*
 * Whether a value is a percentage (1) or a fixed amount (2).
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum TipoCalculoEnum
    {
        [Description("PERCENTUAL")]
        Percentual = 1,
        [Description("VALOR")]
        Valor = 2,
    }
}
