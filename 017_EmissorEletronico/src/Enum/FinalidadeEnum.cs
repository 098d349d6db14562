/*
 * Two purposes whose Description texts begin with their numeric values, 1 and 4.
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum FinalidadeEnum
    {
        [Description("1-NFe Normal")]
        NFeNormal = 1,
        [Description("4-NFe Devolução/Retorno")]
        NFeDevolucaoRetorno = 4
    }
}
