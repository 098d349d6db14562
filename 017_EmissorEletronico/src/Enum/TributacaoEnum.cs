/*
 * Taxation kinds with implicit values 0 to 4, each given a one-letter Description code, such as F
 * for SubstituicaoTributaria.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum TributacaoEnum
    {
        [Description("N")]
        NaoTributado,
        [Description("T")]
        Tributado,
        [Description("F")]
        SubstituicaoTributaria,
        [Description("I")]
        Isento,
        [Description("S")]
        Servico
    }
}
