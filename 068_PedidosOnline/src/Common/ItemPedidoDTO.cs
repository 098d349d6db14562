/*
 * Base of every order item. The self-referencing constraint makes ItensFracao and ItensAdicionais
 * hold the same derived type as the item, so totals can recurse through them; calcularTotalConta
 * treats a null list as 0.
 */
using PedidosOnline.Enum;
using System;
using System.Collections.Generic;

namespace PedidosOnline.Common
{
    public abstract class ItemPedidoDTO<T> where T : ItemPedidoDTO<T>
    {
        public TipoItemEnum TipoItem { get; set; }
        public ProdutoVendaDTO Produto { get; set; }
        public Decimal Quantidade { get; set; }
        public Decimal Acrescimo { get; set; }
        public Decimal Desconto { get; set; }
        public Decimal AcrescimoDiferencaFracionada { get; set; }
        public String Observacao { get; set; }

        public List<T> ItensFracao { get; set; }
        public List<T> ItensAdicionais { get; set; }
        public Decimal ValorTotal { get; set; }
    }
}
