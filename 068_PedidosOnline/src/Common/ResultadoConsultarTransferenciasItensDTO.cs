using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Result of the item-transfer query; Erros stays null on success.
    /// </summary>
    public class ResultadoConsultarTransferenciasItensDTO
    {
        public List<String> Erros { get; set; }
        public List<TransferenciaDTO> Transferencias { get; set; }
    }
}
