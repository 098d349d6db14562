/*
 * Carries an int sequence and a Guid returned together.
 */
using System;

namespace PedidosOnline.Data
{
    internal class SalvarDadosDeliveryResultado
    {
        public int SequenciaMovimentacao { get; set; }
        public Guid GuidVenda { get; set; }
    }
}
