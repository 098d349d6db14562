/*
 * Open-tables query input for one establishment, plus a completion payload that carries the
 * matching result DTO.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Mesa
{
    public class ConsultarMesasAbertasCompletedIn : CallbackIn<ResultadoConsultarMesasAbertasDTO>
    {
    }

    public class ConsultarMesasAbertasIn: BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
    }
}
