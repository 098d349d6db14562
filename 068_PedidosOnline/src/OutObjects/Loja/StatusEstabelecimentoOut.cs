/*
 * Establishment status response in which Online is false unless it is set.
 */
using System;

namespace PedidosOnline.OutObjects.Loja
{
    public class StatusEstabelecimentoOut: BaseOut
    {
        public Boolean Online { get; set; }
    }
}
