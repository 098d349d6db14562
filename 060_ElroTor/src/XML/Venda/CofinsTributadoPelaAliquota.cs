using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins tributado pela aliquota
    /// </summary>
    public class CofinsTributadoPelaAliquota : CofinsBase
    {
        decimal valorBaseCalculo;
        /// <summary>
        /// Valor da base de cálculo do COFINS
        /// </summary>
        [System.Xml.Serialization.XmlElement("vBC")]
        public decimal ValorBaseCalculo { get { return valorBaseCalculo; } set { valorBaseCalculo = value; } }
        decimal aliquotaCofinsPercentual;
        /// <summary>
        /// Alíquota do COFINS (em percentual)
        /// </summary>
        [System.Xml.Serialization.XmlElement("pCOFINS")]
        public decimal AliquotaCofinsPercentual { get { return aliquotaCofinsPercentual; } set { aliquotaCofinsPercentual = value; } }
        decimal valorCofins;
        /// <summary>
        /// Valor do COFINS
        /// </summary>
        [System.Xml.Serialization.XmlElement("vCOFINS")]
        public decimal ValorCofins { get { return valorCofins; } set { valorCofins = value; } }
    }
}
