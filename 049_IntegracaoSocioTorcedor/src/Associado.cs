namespace IntegracaoSocioTorcedor
{
    /// <summary>
    /// A club member from the daily list; a Cpf of 0 is "no member".
    /// </summary>
    public class Associado
    {
        public long Cpf { get; set; }
        public string NomeClube { get; set; }
        public bool MesmoCpfNFP { get; set; }
    }
}
