using System.Runtime.Serialization;
using RalreTix.Models;

namespace RalreTix.Models
{
    /// <summary>
    /// Classe que representa o comprovante de pagamento de uma conta. Herda as Propriedades de Conta.
    /// </summary>
    [DataContract]
    public class ComprovantePagamento : Conta
    {
        #region Atributos

        private string _textoCupomFiscal;

        #region Propriedades

        /// <summary>
        /// Sent only when the instance is a ComprovantePagamento; a plain Conta has no receipt
        /// text.
        /// </summary>
        [DataMember]
        public string TextoCupomFiscal
        {
            get { return _textoCupomFiscal; }
            set { _textoCupomFiscal = value; }
        }

        #endregion

        #endregion
    }
}
