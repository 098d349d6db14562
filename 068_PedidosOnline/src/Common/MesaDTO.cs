/*
 * Open-table entry: table number and its current status.
 */
using PedidosOnline.Enum;
using System;

namespace PedidosOnline.Common
{
    public class MesaDTO
    {
        public Int32 NumeroMesa { get; set; } 
        public StatusPedidoMesaEnum StatusMesa { get; set; }            
    }
}
