namespace AtualizaCardapio.ws_master {
    using System;

    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(WrapperName="UploadFile", WrapperNamespace="http://tempuri.org/ServicoMaster/consultasmaster", IsWrapped=true)]
    public class UploadFileRequest {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=0)]
        public string Usuario;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=1)]
        public string Senha;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=2)]
        public string strFileName;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=3)]
        [System.Xml.Serialization.XmlElementAttribute(DataType="base64Binary")]
        public byte[] objFile;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=4)]
        public string strReturn;
        
        public UploadFileRequest() {
        }
        
        public UploadFileRequest(string Usuario, string Senha, string strFileName, byte[] objFile, string strReturn) {
            this.Usuario = Usuario;
            this.Senha = Senha;
            this.strFileName = strFileName;
            this.objFile = objFile;
            this.strReturn = strReturn;
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
    [System.ServiceModel.MessageContractAttribute(WrapperName="UploadFileResponse", WrapperNamespace="http://tempuri.org/ServicoMaster/consultasmaster", IsWrapped=true)]
    public class UploadFileResponse {
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=0)]
        public string UploadFileResult;
        
        [System.ServiceModel.MessageBodyMemberAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", Order=1)]
        public string strReturn;
        
        public UploadFileResponse() {
        }
        
        public UploadFileResponse(string UploadFileResult, string strReturn) {
            this.UploadFileResult = UploadFileResult;
            this.strReturn = strReturn;
        }
    }

    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", ConfigurationName="ws_master.consultasmasterSoap")]
    public interface consultasmasterSoap {
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/EnviaEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool EnviaEmail(string Usuario, string Senha, string Remetente, string Destino, string Assunto, string Texto, string Anexo);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaUsuario", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsultaUsuario(string LoginSistema, string SenhaSistema, string Login, string Senha);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsulta", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsulta(string consulta, string Login, string Senha);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetornaDataset", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetornaDataset(string Comando, string User, string Password);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/AutenticaUsurio", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool AutenticaUsurio(string Login, string Senha);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        string RetornaHistorico(string Usuario, string Senha, string CodigoCliente);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool GravaHistorico(string Usuario, string Senha, string CodigoCliente, string Texto);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/CriaArquivoHardLock", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool CriaArquivoHardLock(decimal Numero_Serie, decimal Numero_Hardlock, string Texto);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/UploadFile", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        AtualizaCardapio.ws_master.UploadFileResponse UploadFile(AtualizaCardapio.ws_master.UploadFileRequest request);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaPeltebex0117", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsultaPeltebex0117(string consulta);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaPeltebex0134", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsultaPeltebex0134(string consulta);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaPeltebex", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsultaPeltebex(string QueryCmd, string Banco);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico2", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        string RetornaHistorico2(string Usuario, string Senha, string Codigo, bool Suporte);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico2", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool GravaHistorico2(string Usuario, string Senha, string Codigo, string Texto, bool Suporte);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/EmailPririro", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool EmailPririro(string usuario, string senha, string remetente, string destino, string assunto, string texto, string anexo);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/spuGerarEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool spuGerarEmail(string strDe, string strPara, string strAssunto, string strMensagem, string strCaminhoAnexo);
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    public class consultasmasterSoapClient : System.ServiceModel.ClientBase<AtualizaCardapio.ws_master.consultasmasterSoap>, AtualizaCardapio.ws_master.consultasmasterSoap {
        
        public consultasmasterSoapClient() {
        }
        
        public consultasmasterSoapClient(string endpointConfigurationName) : 
                base(endpointConfigurationName) {
        }
        
        public consultasmasterSoapClient(string endpointConfigurationName, string remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public consultasmasterSoapClient(string endpointConfigurationName, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(endpointConfigurationName, remoteAddress) {
        }
        
        public consultasmasterSoapClient(System.ServiceModel.Channels.Binding binding, System.ServiceModel.EndpointAddress remoteAddress) : 
                base(binding, remoteAddress) {
        }
        
        public bool EnviaEmail(string Usuario, string Senha, string Remetente, string Destino, string Assunto, string Texto, string Anexo) {
            return base.Channel.EnviaEmail(Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo);
        }
        
        public System.Data.DataSet RetonaConsultaUsuario(string LoginSistema, string SenhaSistema, string Login, string Senha) {
            return base.Channel.RetonaConsultaUsuario(LoginSistema, SenhaSistema, Login, Senha);
        }
        
        public System.Data.DataSet RetonaConsulta(string consulta, string Login, string Senha) {
            return base.Channel.RetonaConsulta(consulta, Login, Senha);
        }
        
        public System.Data.DataSet RetornaDataset(string Comando, string User, string Password) {
            return base.Channel.RetornaDataset(Comando, User, Password);
        }
        
        public bool AutenticaUsurio(string Login, string Senha) {
            return base.Channel.AutenticaUsurio(Login, Senha);
        }
        
        public string RetornaHistorico(string Usuario, string Senha, string CodigoCliente) {
            return base.Channel.RetornaHistorico(Usuario, Senha, CodigoCliente);
        }
        
        public bool GravaHistorico(string Usuario, string Senha, string CodigoCliente, string Texto) {
            return base.Channel.GravaHistorico(Usuario, Senha, CodigoCliente, Texto);
        }
        
        public bool CriaArquivoHardLock(decimal Numero_Serie, decimal Numero_Hardlock, string Texto) {
            return base.Channel.CriaArquivoHardLock(Numero_Serie, Numero_Hardlock, Texto);
        }
        
        [System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)]
        AtualizaCardapio.ws_master.UploadFileResponse AtualizaCardapio.ws_master.consultasmasterSoap.UploadFile(AtualizaCardapio.ws_master.UploadFileRequest request) {
            return base.Channel.UploadFile(request);
        }
        
        public string UploadFile(string Usuario, string Senha, string strFileName, byte[] objFile, ref string strReturn) {
            AtualizaCardapio.ws_master.UploadFileRequest inValue = new AtualizaCardapio.ws_master.UploadFileRequest();
            inValue.Usuario = Usuario;
            inValue.Senha = Senha;
            inValue.strFileName = strFileName;
            inValue.objFile = objFile;
            inValue.strReturn = strReturn;
            AtualizaCardapio.ws_master.UploadFileResponse retVal = ((AtualizaCardapio.ws_master.consultasmasterSoap)(this)).UploadFile(inValue);
            strReturn = retVal.strReturn;
            return retVal.UploadFileResult;
        }
        
        public System.Data.DataSet RetonaConsultaPeltebex0117(string consulta) {
            return base.Channel.RetonaConsultaPeltebex0117(consulta);
        }
        
        public System.Data.DataSet RetonaConsultaPeltebex0134(string consulta) {
            return base.Channel.RetonaConsultaPeltebex0134(consulta);
        }
        
        public System.Data.DataSet RetonaConsultaPeltebex(string QueryCmd, string Banco) {
            return base.Channel.RetonaConsultaPeltebex(QueryCmd, Banco);
        }
        
        public string RetornaHistorico2(string Usuario, string Senha, string Codigo, bool Suporte) {
            return base.Channel.RetornaHistorico2(Usuario, Senha, Codigo, Suporte);
        }
        
        public bool GravaHistorico2(string Usuario, string Senha, string Codigo, string Texto, bool Suporte) {
            return base.Channel.GravaHistorico2(Usuario, Senha, Codigo, Texto, Suporte);
        }
        
        public bool EmailPririro(string usuario, string senha, string remetente, string destino, string assunto, string texto, string anexo) {
            return base.Channel.EmailPririro(usuario, senha, remetente, destino, assunto, texto, anexo);
        }
        
        public bool spuGerarEmail(string strDe, string strPara, string strAssunto, string strMensagem, string strCaminhoAnexo) {
            return base.Channel.spuGerarEmail(strDe, strPara, strAssunto, strMensagem, strCaminhoAnexo);
        }
    }
}
