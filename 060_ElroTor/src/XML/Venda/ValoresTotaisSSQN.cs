/*
 * Holds the ISSQN totals block as decimal child elements. vPIS through vCOFINSST repeat the names
 * used in ValoresTotaisICMS but are separate values, and each is written even when zero.
 */
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    public class ValoresTotaisSSQN
    {
        [XmlElement("vBC")]
        public decimal ValorTotalBaseCalculoISSQN { get; set; }
        [XmlElement("vISS")]
        public decimal ValorTotalISS { get; set; }
        [XmlElement("vPIS")]
        public decimal ValotTotalPis { get; set; }
        [XmlElement("vCOFINS")]
        public decimal ValorTotalCofins { get; set; }
        [XmlElement("vPISST")]
        public decimal ValorTotalPisST { get; set; }
        [XmlElement("vCOFINSST")]
        public decimal ValorTotalCofinsST { get; set; }
    }
}
