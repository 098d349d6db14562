namespace EmissorEletronico.NFeRecepcaoEvento
{
    using System.ServiceModel;
    using System.ServiceModel.Channels;
    using System.Xml;

    public class RecepcaoEventoSoap12Client : ClientBase<RecepcaoEventoSoap12>, RecepcaoEventoSoap12
    {
        public RecepcaoEventoSoap12Client(Binding binding, EndpointAddress remoteAddress) :
            base(binding, remoteAddress)
        {
        }

        nfeRecepcaoEventoResponse RecepcaoEventoSoap12.nfeRecepcaoEvento(nfeRecepcaoEventoRequest request)
        {
            return base.Channel.nfeRecepcaoEvento(request);
        }

        public XmlNode nfeRecepcaoEvento(nfeCabecMsg nfeCabecMsg, XmlNode nfeDadosMsg)
        {
            var inValue = new nfeRecepcaoEventoRequest { nfeCabecMsg = nfeCabecMsg, nfeDadosMsg = nfeDadosMsg };
            return ((RecepcaoEventoSoap12)this).nfeRecepcaoEvento(inValue).nfeRecepcaoEventoResult;
        }
    }
}
