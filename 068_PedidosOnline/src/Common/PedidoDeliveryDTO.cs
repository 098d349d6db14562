/*
 * Delivery order: external order code, customer, delivery fee, change, discount, total, payment
 * lines, and flags for online payment, store pickup and CPF on the invoice. No field here is
 * checked against another.
 */
namespace  PedidosOnline.Common
{
    using System.Collections.Generic;

    public class PedidoDeliveryDTO : PedidoDTO<ItemPedidoDeliveryDTO>
    {
        public string CodigoExternoPedido { get; set; }

        public ClienteDTO Cliente { get; set; }

        public decimal TaxaDeEntrega { get; set; }

        public decimal Troco { get; set; }

        public decimal Desconto { get; set; }

        public decimal ValorTotal { get; set; }

        public List<FormaPagamentoDTO> Pagamentos { get; set; }

        public bool PagamentoOnline { get; set; }

        public bool RetirarNaLoja { get; set; }

        public bool IncluirCPFNaNota { get; set; }
    }
}
