/*
 * Registration status of the recipient, with values 1, 2 and 9; the jump to 9 leaves 0 and 3 to 8
 * without a member, so the default matches none.
 */
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum IndicadorInscricaoEstadualDestinatarioEnum
    {
        [Description("Contribuinte ICMS")]
        ContribuinteICMS = 1,
        [Description("Contribuinte isento de Inscrição")]
        ContribuinteIsentoDeInscricaoNoCadastroDeContribuintesDoICMS = 2,
        [Description("Não Contribuinte")]
        NaoContribuinte = 9
    }
}
