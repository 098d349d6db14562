/*
 * Extends the Conferencia contract with one more serialized string, TextoPagamento, so a receipt
 * confirmation carries every Conferencia member plus the payment text.
 */
using System.Runtime.Serialization;

namespace RalreTix.Models
{
    [DataContract]
    public class ConfirmacaoRecebimento : Conferencia
    {
        #region Atributos

        private string _textoPagamento;

        #endregion

        #region Propriedades

        [DataMember]
        public string TextoPagamento
        {
            get { return _textoPagamento; }
            set { _textoPagamento = value; }
        }

        #endregion
    }
}
