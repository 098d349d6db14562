/*
 * Yes-or-no flag for a final-consumer operation, with Nao as the default 0.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum IndicadorOperacaoCosumidorFinalEnum
    {
        [Description("Não")]
        Nao = 0,
        [Description("Consumidor final")]
        ConsumidorFinal = 1
    }
}
