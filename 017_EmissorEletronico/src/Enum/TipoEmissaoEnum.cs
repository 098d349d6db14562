/*
 * Own issuance at 0, which is the default, versus third-party issuance at 1.
 */
using System.ComponentModel;
namespace EmissorEletronico.Enum
{
    public enum TipoEmissaoEnum
    {
        [Description("Emissão Própria")]
        EmissaoPropria = 0,
        [Description("Terceiros")]
        Terceiros = 1
    }
}
