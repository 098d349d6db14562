using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Result of the establishment-status query: an online flag plus errors.
    /// </summary>
    public class ResultadoConsultaStatusEstabelecimentoDTO
    {
        public Boolean Online { get; set; }

        public List<String> Erros { get; set; }
    }
}
