using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// ICMS of an item: set exactly one group, by CST (00, 20, 90 as ICMS00; 40, 41, 50, 60 as
    /// ICMS40) or by CSOSN (102, 300, 500 as ICMSSN102; 900 as ICMSSN900).
    /// </summary>
    public class ICMS
    {
        [XmlElement("ICMS00")]
        public ICMS00 ICMS00 { get; set; }
        [XmlElement("ICMS40")]
        public ICMS40 ICMS40 { get; set; }
        [XmlElement("ICMSSN102")]
        public ICMSSN102 ICMSSN102 { get; set; }
        [XmlElement("ICMSSN900")]
        public ICMSSN900 ICMSSN900 { get; set; }
    }

    public class ICMS00
    {
        [XmlElement("Orig")]
        public int OrigemMercadoria { get; set; }
        [XmlElement("CST")]
        public string CST { get; set; }
        [XmlElement("pICMS")]
        public decimal AliquotaEfetivaImposto { get; set; }
    }

    public class ICMS40
    {
        [XmlElement("Orig")]
        public int OrigemMercadoria { get; set; }
        [XmlElement("CST")]
        public string CST { get; set; }
    }

    public class ICMSSN102
    {
        [XmlElement("Orig")]
        public int OrigemMercadoria { get; set; }
        [XmlElement("CSOSN")]
        public string CSOSN { get; set; }
    }

    public class ICMSSN900
    {
        [XmlElement("Orig")]
        public int OrigemMercadoria { get; set; }
        [XmlElement("CSOSN")]
        public string CSOSN { get; set; }
        [XmlElement("pICMS")]
        public decimal AliquotaEfetivaImposto { get; set; }
    }
}
