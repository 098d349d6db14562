/*
 * Describes shipped volumes. Quantity and weights are nullable, so an unset value stays distinct
 * from zero.
 */
using RenroNex.Extensions;

namespace EmissorEletronico.Common
{
    public class VolumeDTO : BaseDTO
    {
        public int? Quantidade { get; set; }
        public string Especie { get; set; }
        public string Marca { get; set; }
        public string Numeracao { get; set; }
        public decimal? PesoLiquido { get; set; }
        public decimal? PesoBruto { get; set; }
    }
}
