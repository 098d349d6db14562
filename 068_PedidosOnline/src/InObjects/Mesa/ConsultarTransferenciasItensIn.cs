/*
 * Item-transfer query input for one establishment, with no table filter, plus a completion that
 * carries the result DTO.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class ConsultarTransferenciasItensCompletedIn : CallbackIn<ResultadoConsultarTransferenciasItensDTO>
    {
    }

    public class ConsultarTransferenciasItensIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
    }
}
