using System;

namespace PedidosOnline.Common
{
    /// <summary>
    /// One transferred item: its current and original tables, its control and external codes, and
    /// the quantity moved.
    /// </summary>
    public class TransferenciaDTO
    {        
        public Int32 MesaAtual { get; set; }
        public Int32 MesaOriginal { get; set; }
        public String CodigoControle { get; set; }
        public String CodigoExterno { get; set; }
        public Decimal Quantidade { get; set; }
    }
}
