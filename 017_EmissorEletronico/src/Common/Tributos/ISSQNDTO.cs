/*
 * Holds an item's ISSQN data. Every field is nullable, so an unset value stays distinct from zero,
 * and unlike the other tax DTOs it does not derive from BaseDTO.
 */
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common.Tributos
{
    public class ISSQNDTO
    {
        public IndicadorDaExigibilidadeDoISSEnum? IndicadorDaExigibilidadeDoISS { get; set; }
        public bool? IndicadorIncentivoFiscal { get; set; }
        public string CodigoServicoABRASF { get; set; }
        public int? MunicipioNumeroIBGE { get; set; }
        public decimal? BaseCalculo { get; set; }
        public decimal? Aliquota { get; set; }
        public decimal? ValorTotal { get; set; }
    }
}
