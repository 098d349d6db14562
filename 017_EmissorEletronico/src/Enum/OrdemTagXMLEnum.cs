/*
 * Two options for which XML tag comes first: the reduction or the calculation base.
 */
using System;

namespace EmissorEletronico.Enum
{
    public enum OrdemTagXMLEnum
    {
        PrimeiroReducaoBaseCalculo = 1,
        PrimeiroBaseCalculo = 2
    }
}
