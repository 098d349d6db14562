using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// One item of the sale (det): its number as the nItem attribute, the product, its taxes and
    /// the additional text for the item.
    /// </summary>
    public class DetalhamentoProduto
    {
        [XmlAttribute("nItem")]
        public int NumeroItem { get; set; }
        [XmlElement("prod")]
        public Produto Produto { get; set; }
        [XmlElement("imposto")]
        public Imposto Impostos { get; set; }
        [XmlElement("infAdProd")]
        public string InfAdProduto { get; set; }
    }

    /// <summary>
    /// Taxes of an item (imposto): the approximate tax value of Law 12.741, then ICMS, PIS, COFINS
    /// and ISSQN; a product has ICMS, a service ISSQN.
    /// </summary>
    public class Imposto
    {
        [XmlElement("vItem12741")]
        public decimal ValorItem12741 { get; set; }
        [XmlElement("ICMS")]
        public ICMS ICMS { get; set; }
        [XmlElement("PIS")]
        public PIS PIS { get; set; }
        [XmlElement("COFINS")]
        public Cofins Cofins { get; set; }
        [XmlElement("ISSQN")]
        public ISSQN ISSQN { get; set; }
    }
}
