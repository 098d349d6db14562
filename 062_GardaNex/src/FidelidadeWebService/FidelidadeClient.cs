namespace GardaNex.FidelidadeWebService {
    using System;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(ConfigurationName="FidelidadeWebService.IFidelidade")]
    public interface IFidelidade {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/RecebePonto", ReplyAction="http://tempuri.org/IFidelidade/RecebePontoResponse")]
        bool RecebePonto(GardaNex.FidelidadeWebService.PontoFidelidadeDTO ponto, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/RecebePontoLote", ReplyAction="http://tempuri.org/IFidelidade/RecebePontoLoteResponse")]
        bool RecebePontoLote(System.Collections.Generic.List<GardaNex.FidelidadeWebService.PontoFidelidadeDTO> pontos, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/ConsultaSaldo", ReplyAction="http://tempuri.org/IFidelidade/ConsultaSaldoResponse")]
        GardaNex.FidelidadeWebService.SaldoDTO ConsultaSaldo(string cpf, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/ResgatePonto", ReplyAction="http://tempuri.org/IFidelidade/ResgatePontoResponse")]
        GardaNex.FidelidadeWebService.SaldoDTO ResgatePonto(string cpf, string documento, int qtdePontos, string licenca, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/ConsultaCpfCadastrado", ReplyAction="http://tempuri.org/IFidelidade/ConsultaCpfCadastradoResponse")]
        bool ConsultaCpfCadastrado(string cpf, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/CancelaPonto", ReplyAction="http://tempuri.org/IFidelidade/CancelaPontoResponse")]
        bool CancelaPonto(System.Guid guidVenda, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/CancelaResgatePonto", ReplyAction="http://tempuri.org/IFidelidade/CancelaResgatePontoResponse")]
        bool CancelaResgatePonto(System.Guid guidVenda, string token);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/IFidelidade/AtualizaDadosLoja", ReplyAction="http://tempuri.org/IFidelidade/AtualizaDadosLojaResponse")]
        string AtualizaDadosLoja(GardaNex.FidelidadeWebService.LojaDTO loja);
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public partial class FidelidadeClient : System.ServiceModel.ClientBase<IFidelidade>, IFidelidade {
        
        public FidelidadeClient() {
        }
        
        public FidelidadeClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public FidelidadeClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public FidelidadeClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public FidelidadeClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        public bool RecebePonto(GardaNex.FidelidadeWebService.PontoFidelidadeDTO ponto, string token) {
            return base.Channel.RecebePonto(ponto, token);
        }
        
        public bool RecebePontoLote(System.Collections.Generic.List<GardaNex.FidelidadeWebService.PontoFidelidadeDTO> pontos, string token) {
            return base.Channel.RecebePontoLote(pontos, token);
        }
        
        public GardaNex.FidelidadeWebService.SaldoDTO ConsultaSaldo(string cpf, string token) {
            return base.Channel.ConsultaSaldo(cpf, token);
        }
        
        public GardaNex.FidelidadeWebService.SaldoDTO ResgatePonto(string cpf, string documento, int qtdePontos, string licenca, string token) {
            return base.Channel.ResgatePonto(cpf, documento, qtdePontos, licenca, token);
        }
        
        public bool ConsultaCpfCadastrado(string cpf, string token) {
            return base.Channel.ConsultaCpfCadastrado(cpf, token);
        }
        
        public bool CancelaPonto(System.Guid guidVenda, string token) {
            return base.Channel.CancelaPonto(guidVenda, token);
        }
        
        public bool CancelaResgatePonto(System.Guid guidVenda, string token) {
            return base.Channel.CancelaResgatePonto(guidVenda, token);
        }
        
        public string AtualizaDadosLoja(GardaNex.FidelidadeWebService.LojaDTO loja) {
            return base.Channel.AtualizaDadosLoja(loja);
        }
    }
}
