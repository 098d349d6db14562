/*
 * Selects the TEF provider by number: Sitef is 1 and Auttar is 2.
 */
using System.ComponentModel;

namespace BellaTo.Enumerator
{
    public enum TipoTefEnum
    {
        [AmbientValue("1"),Description("SITEF")]
        Sitef = 1,
        [AmbientValue("2"), Description("AUTTAR")]
        Auttar = 2
    }
}
