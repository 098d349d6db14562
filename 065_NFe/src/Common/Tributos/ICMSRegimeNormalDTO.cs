/*
 * Plain data carrier for normal-regime ICMS: a CstDTO plus nullable decimal amounts, where null
 * means not set rather than zero.
 */
using System;

namespace NFe.Common.Tributos
{
    public class ICMSRegimeNormalDTO: IBaseDTO
    {
        public CstDTO CST { get; set; }
        public Decimal? BaseCalculo { get; set; }
        public Decimal? ReducaoBaseCalculo { get; set; }
        public Decimal? BaseCalculoFinal { get; set; }
        public Decimal? Aliquota { get; set; }
        public Decimal? ValorTotal { get; set; }
    }
}
