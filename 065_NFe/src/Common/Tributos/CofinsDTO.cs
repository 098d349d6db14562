/*
 * Plain data carrier for COFINS: a PisCofinsCstDTO code, an optional calculation type, and three
 * decimal amounts that default to zero.
 */
using NFe.Common.Enums;
using NFe.Enum;

namespace NFe.Common.Tributos
{
    public class CofinsDTO: IBaseDTO
    {
        public PisCofinsCstDTO CST { get; set; }
        public TipoCalculoEnum? TipoCalculo { get; set; }
        public decimal Aliquota { get; set; }
        public decimal BaseCalculo { get; set; }
        public decimal ValorTotal { get; set; }
    }
}
