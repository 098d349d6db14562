/*
 * Carries one link between a product code and an add-on code for a store, together with the
 * operator, an update timestamp and a counter. It is a plain mutable bag of values with no
 * behavior or checks of its own.
 */
using System;

namespace ComandaEletronica.DTO
{
    public class AdicionaisDTO
    {
        private long _CodigoProduto;
        private long _CodigoAdicional;
        private int _Loja;
        private string _Operador;
        /// <summary>
        /// DataAtualiacao defaults to DateTime.MinValue until it is set, so an unassigned record
        /// cannot be told apart from a real timestamp by its type alone.
        /// </summary>
        private DateTime _DataAtualiacao;
        private long _Contador;

        public long CodigoProduto
        {
            get { return _CodigoProduto; }
            set { _CodigoProduto = value; }
        }

        public long CodigoAdicional
        {
            get { return _CodigoAdicional; }
            set { _CodigoAdicional = value; }
        }

        public int Loja
        {
            get { return _Loja; }
            set { _Loja = value; }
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

        public long Contador
        {
            get { return _Contador; }
            set { _Contador = value; }
        }
    }
}
