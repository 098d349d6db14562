using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    /// <summary>
    /// Base result of an order submission: a success flag plus the error messages.
    /// </summary>
    public abstract class ResultadoPedidoDTO
    {
        public Boolean Sucesso { get; set; }
        public List<String> Erros { get; set; }
    }
}
