using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Buyer of the receipt (dest): CNPJ or CPF and the name. Left empty it still writes an empty
    /// dest element, as the layout asks.
    /// </summary>
    public class IdentificacaoDestinatario
    {
        [XmlElement("CNPJ")]
        public string CNPJ { get; set; }
        [XmlElement("CPF")]
        public string CPF { get; set; }
        [XmlElement("xNome")]
        public string RazaoSocialOuNomeDestinatario { get; set; }
    }

    /// <summary>
    /// Delivery address (entrega), only for home deliveries; a null group is left out.
    /// </summary>
    public class IdentificacaoLocalEntrega
    {
        [XmlElement("xLgr")]
        public string Logradouro { get; set; }
        [XmlElement("nro")]
        public string Numero { get; set; }
        [XmlElement("xCpl")]
        public string Complemento { get; set; }
        [XmlElement("xBairro")]
        public string Bairro { get; set; }
        [XmlElement("xMun")]
        public string NomeMunicipio { get; set; }
        [XmlElement("UF")]
        public string SiglaUF { get; set; }
    }
}
