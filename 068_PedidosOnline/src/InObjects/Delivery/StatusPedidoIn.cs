/*
 * Delivery status query input that names an order by its external code, plus a completion that
 * carries the status result.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Delivery
{
    public class StatusPedidoCompletedIn: CallbackIn<ResultadoConsultaStatusPedidoDTO>
    {
    }

    public class StatusPedidoIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public String CodigoExternoPedido { get; set; }
    }
}
