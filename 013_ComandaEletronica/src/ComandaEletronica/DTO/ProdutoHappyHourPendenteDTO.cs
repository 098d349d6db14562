/*
 * Records a pending happy-hour item by its parent and happy-hour product codes, a
 * ContadorUnicoHappyHour value, the original and available quantities, and a ContadorProdutos
 * value.
 */
namespace ComandaEletronica.DTO
{
    public class ProdutoHappyHourPendenteDTO
    {
        private string _CodProdutoPai;
        private string _CodProdutoHappyHour;
        private int _ContadorUnicoHappyHour;
        /// <summary>
        /// Quantities are decimal, so fractions such as 0.5 fit. No rule here keeps QtdDisponivel
        /// between 0 and QtdOriginal; for example, QtdOriginal 2 with QtdDisponivel 3 is accepted
        /// as set.
        /// </summary>
        private decimal _QtdOriginal;
        private decimal _QtdDisponivel;
        private int _ContadorProdutos;
        
        public string CodProdutoPai
        {
            get { return _CodProdutoPai; }
            set { _CodProdutoPai = value; }
        }

        public string CodProdutoHappyHour
        {
            get { return _CodProdutoHappyHour; }
            set { _CodProdutoHappyHour = value; }
        }

        public int ContadorUnicoHappyHour
        {
            get { return _ContadorUnicoHappyHour; }
            set { _ContadorUnicoHappyHour = value; }
        }

        public decimal QtdOriginal
        {
            get { return _QtdOriginal; }
            set { _QtdOriginal = value; }
        }

        public decimal QtdDisponivel
        {
            get { return _QtdDisponivel; }
            set { _QtdDisponivel = value; }
        }

        public int ContadorProdutos
        {
            get { return _ContadorProdutos; }
            set { _ContadorProdutos = value; }
        }
    }
}
