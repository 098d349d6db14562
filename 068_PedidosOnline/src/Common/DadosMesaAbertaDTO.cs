/*
 * Holds the sale guid, movement sequence and counter of an open table.
 */
using System;

namespace PedidosOnline.Common
{
    public class DadosMesaAbertaDTO
    {
        public Guid GuidVenda { get; set; }
        public Int32 SequenciaMovimentacao { get; set; }
        public Int32 ContadorInteiros { get; set; }
    }
}
