using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Result of a waiter call; Erros stays null unless an exception occurred.
    /// </summary>
    public class ResultadoSolicitarGarcomDTO
    {
        public List<String> Erros { get; set; }
        public Boolean Sucesso { get; set; }
    }
}
