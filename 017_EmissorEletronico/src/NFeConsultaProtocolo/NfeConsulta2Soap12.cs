namespace EmissorEletronico.NFeConsultaProtocolo {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2", ConfigurationName="NFeConsultaProtocolo.NfeConsulta2Soap12")]
    public interface NfeConsulta2Soap12 {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://www.portalfiscal.inf.br/nfe/wsdl/NfeConsulta2/nfeConsultaNF2", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        nfeConsultaNF2Response nfeConsultaNF2(nfeConsultaNF2Request request);
    }
}
