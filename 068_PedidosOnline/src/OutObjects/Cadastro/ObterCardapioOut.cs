/*
 * Menu response listing the products returned for the request.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Cadastro
{
    public class ObterCardapioOut : BaseOut
    {
        public List<ProdutoDTO> Produtos { get; set; }
    }
}
