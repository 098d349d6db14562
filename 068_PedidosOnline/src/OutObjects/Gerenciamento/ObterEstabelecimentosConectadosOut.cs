/*
 * Response listing connected establishments as ClientIdentification entries, alongside the
 * inherited errors.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Gerenciamento
{
    public class ObterEstabelecimentosConectadosOut: BaseOut
    {
        public List<ClientIdentification> Estabelecimentos { get; set; }
    }
}
