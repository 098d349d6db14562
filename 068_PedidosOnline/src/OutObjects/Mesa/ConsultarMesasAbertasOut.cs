/*
 * Response listing the open tables as MesaDTO entries.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Mesa
{
    public class ConsultarMesasAbertasOut : BaseOut
    {
        public List<MesaDTO> Mesas { get; set; }
    }
}
