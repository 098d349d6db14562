using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Result of the open-tables query; Erros stays null on success.
    /// </summary>
    public class ResultadoConsultarMesasAbertasDTO
    {
        public List<MesaDTO> Mesas { get; set; }

        public List<String> Erros { get; set; }
    }
}
