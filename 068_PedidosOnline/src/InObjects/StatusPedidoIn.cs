/*
 * Order status query input that identifies an order by establishment, integration code and
 * external order code.
 */
namespace PedidosOnline.InObjects
{
    public class StatusPedidoIn
    {
        public string CodigoEstabelecimento { get; set; }
        public int CodigoIntegracao { get; set; }
        public string CodigoExternoPedido { get; set; }
    }
}
