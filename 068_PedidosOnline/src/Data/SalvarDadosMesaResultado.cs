/*
 * Plain property bag holding an int, a Guid and a list, with no logic.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.Data
{
    internal class SalvarDadosMesaResultado
    {
        public int SequenciaMovimentacao { get; set; }
        public Guid GuidVenda { get; set; }

        /// <summary>
        /// Starts null until a caller assigns a list.
        /// </summary>
        public List<VinculoCodigoExternoDTO> CodigosItens { get; set; }
    }
}
