/*
 * Carries one string, EntregaMesa, which is unvalidated and null until a caller sets it.
 */
namespace ComandaEletronica.DTO
{
    public class EntregarNaMesaDTO
    {
        private string _EntregaMesa;

        public string EntregaMesa
        {
            get { return _EntregaMesa; }
            set { _EntregaMesa = value; }
        }
    }
}
