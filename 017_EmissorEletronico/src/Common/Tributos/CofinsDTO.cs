/*
 * Holds one item's COFINS: the CST rules object, calculation type, rate, base and value, all set
 * by callers.
 */
using EmissorEletronico.Enum;


namespace EmissorEletronico.Common.Tributos
{
    public class CofinsDTO : BaseDTO
    {
        public PisCofinsCstDTO CST { get; set; }
        public TipoCalculoEnum? TipoCalculo { get; set; }
        public decimal Aliquota { get; set; }
        public decimal BaseCalculo { get; set; }
        public decimal ValorTotal { get; set; }
    }
}
