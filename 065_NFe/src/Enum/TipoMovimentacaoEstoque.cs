namespace NFe.Enum
{
    /// <summary>
    /// Direction of the stock movement of an NF-e's items (EstoqueData.Movimentar: Entrada sends
    /// the quantity negated to the write-off, so it comes back into stock).
    /// </summary>
    public enum TipoMovimentacaoEstoque
    {
        Entrada,
        Saida
    }
}
