/*
 * Holds settings shared by derived XML generators: environment, document model, certificate name,
 * layout version, signing and synchronous flags, and two working directories. It also gives
 * derived classes the target namespace and a UTF-8 encoding without byte order mark, and
 * CriarDiretorios creates whichever of the two directories is missing.
 */
namespace EmissorEletronico.Util
{
    #region NameSpaces

    using EmissorEletronico.Enum;
    using System.IO;
    using System.Text;

    #endregion NameSpaces

    public abstract class XmlBase
    {
        #region Constructors

        protected XmlBase()
        {
        }

        #endregion Constructors

        #region Properties

        public AmbienteEnum Ambiente { get; set; }

        /// <summary>
        /// Starts at the fixed default in m_DiretorioTemporario; the setter stores any value
        /// unchecked, null included.
        /// </summary>
        public string DiretorioTemporario
        {
            get
            {
                return m_DiretorioTemporario;
            }
            set
            {
                m_DiretorioTemporario = value;
            }
        }

        public string DiretorioSalvar
        {
            get
            {
                return m_DiretorioSalvar;
            }
            set
            {
                m_DiretorioSalvar = value;
            }
        }

        public bool AssinarXML { get; set; }

        public ModeloDocumentoEnum ModeloDocumento { get; set; }

        public string NomeCertificado { get; set; }

        public bool ProcessamentoSincrono { get; set; }

        public string VersaoLayout { get; set; }

        public bool ApresentarTextoLeiOlhoNoImposto_NFe { get; set; }

        #endregion Properties

        #region Fields

        protected const string XMLNS = "http://www.portalfiscal.inf.br/nfe";

        /// <summary>
        /// UTF8Encoding(false) emits no byte order mark as its preamble.
        /// </summary>
        protected Encoding UTF8_WITHOUT_BOM = new UTF8Encoding(false);

        #endregion Fields

        #region Methods

        /// <summary>
        /// Each directory is checked on its own; CreateDirectory also creates missing parent
        /// folders, and a null or empty path makes it throw.
        /// </summary>
        protected void CriarDiretorios()
        {
            if (!Directory.Exists(DiretorioTemporario))
            {
                Directory.CreateDirectory(DiretorioTemporario);
            }

            if (!Directory.Exists(DiretorioSalvar))
            {
                Directory.CreateDirectory(DiretorioSalvar);
            }
        }

        #endregion Methods

        /// <summary>
        /// Both defaults end with a backslash, so a file name can be appended directly.
        /// </summary>
        private string m_DiretorioTemporario = @"C:\Ms\Sellerionet\NF-e\Temp\";
        private string m_DiretorioSalvar = @"C:\Ms\Sellerionet\NF-e\Enviar\";
    }
}
