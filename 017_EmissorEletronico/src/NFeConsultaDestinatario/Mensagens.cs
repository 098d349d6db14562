namespace EmissorEletronico.NFeConsultaDestinatario
{
    using System.Runtime.Serialization;
    using System.ServiceModel;
    using System.Xml;
    using System.Xml.Serialization;

    /// <remarks>
    /// The XmlSerializer attributes give the message its namespaces on .NET; Mono serializes headers
    /// with the DataContractSerializer and ignores MessageBodyMember's namespace, so the
    /// DataContract and XmlElement attributes say the same for it.
    /// </remarks>
    [XmlType(AnonymousType = true, Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
    [DataContract(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
    public class nfeCabecMsg
    {
        [DataMember(Order = 0)]
        public string cUF { get; set; }
        [DataMember(Order = 1)]
        public string versaoDados { get; set; }
    }

    [MessageContract(IsWrapped = false)]
    public class nfeConsultaNFDestRequest
    {
        [MessageHeader(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
        public nfeCabecMsg nfeCabecMsg;

        [MessageBodyMember(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest", Order = 0)]
        [XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
        public XmlNode nfeDadosMsg;
    }

    [MessageContract(IsWrapped = false)]
    public class nfeConsultaNFDestResponse
    {
        [MessageHeader(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
        public nfeCabecMsg nfeCabecMsg;

        [MessageBodyMember(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest", Order = 0)]
        [XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest")]
        public XmlNode nfeConsultaNFDestResult;
    }
}
