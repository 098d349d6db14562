/*
 * Groups the freight modality with the vehicle, volume and carrier objects. All four start null
 * until callers set them.
 */
using RenroNex.Extensions;
using EmissorEletronico.Enum;

namespace EmissorEletronico.Common
{
    public class TransporteDTO : BaseDTO
    {
        public ModalidadeFreteEnum? ModalidadeFrete { get; set; }
        public VeiculoDTO Veiculo { get; set; }
        public VolumeDTO Volume { get; set; }
        public TransportadorDTO Transportador { get; set; }
    }
}
