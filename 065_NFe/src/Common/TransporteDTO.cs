/*
 * Holds freight mode, vehicle and volume; Transporte.Validar requires the nullable freight mode to
 * be set.
 */
using NFe.Enum;

namespace NFe.Common
{
	public class TransporteDTO : IBaseDTO
	{
		public ModalidadeFreteEnum? ModalidadeFrete { get; set; }
		public VeiculoDTO Veiculo { get; set; }
		public VolumeDTO Volume { get; set; }
	}
}
