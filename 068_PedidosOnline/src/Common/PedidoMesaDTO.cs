/*
 * Table order; NumeroMesa must be above zero and may be redirected to a grouped table.
 */
namespace PedidosOnline.Common
{
    public class PedidoMesaDTO : PedidoDTO<ItemPedidoMesaDTO>
    {
        public int NumeroMesa { get; set; }
    }
}
