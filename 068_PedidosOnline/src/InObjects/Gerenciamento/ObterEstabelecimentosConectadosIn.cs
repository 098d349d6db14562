/*
 * Request input for listing the connected establishments of one integration code.
 */
using System;

namespace PedidosOnline.InObjects.Gerenciamento
{
    public class ObterEstabelecimentosConectadosIn: BaseIn
    {
        public Int32 CodigoIntegracao { get; set; }
    }
}
