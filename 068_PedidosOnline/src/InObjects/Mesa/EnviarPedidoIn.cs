/*
 * Table order submission input with the establishment, integration code and order, plus a
 * completion that carries a ResultadoPedidoMesaDTO under the request ID.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class EnviarPedidoCompletedIn: CallbackIn<ResultadoPedidoMesaDTO>
    {
    }

    public class EnviarPedidoIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public PedidoMesaDTO Pedido { get; set; }
    }
}
