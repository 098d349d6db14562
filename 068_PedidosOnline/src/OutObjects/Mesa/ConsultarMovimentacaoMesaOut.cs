/*
 * Table movement response with the table status, its items and the bill total; when unset, the
 * status defaults to Disponivel and the total to zero.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;
using PedidosOnline.Enum;

namespace PedidosOnline.OutObjects.Mesa
{
    public class ConsultarMovimentacaoMesaOut : BaseOut
    {
        public StatusPedidoMesaEnum StatusMesa { get; set; }
        public List<ItemPedidoMesaConsultaDTO> Itens { get; set; }
        public Decimal TotalConta { get; set; }
    }
}
