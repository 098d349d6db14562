/*
 * Input for sending a delivery order: establishment code, integer integration code and the order.
 */
namespace PedidosOnline.InObjects
{
    public class EnviarPedidoIn : BaseIn
    {
        public string CodigoEstabelecimento { get; set; }
        public int CodigoIntegracao { get; set; }
        public Common.PedidoDeliveryDTO Pedido { get; set; }
    }
}
