using RenroNex;
using System.Xml.Serialization;
using System.Xml;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins
    /// </summary>
    public class Cofins
    {
        /// <summary>
        /// Each group is a reference that XmlSerializer writes only when non-null, so set exactly
        /// one of these five to get a single group element under this one; leaving all null emits
        /// an empty element.
        /// </summary>
        CofinsTributadoPelaAliquota cofinsAliq;
        /// <summary>
        /// Cofins tributado pela aliquota
        /// </summary>
        [System.Xml.Serialization.XmlElement("COFINSAliq")]
        public CofinsTributadoPelaAliquota CofinsAliq { get { return cofinsAliq; } set { cofinsAliq = value; } }
        /// <summary>
        /// Element names are fixed by the receipt schema; renaming a property is safe, but changing
        /// the XmlElement string breaks the output.
        /// </summary>
        CofinsTributadoPorQuantidade cofinsQtde;
        /// <summary>
        /// Cofins tributado pela quantidade
        /// </summary>
        [System.Xml.Serialization.XmlElement("COFINSQtde")]
        public CofinsTributadoPorQuantidade CofinsQtde { get { return cofinsQtde; } set { cofinsQtde = value; } }
        CofinsNaoTributado cofinsNT;
        /// <summary>
        /// Cofins nao tributado
        /// </summary>
        [System.Xml.Serialization.XmlElement("COFINSNT")]
        public CofinsNaoTributado CofinsNT { get { return cofinsNT; } set { cofinsNT = value; } }
        CofinsSimplesNacional cofinsSN;
        /// <summary>
        /// Cofins simples nacional
        /// </summary>
        [System.Xml.Serialization.XmlElement("COFINSSN")]
        public CofinsSimplesNacional CofinsSN { get { return cofinsSN; } set { cofinsSN = value; } }
        /// <summary>
        /// The property is named CofinsOutros, yet the element is COFINSOutr; keep the attribute
        /// string, not the property name.
        /// </summary>
        CofinsOutrasOperacoes cofinsOutros;
        /// <summary>
        /// Cofins em outras operacoes
        /// </summary>
        [System.Xml.Serialization.XmlElement("COFINSOutr")]
        public CofinsOutrasOperacoes CofinsOutros { get { return cofinsOutros; } set { cofinsOutros = value; } }


    }
}
