using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Dados da cofins tributado por quantidade
    /// </summary>
    public class CofinsTributadoPorQuantidade : CofinsBase
    {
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
