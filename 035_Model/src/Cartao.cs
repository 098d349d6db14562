/*
 * Plain holder for one card entry: its NSU, name and amount.
 */
namespace Model
{
    public class Cartao
    {
        public int NSU { get; set; }
        public string NomeCartao { get; set; }
        public decimal ValorCartao { get; set; }
    }
}
