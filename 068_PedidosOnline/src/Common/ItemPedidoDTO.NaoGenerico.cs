/*
 * One line of an online order. Pedido checks that ValorTotal equals Quantidade × product price +
 * Acrescimo − Desconto.
 */
namespace PedidosOnline.Common
{
    public class ItemPedidoDTO
    {
        public ProdutoDTO Produto { get; set; }
        public decimal Quantidade { get; set; }
        public decimal Acrescimo { get; set; }
        public decimal Desconto { get; set; }
        public string Observacao { get; set; }
        public decimal ValorTotal { get; set; }
    }
}
