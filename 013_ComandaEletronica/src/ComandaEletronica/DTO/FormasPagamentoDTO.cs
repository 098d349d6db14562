/*
 * Describes one payment method with an integer code plus a name and a type, both of which are
 * free-form strings.
 */
namespace ComandaEletronica.DTO
{
    public class FormasPagamentoDTO
    {
        private int _CodigoCartao;
        private string _NomeCartao;
        /// <summary>
        /// TipoCartao is a plain string, not an enum, so any value passes through unchanged and any
        /// comparison on it depends on the exact text.
        /// </summary>
        private string _TipoCartao;

        public int CodigoCartao
        {
            get
            {
                return _CodigoCartao;
            }
            set
            {
                _CodigoCartao = value;
            }
        }

        public string NomeCartao
        {
            get
            {
                return _NomeCartao;
            }
            set
            {
                _NomeCartao = value;
            }
        }

        public string TipoCartao
        {
            get
            {
                return _TipoCartao;
            }
            set
            {
                _TipoCartao = value;
            }
        }
    }
}
