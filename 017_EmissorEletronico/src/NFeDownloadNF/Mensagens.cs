namespace EmissorEletronico.NFeDownloadNF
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
    [XmlType(AnonymousType = true, Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
    [DataContract(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
    public class nfeCabecMsg
    {
        [DataMember(Order = 0)]
        public string cUF { get; set; }
        [DataMember(Order = 1)]
        public string versaoDados { get; set; }
    }

    [MessageContract(IsWrapped = false)]
    public class nfeDownloadNFRequest
    {
        [MessageHeader(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
        public nfeCabecMsg nfeCabecMsg;

        [MessageBodyMember(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF", Order = 0)]
        [XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
        public XmlNode nfeDadosMsg;
    }

    [MessageContract(IsWrapped = false)]
    public class nfeDownloadNFResponse
    {
        [MessageHeader(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
        public nfeCabecMsg nfeCabecMsg;

        [MessageBodyMember(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF", Order = 0)]
        [XmlElement(Namespace = "http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")]
        public XmlNode nfeDownloadNFResult;
    }
}
