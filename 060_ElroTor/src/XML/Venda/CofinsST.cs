using RenroNex;
using System.Xml.Serialization;
using System.Xml;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins st
    /// </summary>
    public class CofinsST
    {
        /// <summary>
        /// The element names match those of CofinsOutrasOperacoes, so the parent element, not the
        /// name, tells the two apart.
        /// </summary>
        decimal valorBaseCalculo;
        /// <summary>
        /// Valor da base de calculo do COFIS de ST
        /// </summary>
        [System.Xml.Serialization.XmlElement("vBC")]
        public decimal ValorBaseCalculo { get { return valorBaseCalculo; } set { valorBaseCalculo = value; } }
        decimal aliquotaCofinsSTPercentual;
        /// <summary>
        /// Aliquota do COFINS de ST (em percentual)
        /// </summary>
        [System.Xml.Serialization.XmlElement("pCOFINS")]
        public decimal AliquotaCofinsSTPercentual { get { return aliquotaCofinsSTPercentual; } set { aliquotaCofinsSTPercentual = value; } }
        /// <summary>
        /// With no default-value handling, every field is emitted even when the substitution is
        /// computed from only one basis.
        /// </summary>
        decimal qtdeVendida;
        /// <summary>
        /// Quantidade vendida
        /// </summary>
        [System.Xml.Serialization.XmlElement("qBCProd")]
        public decimal QtdeVendida { get { return qtdeVendida; } set { qtdeVendida = value; } }
        decimal aliquotaCofinsSTValor;
        /// <summary>
        /// Aliquota da COFINS de ST (em reais)
        /// </summary>
        [System.Xml.Serialization.XmlElement("vAliqProd")]
        public decimal AliquotaCofinsSTValor { get { return aliquotaCofinsSTValor; } set { aliquotaCofinsSTValor = value; } }
        /// <summary>
        /// ValorCofinsST is stored as given, e.g. base 100.00 at 7.6 percent must be set by the
        /// caller as 7.60.
        /// </summary>
        decimal valorCofinsST;
        /// <summary>
        /// Valor do COFINS de ST
        /// </summary>
        [System.Xml.Serialization.XmlElement("vCOFINS")]
        public decimal ValorCofinsST { get { return valorCofinsST; } set { valorCofinsST = value; } }


    }
}
