/*
 * Describes one sale line of a Conferencia. Only the six [DataMember] properties belong to the
 * data contract: IsFracionado, ValorDesconto and ValorAcrescimo lack the attribute, so
 * DataContractSerializer leaves them out and they come back as false and zero after a round trip.
 * ToString gives a fixed one-line rendering of the item.
 */
using System;
using System.Runtime.Serialization;

namespace RalreTix.Models
{
    [DataContract]
    public class ItemVenda
    {
        #region Atributos

        private long _codProduto;
        private string _descricao;
        private decimal _quantidade;
        private decimal _valorUnidade;
        private decimal _valorTotal;
        private string _observacao;
        private Boolean _isFracionado;
        private decimal _valorDesconto;
        private decimal _valorAcrescimo;
        #endregion

        #region Propriedades

        [DataMember]
        public long CodProduto
        {
            get { return _codProduto; }
            set { _codProduto = value; }
        }
        [DataMember]
        public string Descricao
        {
            get { return _descricao; }
            set { _descricao = value; }
        }
        [DataMember]
        public decimal Quantidade
        {
            get { return _quantidade; }
            set { _quantidade = value; }
        }
        [DataMember]
        public decimal ValorUnidade
        {
            get { return _valorUnidade; }
            set { _valorUnidade = value; }
        }
        [DataMember]
        public decimal ValorTotal
        {
            get { return _valorTotal; }
            set { _valorTotal = value; }
        }
        [DataMember]
        public string Observacao
        {
            get { return _observacao; }
            set { _observacao = value; }
        }
        public Boolean IsFracionado
        {
            get { return _isFracionado; }
            set { _isFracionado = value; }
        }
        public decimal ValorDesconto
        {
            get { return _valorDesconto; }
            set { _valorDesconto = value; }
        }
        public decimal ValorAcrescimo
        {
            get { return _valorAcrescimo; }
            set { _valorAcrescimo = value; }
        }
        #endregion
        #region Métodos
        
        public override string ToString()
        {
            // CodProduto is zero-padded to eight digits, so 42 becomes "00000042". Quantidade uses
            // "#.00", so 2.5 prints "2.50" and 0.5 prints ".50". Both money values use the current
            // culture's currency format.
            return string.Format("{0:00000000} - {1} - {2:#.00} - {3:c} - {4:c}", CodProduto, Descricao, Quantidade, ValorUnidade, ValorTotal);
        }
        #endregion
    }
}
