using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Table submission result carrying the external-to-control code links.
    /// </summary>
    public class ResultadoPedidoMesaDTO : ResultadoPedidoDTO
    {
        public List<VinculoCodigoExternoDTO> CodigosItens { get; set; }
    }
}
