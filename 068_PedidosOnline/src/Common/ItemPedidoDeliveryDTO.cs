/*
 * Order item type for delivery; adds nothing to its base.
 */
namespace PedidosOnline.Common
{
    public class ItemPedidoDeliveryDTO : ItemPedidoDTO<ItemPedidoDeliveryDTO>
    {
    }
}
