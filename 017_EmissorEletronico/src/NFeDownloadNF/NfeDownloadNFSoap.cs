namespace EmissorEletronico.NFeDownloadNF {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF", ConfigurationName="NFeDownloadNF.NfeDownloadNFSoap")]
    public interface NfeDownloadNFSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF/nfeDownloadNF", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        nfeDownloadNFResponse nfeDownloadNF(nfeDownloadNFRequest request);
    }
}
