using System.Xml.Serialization;

namespace ElroTor.XML.Venda
{
    /// <summary>
    /// Emitter of the receipt (emit). The sale sends CNPJ, IE, IM and indRatISSQN; the device adds
    /// the name and address it holds for that CNPJ to the authorised CF-e.
    /// </summary>
    public class IdentificacaoEmitente
    {
        [XmlElement("CNPJ")]
        public string CNPJ { get; set; }
        [XmlElement("xNome")]
        public string RazaoSocial { get; set; }
        [XmlElement("xFant")]
        public string NomeFantasia { get; set; }
        [XmlElement("enderEmit")]
        public EnderecoEmitente Endereco { get; set; }
        [XmlElement("IE")]
        public string IE { get; set; }
        [XmlElement("IM")]
        public string IM { get; set; }
        [XmlElement("indRatISSQN")]
        public string IndicadorRateioDescontoSobreSubtotalISSQN { get; set; }
    }

    /// <summary>
    /// Emitter's address as the authorised CF-e carries it (enderEmit).
    /// </summary>
    public class EnderecoEmitente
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
        [XmlElement("CEP")]
        public string CEP { get; set; }
    }
}
