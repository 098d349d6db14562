/*
 * Query input for the cancelled items of one table number, plus a completion payload that carries
 * the matching result DTO.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class ConsultarItensCanceladosMesaCompletedIn : CallbackIn<ResultadoConsultarItensCanceladosMesaDTO>
    {
    }

    public class ConsultarItensCanceladosMesaIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
        public Int32 NumeroMesa { get; set; }
    }
}
