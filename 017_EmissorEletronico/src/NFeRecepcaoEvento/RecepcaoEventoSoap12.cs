namespace EmissorEletronico.NFeRecepcaoEvento {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento", ConfigurationName="NFeRecepcaoEvento.RecepcaoEventoSoap12")]
    public interface RecepcaoEventoSoap12 {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.portalfiscal.inf.br/nfe/wsdl/RecepcaoEvento/nfeRecepcaoEvento", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        nfeRecepcaoEventoResponse nfeRecepcaoEvento(nfeRecepcaoEventoRequest request);
    }
}
