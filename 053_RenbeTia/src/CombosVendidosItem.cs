/*
 * Represents one item of a sold combo. ComboDAL fills ComboVendidoId, NumItem and ChaveCombo
 * before writing the item, and stores Preco in the [Valor] column.
 */
using System;

namespace RenbeTia
{
    public class CombosVendidosItem
    {
        public Guid ComboVendidoId { get; set; } 
        public int NumItem { get; set; }
        public int ComboId { get; set; } 
        public long CodigoProduto { get; set; } 
        public string NomeProduto { get; set; } 
        public decimal Preco { get; set; } 
        public decimal Quantidade { get; set; } 
        public string DescricaoSubGrupo { get; set; } 
        public int CodigoSubgrupo { get; set; } 
        public int ChaveCombo { get; set; }
        public Guid GuidVenda { get; set; }
    }
}
