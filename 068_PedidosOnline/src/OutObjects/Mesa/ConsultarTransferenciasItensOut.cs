/*
 * Response listing item transfers as TransferenciaDTO entries, alongside the inherited errors.
 */
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Mesa
{
    public class ConsultarTransferenciasItensOut : BaseOut
    {
        public List<TransferenciaDTO> Transferencias { get; set; }
    }
}
