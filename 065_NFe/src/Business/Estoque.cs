/*
 * Moves stock for a list of note items. Each call creates a new EstoqueData and passes it the
 * items and the movement type unchanged.
 */
using System;
using System.Collections.Generic;

using EmissorEletronico.Common;
using NFe.Data;
using NFe.Enum;


namespace NFe.Business
{
    //Movimenta o estoque
    public class Estoque
    {
        public void MovimentarEstoque(List<ItemNotaFiscalEletronicaDTO> _listaProdutos,NFe.Enum.TipoMovimentacaoEstoque _tipoMovimentacaoEstoque)
        {
            EstoqueData WinEstoque = new EstoqueData();
            WinEstoque.Movimentar(_listaProdutos, _tipoMovimentacaoEstoque);
        }
    }
}
