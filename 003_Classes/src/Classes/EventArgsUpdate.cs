/*
 * Holds two strings and an integer, each behind a plain get/set property that stores values
 * unchecked.
 */
namespace Classes
{
    public class EventArgsUpdate
    {
        private string _tabela;
        private string _status;
        /// <summary>
        /// Reads as 0 until assigned, since int fields start at zero.
        /// </summary>
        private int _lojaSelecionada;

        public string tabela
        {
            get { return _tabela; }
            set { _tabela = value; }
        }

        public string status
        {
            get { return _status; }
            set { _status = value; }
        }

        public int lojaSelecionada
        {
            get { return _lojaSelecionada; }
            set { _lojaSelecionada = value; }
        }
    }
}
