/*
 * Internal abstract base for a single item being recorded. It pairs the order item T with the
 * table, sale guid, movement sequence, integration and external codes, and fields linking add-ons
 * and fractions to their parent item. The self-referencing constraint fixes T to a concrete item
 * type.
 */
using PedidosOnline.Common;
using System;

namespace PedidosOnline.Common
{
    abstract class ItemLancamentoDTO<T> where T : ItemPedidoDTO<T>
    {
        public Int32 NumeroMesa { get; set; }

        public Int32 NumeroItem { get; set; }

        public Guid GuidVenda { get; set; }

        public Int32 NumeroSequenciaMovimentacao { get; set; }

        public Int32 CodigoIntegracao { get; set; }

        public String CodigoExterno { get; set; }

        public T ItemPedido { get; set; }
        
        public Guid GuidAdicional { get; set; }
        
        public Boolean ItemAdicional { get; set; }
        
        public String CodigoPaiAdicional { get; set; }

        public Boolean Fracionado { get; set; }
    }
}
