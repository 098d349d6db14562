namespace EmissorEletronico.NFeDownloadNF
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
    public class NfeDownloadNFSoapClient : System.ServiceModel.ClientBase<EmissorEletronico.NFeDownloadNF.NfeDownloadNFSoap>, EmissorEletronico.NFeDownloadNF.NfeDownloadNFSoap
    {
        public NfeDownloadNFSoapClient()
        {
        }

        public NfeDownloadNFSoapClient(string endpointConfigurationName) :
            base(endpointConfigurationName)
        {
        }

        public NfeDownloadNFSoapClient(string endpointConfigurationName, string remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public NfeDownloadNFSoapClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) :
            base(endpointConfigurationName, remoteAddress)
        {
        }

        public NfeDownloadNFSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) :
            base(binding, remoteAddress)
        {
        }

        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        EmissorEletronico.NFeDownloadNF.nfeDownloadNFResponse EmissorEletronico.NFeDownloadNF.NfeDownloadNFSoap.nfeDownloadNF(EmissorEletronico.NFeDownloadNF.nfeDownloadNFRequest request)
        {
            return base.Channel.nfeDownloadNF(request);
        }

        public System.Xml.XmlNode nfeDownloadNF(EmissorEletronico.NFeDownloadNF.nfeCabecMsg nfeCabecMsg, System.Xml.XmlNode nfeDadosMsg)
        {
            EmissorEletronico.NFeDownloadNF.nfeDownloadNFRequest inValue = new EmissorEletronico.NFeDownloadNF.nfeDownloadNFRequest();
            inValue.nfeCabecMsg = nfeCabecMsg;
            inValue.nfeDadosMsg = nfeDadosMsg;
            EmissorEletronico.NFeDownloadNF.nfeDownloadNFResponse retVal = ((EmissorEletronico.NFeDownloadNF.NfeDownloadNFSoap)(this)).nfeDownloadNF(inValue);
            return retVal.nfeDownloadNFResult;
        }
    }
}
