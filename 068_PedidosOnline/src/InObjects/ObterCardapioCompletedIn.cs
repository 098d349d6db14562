/*
 * Completion message holding a request Guid and the list of menu products.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.InObjects
{
    public class ObterCardapioCompletedIn : BaseIn
    {
        public Guid RequestID { get; set; }
        public List<ProdutoDTO> Produtos { get; set; }
    }
}
