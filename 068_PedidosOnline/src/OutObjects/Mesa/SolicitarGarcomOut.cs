/*
 * Waiter-call response whose Sucesso flag reports the outcome and is false unless it is set.
 */
using System;

namespace PedidosOnline.OutObjects.Mesa
{
    public class SolicitarGarcomOut : BaseOut
    {
        public Boolean Sucesso { get; set; }
    }
}
