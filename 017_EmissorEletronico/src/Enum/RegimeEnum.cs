/*
 * Tax regime with values 1 to 3; the Description of value 2 contains an en dash.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum RegimeEnum
    {
        [Description("Simples Nacional")]
        SimplesNacional = 1,
        [Description("Simples Nacional – excesso")]
        SimplesNacionalExcesso = 2,
        [Description("Regime Normal")]
        RegimeNormal = 3
    }
}
