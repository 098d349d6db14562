/*
 * Plain data carrier for a volume; quantity and both weights are nullable, so an unset value stays
 * distinct from zero.
 */
using System;

namespace NFe.Common
{
    public class VolumeDTO: IBaseDTO
    {
        public Int32? Quantidade { get; set; }
        public String Especie { get; set; }
        public String Marca { get; set; }
        public String Numeracao { get; set; }
        public Decimal? PesoLiquido { get; set; }
        public Decimal? PesoBruto { get; set; }
    }
}
