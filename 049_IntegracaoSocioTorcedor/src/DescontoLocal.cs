namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// The sale a member discount was given on: the store, the receipt and the table or order.
    /// </summary>
    public class DescontoLocal
    {
        public string CnpjLoja { get; set; }
        public string NumeroSerieEcf { get; set; }
        public string NumeroCupomEcf { get; set; }
        public string Vendedor { get; set; }
        public string NumeroMesa { get; set; }
        public string Cpf { get; set; }
    }
}
