/*
 * Data contract for a store: its id, trade name, neighbourhood, city, state code and a connection
 * id. Every property is a plain field wrapper marked [DataMember], and ToString gives a short
 * label built from the name and location.
 */
using System.Runtime.Serialization;

namespace RalreTix.Models
{
    [DataContract]
    public class Loja
    {
        #region Atributos

        private int _id;
        private string _nomeFantasia;
        private string _bairro;
        private string _cidade;
        private string _uf;
        private string _conexaoId;

        #endregion

        #region Propriedades
       
        /// <summary>
        /// The contract name is LojaId even though the backing field is _id.
        /// </summary>
        [DataMember]
        public int LojaId
        {
            get { return _id; }
            set { _id = value; }
        }
        [DataMember]
        public string NomeFantasia
        {
            get { return _nomeFantasia; }
            set { _nomeFantasia = value; }
        }
        [DataMember]
        public string Bairro
        {
            get { return _bairro; }
            set { _bairro = value; }
        }
        [DataMember]
        public string Cidade
        {
            get { return _cidade; }
            set { _cidade = value; }
        }
        [DataMember]
        public string UF
        {
            get { return _uf; }
            set { _uf = value; }
        }
        [DataMember]
        public string ConexaoId
        {
            get { return _conexaoId; }
            set { _conexaoId = value; }
        }

        #endregion

        #region Métodos

        /// <summary>
        /// Joins only the name and location fields with " - " and leaves out LojaId and ConexaoId.
        /// A null field formats as an empty segment.
        /// </summary>
        public override string ToString()
        {
            return string.Format("{0} - {1} - {2} - {3}", NomeFantasia, Bairro, Cidade, UF);
        }

        #endregion
    }
}
