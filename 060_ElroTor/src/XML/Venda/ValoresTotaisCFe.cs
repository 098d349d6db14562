/*
 * Groups the CFe totals: ICMS and ISSQN blocks, entry discount or surcharge, total value and
 * approximate tax figure.
 */
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    public class ValoresTotaisCFe
    {
        /// <summary>
        /// Nested objects left null are omitted from the XML, while the decimals always appear.
        /// </summary>
        [XmlElement("ICMSTot")]
        public ValoresTotaisICMS ICMSTotal { get; set; }
        [XmlElement("vCFe")]
        public decimal ValorTotalCFe { get; set; }
        [XmlElement("ISSQNtot")]
        public ValoresTotaisSSQN ISSQNTotal { get; set; }
        [XmlElement("DescAcrEntr")]
        public ValoresEntradaDescontoAcrescimoSobreSubTotal DescAcrEntrada { get; set; }
        [XmlElement("vCFeLei12741")]
        public decimal ValorAproximadoTributos12741 { get; set; }
    }
}
