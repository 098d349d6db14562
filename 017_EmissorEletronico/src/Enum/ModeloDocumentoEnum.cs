/*
 * Two document models whose values are 55 and 65 themselves.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum ModeloDocumentoEnum
    {
        NFe = 55,
        NFCe = 65
    }
}
