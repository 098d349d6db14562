namespace GardaNex.FidelidadeWebService {
    using System.Runtime.Serialization;

    /// <summary>
    /// Ponto do Cliente
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="PontoFidelidadeDTO", Namespace="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.DataMembers")]
    [System.SerializableAttribute()]
    public partial class PontoFidelidadeDTO : object, System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged {
        
        [System.NonSerializedAttribute()]
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string CpfField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<System.DateTime> DataValidadeField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.DateTime DataVendaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Guid GuidVendaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int IdField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string IdentificacaoDocumentoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string LicencaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int QuantidadePontoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int QuantidadePontoRestanteField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int SaldoPontoAtualField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private StatusPonto StatusPontoField;
        
        private event System.ComponentModel.PropertyChangedEventHandler PropertyChangedEvent;

        [global::System.ComponentModel.BrowsableAttribute(false)]
        public System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Cpf {
            get {
                return this.CpfField;
            }
            set {
                if ((object.ReferenceEquals(this.CpfField, value) != true)) {
                    this.CpfField = value;
                    this.RaisePropertyChanged("Cpf");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> DataValidade {
            get {
                return this.DataValidadeField;
            }
            set {
                if ((this.DataValidadeField.Equals(value) != true)) {
                    this.DataValidadeField = value;
                    this.RaisePropertyChanged("DataValidade");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.DateTime DataVenda {
            get {
                return this.DataVendaField;
            }
            set {
                if ((this.DataVendaField.Equals(value) != true)) {
                    this.DataVendaField = value;
                    this.RaisePropertyChanged("DataVenda");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Guid GuidVenda {
            get {
                return this.GuidVendaField;
            }
            set {
                if ((this.GuidVendaField.Equals(value) != true)) {
                    this.GuidVendaField = value;
                    this.RaisePropertyChanged("GuidVenda");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int Id {
            get {
                return this.IdField;
            }
            set {
                if ((this.IdField.Equals(value) != true)) {
                    this.IdField = value;
                    this.RaisePropertyChanged("Id");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string IdentificacaoDocumento {
            get {
                return this.IdentificacaoDocumentoField;
            }
            set {
                if ((object.ReferenceEquals(this.IdentificacaoDocumentoField, value) != true)) {
                    this.IdentificacaoDocumentoField = value;
                    this.RaisePropertyChanged("IdentificacaoDocumento");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Licenca {
            get {
                return this.LicencaField;
            }
            set {
                if ((object.ReferenceEquals(this.LicencaField, value) != true)) {
                    this.LicencaField = value;
                    this.RaisePropertyChanged("Licenca");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int QuantidadePonto {
            get {
                return this.QuantidadePontoField;
            }
            set {
                if ((this.QuantidadePontoField.Equals(value) != true)) {
                    this.QuantidadePontoField = value;
                    this.RaisePropertyChanged("QuantidadePonto");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int QuantidadePontoRestante {
            get {
                return this.QuantidadePontoRestanteField;
            }
            set {
                if ((this.QuantidadePontoRestanteField.Equals(value) != true)) {
                    this.QuantidadePontoRestanteField = value;
                    this.RaisePropertyChanged("QuantidadePontoRestante");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int SaldoPontoAtual {
            get {
                return this.SaldoPontoAtualField;
            }
            set {
                if ((this.SaldoPontoAtualField.Equals(value) != true)) {
                    this.SaldoPontoAtualField = value;
                    this.RaisePropertyChanged("SaldoPontoAtual");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public StatusPonto StatusPonto {
            get {
                return this.StatusPontoField;
            }
            set {
                if ((this.StatusPontoField.Equals(value) != true)) {
                    this.StatusPontoField = value;
                    this.RaisePropertyChanged("StatusPonto");
                }
            }
        }
        
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged {
            add {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Combine(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
            remove {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Remove(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
        }
        
        protected void RaisePropertyChanged(string propertyName) {
            System.ComponentModel.PropertyChangedEventHandler propertyChanged = this.PropertyChangedEvent;
            if ((propertyChanged != null)) {
                propertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
            }
        }
    }
    
    /// <summary>
    /// Dados do saldo do cliente, disponiveis para resgate
    /// </summary>
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="SaldoDTO", Namespace="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.DataMembers")]
    [System.SerializableAttribute()]
    public partial class SaldoDTO : object, System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged {
        
        [System.NonSerializedAttribute()]
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private System.Nullable<System.DateTime> DataValidadeField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private decimal SaldoAVencerField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private decimal SaldoAtualField;
        
        private event System.ComponentModel.PropertyChangedEventHandler PropertyChangedEvent;

        [global::System.ComponentModel.BrowsableAttribute(false)]
        public System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public System.Nullable<System.DateTime> DataValidade {
            get {
                return this.DataValidadeField;
            }
            set {
                if ((this.DataValidadeField.Equals(value) != true)) {
                    this.DataValidadeField = value;
                    this.RaisePropertyChanged("DataValidade");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public decimal SaldoAVencer {
            get {
                return this.SaldoAVencerField;
            }
            set {
                if ((this.SaldoAVencerField.Equals(value) != true)) {
                    this.SaldoAVencerField = value;
                    this.RaisePropertyChanged("SaldoAVencer");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public decimal SaldoAtual {
            get {
                return this.SaldoAtualField;
            }
            set {
                if ((this.SaldoAtualField.Equals(value) != true)) {
                    this.SaldoAtualField = value;
                    this.RaisePropertyChanged("SaldoAtual");
                }
            }
        }
        
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged {
            add {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Combine(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
            remove {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Remove(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
        }
        
        protected void RaisePropertyChanged(string propertyName) {
            System.ComponentModel.PropertyChangedEventHandler propertyChanged = this.PropertyChangedEvent;
            if ((propertyChanged != null)) {
                propertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
            }
        }
    }
    
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    [System.Runtime.Serialization.DataContractAttribute(Name="LojaDTO", Namespace="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.DataMembers")]
    [System.SerializableAttribute()]
    public partial class LojaDTO : object, System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged {
        
        [System.NonSerializedAttribute()]
        private System.Runtime.Serialization.ExtensionDataObject extensionDataField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private bool AtivoField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int IdDominioField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private int IdRedeField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string LicencaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string NomeDominioField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string NomeLojaField;
        
        [System.Runtime.Serialization.OptionalFieldAttribute()]
        private string NomeRedeField;
        
        private event System.ComponentModel.PropertyChangedEventHandler PropertyChangedEvent;

        [global::System.ComponentModel.BrowsableAttribute(false)]
        public System.Runtime.Serialization.ExtensionDataObject ExtensionData {
            get {
                return this.extensionDataField;
            }
            set {
                this.extensionDataField = value;
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public bool Ativo {
            get {
                return this.AtivoField;
            }
            set {
                if ((this.AtivoField.Equals(value) != true)) {
                    this.AtivoField = value;
                    this.RaisePropertyChanged("Ativo");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int IdDominio {
            get {
                return this.IdDominioField;
            }
            set {
                if ((this.IdDominioField.Equals(value) != true)) {
                    this.IdDominioField = value;
                    this.RaisePropertyChanged("IdDominio");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public int IdRede {
            get {
                return this.IdRedeField;
            }
            set {
                if ((this.IdRedeField.Equals(value) != true)) {
                    this.IdRedeField = value;
                    this.RaisePropertyChanged("IdRede");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string Licenca {
            get {
                return this.LicencaField;
            }
            set {
                if ((object.ReferenceEquals(this.LicencaField, value) != true)) {
                    this.LicencaField = value;
                    this.RaisePropertyChanged("Licenca");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string NomeDominio {
            get {
                return this.NomeDominioField;
            }
            set {
                if ((object.ReferenceEquals(this.NomeDominioField, value) != true)) {
                    this.NomeDominioField = value;
                    this.RaisePropertyChanged("NomeDominio");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string NomeLoja {
            get {
                return this.NomeLojaField;
            }
            set {
                if ((object.ReferenceEquals(this.NomeLojaField, value) != true)) {
                    this.NomeLojaField = value;
                    this.RaisePropertyChanged("NomeLoja");
                }
            }
        }
        
        [System.Runtime.Serialization.DataMemberAttribute()]
        public string NomeRede {
            get {
                return this.NomeRedeField;
            }
            set {
                if ((object.ReferenceEquals(this.NomeRedeField, value) != true)) {
                    this.NomeRedeField = value;
                    this.RaisePropertyChanged("NomeRede");
                }
            }
        }
        
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged {
            add {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Combine(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
            remove {
                System.ComponentModel.PropertyChangedEventHandler propertyChangedHandler = this.PropertyChangedEvent;
                System.ComponentModel.PropertyChangedEventHandler historyHandler;
                do
                {
                    historyHandler = propertyChangedHandler;
                    System.ComponentModel.PropertyChangedEventHandler composedHandler = (System.ComponentModel.PropertyChangedEventHandler)System.Delegate.Remove(historyHandler, value);
                    propertyChangedHandler = System.Threading.Interlocked.CompareExchange(ref this.PropertyChangedEvent, composedHandler, historyHandler);
                }
                while ((propertyChangedHandler != historyHandler));
            }
        }
        
        protected void RaisePropertyChanged(string propertyName) {
            System.ComponentModel.PropertyChangedEventHandler propertyChanged = this.PropertyChangedEvent;
            if ((propertyChanged != null)) {
                propertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(propertyName));
            }
        }
    }
    
    /// <summary>
    /// Status do ponto
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(Name="StatusPonto", Namespace="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.Enum")]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")]
    public enum StatusPonto {
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Compra = 1,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Resgate = 2,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Estorno = 3,
        
        [System.Runtime.Serialization.EnumMemberAttribute()]
        Expirado = 4,
    }
}

namespace GardaNex {
    public enum TipoRetornoEnum {
        
        LancamentoSimples_SucessoNoRecebimento = 1,
        
        LancamentoSimples_FalhaNoRecebimento = 2,
        
        LancamentoEmLotes_SucessoNoRecebimento = 3,
        
        LancamentoEmLotes_SucessoParcialmente_ExistemRegistrosComFalha = 4,
        
        LancamentoEmLotes_FalhaNoRecebimento_ErroNaGravacaoNoBD = 5,
        
        LancamentoEmLotes_FalhaNoRecebimento_LancamentoDuplicadoNoBD = 6,
        
        LancamentoEmLotes_FalhaNoRecebimento_FalhaGeralDeProcessamento = 7,
        
        LancamentoEmLotes_FalhaNoRecebimento_TodosRegistrosComProblema = 8,
        
        ConsultarSaldo_Sucesso = 9,
        
        ConsultarSaldo_Falha = 10,
        
        ResgatarSaldo_Sucesso = 11,
        
        ResgatarSaldo_Falha_SaldoIndisponivel = 12,
        
        ResgatarSaldo_Falha_ClienteNaoCadastrado = 13,
        
        ResgatarSaldo_Falha_ErroNaGravacaoNoBD = 14,
        
        ResgatarSaldo_Falha_ErroAoConsultarSaldo = 15,
        
        EstornarLancamento_Sucesso = 16,
        
        EstornarLancamento_Falha_PontosJaResgatado = 17,
        
        EstornarLancamento_Falha_PontosVencidos = 18,
        
        EstornarLancamento_Falha_ProblemasNaExecucao = 19,
        
        EstornarLancamento_Falha_NaoPossuiPontosLancados = 20,
        
        AtualizarDadosLoja_Sucesso = 21,
        
        AtualizarDadosLoja_FalhaNaGravacao = 22,
    }
}
