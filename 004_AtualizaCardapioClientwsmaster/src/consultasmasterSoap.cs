namespace AtualizaCardapio.Client.ws_master {
    using System.Data;
    using AtualizaCardapio.ws_master;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")]
    [System.ServiceModel.ServiceContractAttribute(Namespace="http://tempuri.org/ServicoMaster/consultasmaster", ConfigurationName="ws_master.consultasmasterSoap")]
    public interface consultasmasterSoap {
        
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/EnviaEmail", ReplyAction="*")]
        bool EnviaEmail(string Usuario, string Senha, string Remetente, string Destino, string Assunto, string Texto, string Anexo);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaUsuario", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsultaUsuario(string LoginSistema, string SenhaSistema, string Login, string Senha);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsulta", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        System.Data.DataSet RetonaConsulta(string consulta, string Login, string Senha);
        
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetornaDataset", ReplyAction="*")]
        System.Data.DataSet RetornaDataset(string Comando, string User, string Password);
        
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/AutenticaUsurio", ReplyAction="*")]
        bool AutenticaUsurio(string Login, string Senha);
        
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico", ReplyAction="*")]
        string RetornaHistorico(string Usuario, string Senha, string CodigoCliente);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool GravaHistorico(string Usuario, string Senha, string CodigoCliente, string Texto);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/CriaArquivoHardLock", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool CriaArquivoHardLock(decimal Numero_Serie, decimal Numero_Hardlock, string Texto);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/UploadFile", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        UploadFileResponse UploadFile(UploadFileRequest request);
        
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
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/EmailBematech", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool EmailBematech(string usuario, string senha, string remetente, string destino, string assunto, string texto, string anexo);
        
        [System.ServiceModel.OperationContractAttribute(Action="http://tempuri.org/ServicoMaster/consultasmaster/spuGerarEmail", ReplyAction="*")]
        [System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults=true)]
        bool spuGerarEmail(string strDe, string strPara, string strAssunto, string strMensagem, string strCaminhoAnexo);
    }
}
