/*
 * Holds the ICMS totals block of the CFe as decimal child elements, each written even when zero.
 */
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    public class ValoresTotaisICMS
    {
        [XmlElement("vICMS")]
        public decimal ValorTotalICMS { get; set; }
        /// <summary>
        /// vProd, vDesc and vOutro reuse Produto's item element names, but nothing here sums them,
        /// so whoever builds this block must fill them.
        /// </summary>
        [XmlElement("vProd")]
        public decimal ValorTotalProdutos { get; set; }
        [XmlElement("vDesc")]
        public decimal ValorTotalDescontoSobreItens { get; set; }
        [XmlElement("vPIS")]
        public decimal ValotTotalPis { get; set; }
        [XmlElement("vCOFINS")]
        public decimal ValorTotalCofins { get; set; }
        [XmlElement("vPISST")]
        public decimal ValorTotalPisST { get; set; }
        [XmlElement("vCOFINSST")]
        public decimal ValorTotalCofinsST { get; set; }
        [XmlElement("vOutro")]
        public decimal ValorTotalAcrescimo { get; set; }
    }
}
