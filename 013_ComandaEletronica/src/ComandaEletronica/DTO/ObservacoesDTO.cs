/*
 * Holds one observation entry: its integer code, text, operator, update timestamp and a Tecla
 * string.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class ObservacoesDTO
    {
        private int _CodigoObservacao;
        private string _Observacao;
        private string _Operador;
        /// <summary>
        /// Defaults to DateTime.MinValue until a caller sets it.
        /// </summary>
        private DateTime _DataAtualiacao;
        /// <summary>
        /// Tecla is kept as a string, so it can hold more than one character or be null; nothing
        /// here limits its length.
        /// </summary>
        private string _Tecla;

        public int CodigoObservacao
        {
            get { return _CodigoObservacao; }
            set { _CodigoObservacao = value; }
        }

        public string Observacao
        {
            get { return _Observacao; }
            set { _Observacao = value; }
        }

        public string Operador
        {
            get { return _Operador; }
            set { _Operador = value; }
        }

        public DateTime DataAtualiacao
        {
            get { return _DataAtualiacao; }
            set { _DataAtualiacao = value; }
        }

        public string Tecla
        {
            get { return _Tecla; }
            set { _Tecla = value; }
        }
    }
}
