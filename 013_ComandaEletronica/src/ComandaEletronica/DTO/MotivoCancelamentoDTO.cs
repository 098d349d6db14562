/*
 * Stores one cancellation reason as an integer code with its text, plus the operator string
 * recorded with it. Nothing here validates or links these values.
 */
namespace ComandaEletronica.DTO
{
    public class MotivoCancelamentoDTO
    {
        private int _CodigoCancelamento;
        private string _Cancelamento;
        private string _Operador;

        public int CodigoCancelamento
        {
            get { return _CodigoCancelamento; }
            set { _CodigoCancelamento = value; }
        }

        public string Cancelamento
        {
            get { return _Cancelamento; }
            set { _Cancelamento = value; }
        }

        public string Operador
        {
            get { return _Operador; }
            set { _Operador = value; }
        }
    }
}
