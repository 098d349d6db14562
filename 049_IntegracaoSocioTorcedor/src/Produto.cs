namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// A product of the daily discount list.
    /// </summary>
    public class Produto
    {
        public long CodigoProduto { get; set; }
        public string Descricao { get; set; }
        public decimal ValorDesconto { get; set; }
        public TipoDesconto TipoDesconto { get; set; }
    }
}
