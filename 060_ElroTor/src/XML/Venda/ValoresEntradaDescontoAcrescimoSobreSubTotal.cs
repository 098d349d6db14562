/*
 * Holds the discount and surcharge amounts entered on the sale subtotal; both are always
 * serialized, zero included.
 */
using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    public class ValoresEntradaDescontoAcrescimoSobreSubTotal
    {
        [XmlElement("vDescSubtot")]
        public decimal ValorEntradaDesconto { get; set; }
        [XmlElement("vAcresSubtot")]
        public decimal ValorEntradaAcrescimo { get; set; }
    }
}
