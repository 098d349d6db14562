/*
 * Pairs a movement sequence number with the Guid of a sale.
 */
using System;

namespace PedidosOnline.Data
{
    internal class SalvarDadosResultado
    {
        public int SequenciaMovimentacao { get; set; }
        public Guid GuidVenda { get; set; }
    }
}
