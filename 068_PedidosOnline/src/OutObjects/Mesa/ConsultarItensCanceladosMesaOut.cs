/*
 * Response listing the cancelled items of a table as ItemPedidoMesaConsultaDTO entries.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Mesa
{
    public class ConsultarItensCanceladosMesaOut : BaseOut
    {
        public List<ItemPedidoMesaConsultaDTO> Itens { get; set; }
    }
}
