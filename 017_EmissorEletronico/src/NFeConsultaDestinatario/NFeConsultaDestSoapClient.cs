namespace EmissorEletronico.NFeConsultaDestinatario
{
    #region NameSpaces

    using System.ComponentModel;
    using System.Diagnostics;
    using System.Security.Cryptography.X509Certificates;
    using System.Security.Cryptography.Xml;
    using System.Xml;
    using System.Xml.Serialization;

    #endregion NameSpaces

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    public class NFeConsultaDestSoapClient : System.ServiceModel.ClientBase<EmissorEletronico.NFeConsultaDestinatario.NFeConsultaDestSoap>, EmissorEletronico.NFeConsultaDestinatario.NFeConsultaDestSoap
    {
        public NFeConsultaDestSoapClient()
        {
        }

        public NFeConsultaDestSoapClient(string endpointConfigurationName) :
            base(endpointConfigurationName)
        {
        }

        public NFeConsultaDestSoapClient(string endpointConfigurationName, string remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public NFeConsultaDestSoapClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public NFeConsultaDestSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) :
            base(binding, remoteAddress)
        {
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        EmissorEletronico.NFeConsultaDestinatario.nfeConsultaNFDestResponse EmissorEletronico.NFeConsultaDestinatario.NFeConsultaDestSoap.nfeConsultaNFDest(EmissorEletronico.NFeConsultaDestinatario.nfeConsultaNFDestRequest request)
        {
            return base.Channel.nfeConsultaNFDest(request);
        }

        public System.Xml.XmlNode nfeConsultaNFDest(EmissorEletronico.NFeConsultaDestinatario.nfeCabecMsg nfeCabecMsg, System.Xml.XmlNode nfeDadosMsg)
        {
            EmissorEletronico.NFeConsultaDestinatario.nfeConsultaNFDestRequest inValue = new EmissorEletronico.NFeConsultaDestinatario.nfeConsultaNFDestRequest();
            inValue.nfeCabecMsg = nfeCabecMsg;
            inValue.nfeDadosMsg = nfeDadosMsg;
            EmissorEletronico.NFeConsultaDestinatario.nfeConsultaNFDestResponse retVal = ((EmissorEletronico.NFeConsultaDestinatario.NFeConsultaDestSoap)(this)).nfeConsultaNFDest(inValue);
            return retVal.nfeConsultaNFDestResult;
        }
    }
}
