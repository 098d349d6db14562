/*
 * Establishment status query input, plus its completion, which carries the status result under the
 * request ID.
 */
using System;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects.Loja
{
    public class StatusEstabelecimentoCompletedIn : CallbackIn<ResultadoConsultaStatusEstabelecimentoDTO>
    {
    }

    public class StatusEstabelecimentoIn : BaseIn
    {
        public String CodigoEstabelecimento { get; set; }
        public Int32 CodigoIntegracao { get; set; }
    }
}
