/*
 * Base data contract for the account of a sale. Every property is a field wrapper marked
 * [DataMember], so all thirteen values travel under their property names when serialized with
 * DataContractSerializer. The KnownType attribute lets a ComprovantePagamento instance be
 * serialized and deserialized where a Conta is declared. Unlike Conferencia, Mesa and
 * NumeroPessoas are strings and Produtos holds Produto rather than ItemVenda, so the two contracts
 * are not interchangeable.
 */
using System.Collections.Generic;
using System.Runtime.Serialization;
using RalreTix.Models;

namespace RalreTix.Models
{
    /// <summary>
    /// Classe base para objetos que representam contas.
    /// </summary>
    [DataContract]
    [KnownType(typeof(ComprovantePagamento))]
    public class Conta
    {
        #region Atributos da classe
        
        private int _coo;
        private string _numSerieECF;
        private string _mesa;
        private string _textoConta;
        /// <summary>
        /// Null until assigned; a payload without this member leaves it null after deserialization,
        /// so consumers should not assume a list exists.
        /// </summary>
        private List<Produto> _produtos;
        private decimal _valorTotal;
        private decimal _valorSubTotal;
        private decimal _valorServico;
        private decimal _valorDesconto;
        private decimal _valorAcrescimo;
        private decimal _valorDiferencaConsumacao;
        private int _contadorInteiros;
        private string _numeroPessoas;

        #endregion

        #region Propriedades

        /// <summary>
        /// Número único de cada venda. Gerado pelo ECF.
        /// </summary>
        [DataMember]
        public int Coo
        {
            get { return _coo; }
            set { _coo = value; }
        }
        /// <summary>
        /// The serialized member name is NumSerieEcf, taken from the property and not from the
        /// field spelling, so renaming the property changes the wire contract.
        /// </summary>
        [DataMember]
        public string NumSerieEcf
        {
            get { return _numSerieECF; }
            set { _numSerieECF = value; }
        }
        /// <summary>
        /// Número da mesa da venda.
        /// </summary>
        [DataMember]
        public string Mesa
        {
            get { return _mesa; }
            set { _mesa = value; }
        }
        [DataMember]
        public string TextoConta
        {
            get { return _textoConta; }
            set { _textoConta = value; }
        }
        [DataMember]
        public List<Produto> Produtos
        {
            get { return _produtos; }
            set { _produtos = value; }
        }
        [DataMember]
        public decimal ValorTotal
        {
            get { return _valorTotal; }
            set { _valorTotal = value; }
        }
        /// <summary>
        /// The contract name is likewise ValorSubtotal with a lower-case t, whatever the backing
        /// field is called.
        /// </summary>
        [DataMember]
        public decimal ValorSubtotal
        {
            get { return _valorSubTotal; }
            set { _valorSubTotal = value; }
        }
        [DataMember]
        public decimal ValorServico
        {
            get { return _valorServico; }
            set { _valorServico = value; }
        }
        [DataMember]
        public decimal ValorDesconto
        {
            get { return _valorDesconto; }
            set { _valorDesconto = value; }
        }
        [DataMember]
        public decimal ValorAcrescimo
        {
            get { return _valorAcrescimo; }
            set { _valorAcrescimo = value; }
        }
        [DataMember]
        public decimal ValorDiferencaConsumacao
        {
            get { return _valorDiferencaConsumacao; }
            set { _valorDiferencaConsumacao = value; }
        }
        /// <summary>
        /// Stored as given; this class neither increments nor validates the counter.
        /// </summary>
        [DataMember]
        public int ContadorInteiros
        {
            get { return _contadorInteiros; }
            set { _contadorInteiros = value; }
        }
        [DataMember]
        public string NumeroPessoas
        {
            get { return _numeroPessoas; }
            set { _numeroPessoas = value; }
        }

        #endregion
    }
}
