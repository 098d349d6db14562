/*
 * Presence indicator with values 0 to 4 and 9, where 0 means not applicable and is also the
 * default.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum IndicadorPresencialEnum
    {
        [Description("Não se aplica")]
        NaoSeAplica = 0,
        [Description("Operação presencial")]
        OperacaoPresencial = 1,
        [Description("Operação não presencial, pela Internet")]
        OperacaoNaoPresencialInternet = 2,
        [Description("Operação não presencial, Teleatendimento")]
        OperacaoNaoPresencialTeleatendimento = 3,
        [Description("NFCe em operação com entrega a domicilio")]
        NFCeEmOperacaoComEntregaADomicilio = 4,
        [Description("Operação não presencial, outros")]
        OperacaoNaoPresencialOutros = 9
    }
}
