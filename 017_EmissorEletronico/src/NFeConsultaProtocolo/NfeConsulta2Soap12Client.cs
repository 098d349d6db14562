namespace EmissorEletronico.NFeConsultaProtocolo
{
    using System.ServiceModel;
    using System.ServiceModel.Channels;
    using System.Xml;

    public class NfeConsulta2Soap12Client : ClientBase<NfeConsulta2Soap12>, NfeConsulta2Soap12
    {
        public NfeConsulta2Soap12Client(Binding binding, EndpointAddress remoteAddress) :
            base(binding, remoteAddress)
        {
        }

        nfeConsultaNF2Response NfeConsulta2Soap12.nfeConsultaNF2(nfeConsultaNF2Request request)
        {
            return base.Channel.nfeConsultaNF2(request);
        }

        public XmlNode nfeConsultaNF2(nfeCabecMsg nfeCabecMsg, XmlNode nfeDadosMsg)
        {
            var inValue = new nfeConsultaNF2Request { nfeCabecMsg = nfeCabecMsg, nfeDadosMsg = nfeDadosMsg };
            return ((NfeConsulta2Soap12)this).nfeConsultaNF2(inValue).nfeConsultaNF2Result;
        }
    }
}
