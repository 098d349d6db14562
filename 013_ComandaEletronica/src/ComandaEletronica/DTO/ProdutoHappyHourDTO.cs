/*
 * Describes a happy-hour rule that links a parent product code to the happy-hour product code. It
 * has one flag per weekday, a start date and an end date, and a flag named LancarProximoPedido.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class ProdutoHappyHourDTO
    {
        /// <summary>
        /// Product codes are strings here, while AdicionaisDTO stores its product code as a long,
        /// so matching the two needs a conversion.
        /// </summary>
        private string _CodProdutoPai;
        private string _CodProdutoHappyHour;
        /// <summary>
        /// Seven independent booleans stand for the days rather than a DayOfWeek set. All of them
        /// start false, and mapping a DateTime.DayOfWeek value to the right flag is left to the
        /// caller.
        /// </summary>
        private bool _SegundaFeira;
        private bool _TercaFeira;
        private bool _QuartaFeira;
        private bool _QuintaFeira;
        private bool _SextaFeira;
        private bool _Sabado;
        private bool _Domingo;
        /// <summary>
        /// Both dates default to DateTime.MinValue, and the class does not check that DataInicio
        /// comes before DataTermino.
        /// </summary>
        private DateTime _DataInicio;
        private DateTime _DataTermino;
        private bool _LancarProximoPedido;
        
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

        public bool SegundaFeira
        {
            get { return _SegundaFeira; }
            set { _SegundaFeira = value; }
        }

        public bool TercaFeira
        {
            get { return _TercaFeira; }
            set { _TercaFeira = value; }
        }

        public bool QuartaFeira
        {
            get { return _QuartaFeira; }
            set { _QuartaFeira = value; }
        }

        public bool QuintaFeira
        {
            get { return _QuintaFeira; }
            set { _QuintaFeira = value; }
        }

        public bool SextaFeira
        {
            get { return _SextaFeira; }
            set { _SextaFeira = value; }
        }

        public bool Sabado
        {
            get { return _Sabado; }
            set { _Sabado = value; }
        }

        public bool Domingo
        {
            get { return _Domingo; }
            set { _Domingo = value; }
        }

        public DateTime DataInicio
        {
            get { return _DataInicio; }
            set { _DataInicio = value; }
        }

        public DateTime DataTermino
        {
            get { return _DataTermino; }
            set { _DataTermino = value; }
        }

        public bool LancarProximoPedido
        {
            get { return _LancarProximoPedido; }
            set { _LancarProximoPedido = value; }
        }
    }
}
