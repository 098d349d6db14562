using System.Xml;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Tributos
{
    /// <summary>
    /// Common ICMS fields; subclasses add the regime-specific code.
    /// </summary>
    public abstract class IcmsDTO : BaseDTO
    {
        public decimal? BaseCalculo { get; set; }
        public decimal? ReducaoBaseCalculo { get; set; }

        /// <summary>
        /// Este campo é utilizado na geração do Xml, é o que vai realmente no xml.
        /// Note que existe o campo BaseCalculo e o BaseCalculoFinal e eles podem ser zero.
        /// </summary>
        public decimal? BaseCalculoFinal { get; set; }
        public decimal? Aliquota { get; set; }
        public decimal? ValorTotal { get; set; }
    }
}
