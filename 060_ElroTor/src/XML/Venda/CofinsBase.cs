using RenroNex;
using System.Xml.Serialization;
using System.Xml;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins base
    /// </summary>
    public class CofinsBase
    {
        /// <summary>
        /// CST is written as text and never checked here, so a leading zero survives; a null value
        /// omits the element.
        /// </summary>
        string cst;
        /// <summary>
        /// Código da situação tributária da Cofins
        /// </summary>
        [System.Xml.Serialization.XmlElement("CST")]
        public string CST { get { return cst; } set { cst = value; } }


    }
}
