namespace EmissorEletronico.NFeConsultaDestinatario {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest", ConfigurationName="NFeConsultaDestinatario.NFeConsultaDestSoap")]
    public interface NFeConsultaDestSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsultaDest/nfeConsultaNFDest", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        nfeConsultaNFDestResponse nfeConsultaNFDest(nfeConsultaNFDestRequest request);
    }
}
