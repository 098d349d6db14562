/*
 * Item entry for a table order; adds nothing to its base.
 */
namespace PedidosOnline.Common
{
    class ItemLancamentoMesaDTO : ItemLancamentoDTO<ItemPedidoMesaDTO>
    {
    }
}
