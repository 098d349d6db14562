/*
 * Data contract for one product line of a Conta, carrying identity, description, quantity and
 * prices plus flags and counters. Every property is a plain field wrapper marked [DataMember], so
 * all nineteen values serialize, unlike ItemVenda, whose fraction, discount and surcharge members
 * are left out of its contract. Nothing here computes ValorTotal from Quantidade and ValorUnidade,
 * or links CodProdutoPrincipalAdicional or CodProdutoPrincipalHappyHour to any other Produto, so
 * callers must set these values and keep them consistent. ToString uses the same format as
 * ItemVenda, so both kinds of line print alike.
 */
using System;
using System.Runtime.Serialization;

namespace RalreTix.Models
{
    [DataContract]
    public class Produto
    {
        #region Atributos

        private long _codProduto;
        private string _descricao;
        private decimal _quantidade;
        private decimal _valorUnidade;
        private decimal _valorTotal;
        private string _observacao;
        /// <summary>
        /// Exposed as ProdutoFracionado rather than IsFracionado as in ItemVenda, so the serialized
        /// name differs between the two item contracts even though the backing fields share a name.
        /// </summary>
        private Boolean _isFracionado;
        private decimal _valorDesconto;
        private decimal _valorAcrescimo;
        private Boolean _cobrarServico;
        private Boolean _cobrarConsumacao;
        private int _idFracao;
        private Boolean _ehAdicional;
        private long _codProdutoPrincipalAdicional;
        /// <summary>
        /// Guid is a value type, so this member is never null, unlike the string members of this
        /// class.
        /// </summary>
        private Guid _guidAdicional;
        private int _contadorInteiros;
        private Boolean _impresso;
        private int _contadorUnico;
        private long _codProdutoPrincipalHappyHour;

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
        /// <summary>
        /// Quantidade is a decimal, so fractional quantities fit, and ToString prints it with two
        /// decimal places.
        /// </summary>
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
        [DataMember]
        public Boolean ProdutoFracionado
        {
            get { return _isFracionado; }
            set { _isFracionado = value; }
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
        public Boolean CobrarServico
        {
            get { return _cobrarServico; }
            set { _cobrarServico = value; }
        }
        [DataMember]
        public Boolean CobrarConsumacao
        {
            get { return _cobrarConsumacao; }
            set { _cobrarConsumacao = value; }
        }
        [DataMember]
        public int IdFracao
        {
            get { return _idFracao; }
            set { _idFracao = value; }
        }

        [DataMember]
        public Boolean EhAdicional
        {
            get { return _ehAdicional; }
            set { _ehAdicional = value; }
        }

        [DataMember]
        public long CodProdutoPrincipalAdicional
        {
            get { return _codProdutoPrincipalAdicional; }
            set { _codProdutoPrincipalAdicional = value; }
        }

        [DataMember]
        public Guid GuidAdicional
        {
            get { return _guidAdicional; }
            set { _guidAdicional = value; }
        }
        [DataMember]
        public int ContadorInteiros
        {
            get { return _contadorInteiros; }
            set { _contadorInteiros = value; }
        }
        [DataMember]
        public Boolean Impresso
        {
            get { return _impresso; }
            set { _impresso = value; }
        }
        [DataMember]
        public int ContadorUnico
        {
            get { return _contadorUnico; }
            set { _contadorUnico = value; }
        }
        [DataMember]
        public long CodProdutoPrincipalHappyHour
        {
            get { return _codProdutoPrincipalHappyHour; }
            set { _codProdutoPrincipalHappyHour = value; }
        }
        #endregion

        #region Métodos

        /// <summary>
        /// Sobrescreve o método ToString
        /// </summary>
        /// <returns>Retorna uma string contendo o CodProduto, Descrição, Quantidade,
        /// ValorUnidade e ValorTotal separados por -</returns>
        public override string ToString()
        {
            // For example, with CodProduto 123, Quantidade 3, ValorUnidade 2.5 and ValorTotal 7.5,
            // the result is "00000123 - " followed by the description, then " - 3.00 - ", and then
            // both values in the current culture's currency format.
            return string.Format("{0:00000000} - {1} - {2:#.00} - {3:c} - {4:c}", CodProduto, Descricao, Quantidade, ValorUnidade, ValorTotal);
        }
        #endregion
    }
}
