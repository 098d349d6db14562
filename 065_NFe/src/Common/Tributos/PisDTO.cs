/*
 * Plain data carrier for PIS, shaped like CofinsDTO: a PisCofinsCstDTO code, an optional
 * calculation type and decimal amounts defaulting to zero.
 */
using NFe.Common.Enums;
using NFe.Enum;

namespace NFe.Common.Tributos
{
    public class PisDTO: IBaseDTO
    {
        public PisCofinsCstDTO CST { get; set; }
        public TipoCalculoEnum? TipoCalculo { get; set; }
        public decimal Aliquota { get; set; }
        public decimal BaseCalculo { get; set; }
        public decimal ValorTotal { get; set; }
    }
}
