using PedidosOnline.Enum;
using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Result of the table movement query. TotalConta is the recursive sum of the items and their
    /// add-ons and fractions, and Erros stays null on success.
    /// </summary>
    public class ResultadoConsultarMovimentacaoMesaDTO
    {
        public List<String> Erros { get; set; }
        public StatusPedidoMesaEnum StatusMesa { get; set; }        
        public List<ItemPedidoMesaConsultaDTO> Itens { get; set; }
        public Decimal TotalConta { get; set; }
    }
}
