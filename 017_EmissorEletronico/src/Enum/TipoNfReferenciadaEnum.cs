/*
 * Referenced note kinds declared out of value order, 55, 1 then 4, so sorting by value puts Nfe
 * last.
 */
using System;
using System.ComponentModel;

namespace EmissorEletronico.Enum
{
    public enum TipoNfReferenciadaEnum
    {
        [Description("NF-e")]
        Nfe = 55,
        [Description("Nota Fiscal")]
        NotaFiscal = 1,
        [Description("Nota Fiscal Produtor")]
        NotaFiscalProdutor = 4
    }
}
