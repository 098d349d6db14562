/*
 * Issue mode where normal is 1 and offline NFC-e contingency is 9.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum TipoEmissaoNota
    {
        EmissaoNormal = 1,
        ContingenciaOffLineNFCe = 9
    }
}
