/*
 * Query input for the movement of one table, given by its number, plus a completion payload that
 * carries the matching result DTO.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class ConsultarMovimentacaoMesaCompletedIn : CallbackIn<ResultadoConsultarMovimentacaoMesaDTO>
    {
    }

    public class ConsultarMovimentacaoMesaIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public Int32 NumeroMesa { get; set; }
    }
}
