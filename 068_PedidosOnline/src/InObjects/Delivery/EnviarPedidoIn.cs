/*
 * Delivery order submission input with the establishment, integration code and order, plus a
 * completion that carries a ResultadoPedidoDeliveryDTO under the request ID.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Delivery
{
    public class EnviarPedidoCompletedIn: CallbackIn<ResultadoPedidoDeliveryDTO>
    {
    }

    public class EnviarPedidoIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public PedidoDeliveryDTO Pedido { get; set; }
    }
}
