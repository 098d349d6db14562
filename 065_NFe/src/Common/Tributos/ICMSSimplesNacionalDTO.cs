/*
 * Plain data carrier for Simples Nacional ICMS, keyed by a CsosnDTO; every amount is a nullable
 * decimal, and a null one would be skipped by the Decimal? WriteElement overloads.
 */
using System;

namespace NFe.Common.Tributos
{
    public class ICMSSimplesNacionalDTO: IBaseDTO
    {
        public CsosnDTO CSOSN { get; set; }
        public Decimal? BaseCalculo { get; set; }
        public Decimal? ReducaoBaseCalculo { get; set; }
        public Decimal? BaseCalculoFinal { get; set; }
        public Decimal? AliquotaICMS { get; set; }
        public Decimal? ValorTotal { get; set; }
        public Decimal? Aliquota { get; set; }
        public Decimal? Credito { get; set; }
    }
}
