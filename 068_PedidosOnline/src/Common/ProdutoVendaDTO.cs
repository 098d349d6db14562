/*
 * Product as carried on an order item; it adds nothing to the base fields.
 */
namespace PedidosOnline.Common
{
    public class ProdutoVendaDTO : ProdutoBaseDTO
    {
    }
}
