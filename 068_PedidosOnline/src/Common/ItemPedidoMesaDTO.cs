/*
 * Table order item whose CodigoExterno must be present and not yet used for Normal items.
 */
namespace PedidosOnline.Common
{
    public class ItemPedidoMesaDTO : ItemPedidoDTO<ItemPedidoMesaDTO>
    {
        public string CodigoExterno { get; set; }
    }
}
