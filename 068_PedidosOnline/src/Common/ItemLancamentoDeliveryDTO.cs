/*
 * Item entry for a delivery order, adding customer data plus the CPF-on-invoice, paid-online and
 * pickup flags.
 */
namespace PedidosOnline.Common
{
    using System;

    class ItemLancamentoDeliveryDTO : ItemLancamentoDTO<ItemPedidoDeliveryDTO>
    {
        public Int32 CodigoCliente { get; set; }

        public ClienteDTO Cliente { get; set; }

        public Boolean IncluirCPFNaNota { get; set; }

        public Boolean PagoOnline { get; set; }

        public Boolean RetirarNaLoja { get; set; }
    }
}
