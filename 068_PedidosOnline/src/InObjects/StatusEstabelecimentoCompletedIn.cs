/*
 * Completion message holding a request Guid and an establishment status lookup result.
 */
using System;

namespace PedidosOnline.InObjects
{
    public class StatusEstabelecimentoCompletedIn
    {
        public Guid RequestID { get; set; }
        public Common.ResultadoConsultaStatusEstabelecimentoDTO Resultado { get; set; }
    }
}
