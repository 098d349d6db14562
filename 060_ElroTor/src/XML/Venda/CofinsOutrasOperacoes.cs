using RenroNex;
using System.Xml.Serialization;
using System.Xml;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins outras operacoes
    /// </summary>
    public class CofinsOutrasOperacoes : CofinsBase
    {
        /// <summary>
        /// All five decimals are value types, so XmlSerializer always writes them, and unset ones
        /// appear as 0 rather than being left out.
        /// </summary>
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
        /// <summary>
        /// Quantity and per-unit amount form the alternative basis to vBC and rate, e.g. 10 units
        /// at 0.50 give vCOFINS 5.00; this class does not compute it, so the caller must set
        /// ValorCofins.
        /// </summary>
        decimal qtdeVendida;
        /// <summary>
        /// Quantidade Vendida
        /// </summary>
        [System.Xml.Serialization.XmlElement("qBCProd")]
        public decimal QtdeVendida { get { return qtdeVendida; } set { qtdeVendida = value; } }
        decimal aliquotaCofinsValor;
        /// <summary>
        /// Alíquota da COFINS (em reais)
        /// </summary>
        [System.Xml.Serialization.XmlElement("vAliqProd")]
        public decimal AliquotaCofinsValor { get { return aliquotaCofinsValor; } set { aliquotaCofinsValor = value; } }
        decimal valorCofins;
        /// <summary>
        /// Valor do COFINS
        /// </summary>
        [System.Xml.Serialization.XmlElement("vCOFINS")]
        public decimal ValorCofins { get { return valorCofins; } set { valorCofins = value; } }


    }
}
