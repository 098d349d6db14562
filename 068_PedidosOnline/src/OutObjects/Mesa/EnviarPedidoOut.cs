/*
 * Table order response with a success flag and VinculoCodigoExternoDTO links for the submitted
 * items.
 */
using System;
using System.Collections.Generic;
using PedidosOnline.Common;

namespace PedidosOnline.OutObjects.Mesa
{
    public class EnviarPedidoOut: BaseOut
    {
        public Boolean Sucesso { get; set; }
        public List<VinculoCodigoExternoDTO> CodigosItens { get; set; }
    }
}
