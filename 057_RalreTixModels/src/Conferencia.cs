/*
 * Carries a conference snapshot of a sale across a data-contract boundary: Coo and NumSerieEcf
 * identify the sale, Mesa is an integer table number, TextoCupom holds receipt text, Produtos
 * lists ItemVenda lines, and six decimal fields carry the amounts. Every property is a plain field
 * wrapper marked [DataMember], so all eleven values serialize under the property names, and
 * nothing here checks the values or recomputes totals from the item list.
 */
using System.Collections.Generic;
using System.Runtime.Serialization;

namespace RalreTix.Models
{
    [DataContract]
    public class Conferencia
    {
        #region Atributos da Classe

        private int _coo;
        private string _numSerieECF;
        private int _mesa;
        private string _textoCupom;
        /// <summary>
        /// Stays null until a caller or the deserializer assigns a list, so readers of Produtos
        /// must handle null as well as an empty list.
        /// </summary>
        private List<ItemVenda> _produtos;
        private decimal _valorTotal;
        private decimal _valorSubtotal;
        private decimal _valorServico;
        private decimal _valorDesconto;
        private decimal _valorAcrescimo;
        private decimal _valorDiferencaConsumacao;

        #endregion

        #region Propriedades

        [DataMember]
        public int Coo
        {
            get { return _coo; }
            set { _coo = value; }
        }
        [DataMember]
        public string NumSerieEcf
        {
            get { return _numSerieECF; }
            set { _numSerieECF = value; }
        }
        [DataMember]
        public int Mesa
        {
            get { return _mesa; }
            set { _mesa = value; }
        }
        [DataMember]
        public string TextoCupom
        {
            get { return _textoCupom; }
            set { _textoCupom = value; }
        }
        [DataMember]
        public List<ItemVenda> Produtos
        {
            get { return _produtos; }
            set { _produtos = value; }
        }
        /// <summary>
        /// ValorTotal is stored as given and is not derived here from ValorSubtotal, ValorServico,
        /// ValorDesconto or ValorAcrescimo, so callers must keep these amounts consistent with one
        /// another.
        /// </summary>
        [DataMember]
        public decimal ValorTotal
        {
            get { return _valorTotal; }
            set { _valorTotal = value; }
        }
        [DataMember]
        public decimal ValorSubtotal
        {
            get { return _valorSubtotal; }
            set { _valorSubtotal = value; }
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

        #endregion
    }
}
