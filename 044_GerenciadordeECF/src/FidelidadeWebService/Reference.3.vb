' Declares the client-side contract for a points (fidelidade) web service, together with two enums
' that its messages use. The interface lists eight request-reply operations: sending one point or
' a batch, checking a balance or whether a CPF is registered, redeeming, cancelling or checking a
' sale's point by its Guid, and updating store data. Every operation except AtualizaDadosLoja
' takes a token string as its last argument. The enums are data contracts whose members are sent
' by name, so renaming a member changes what goes over the wire and what is accepted.
Option Strict On
Option Explicit On


Namespace FidelidadeWebService
    
    ''' <summary>
    ''' ConfigurationName is the key WCF uses to find this contract's endpoint in the application
    ''' configuration. It must match the contract attribute of the client endpoint entry, and
    ''' changing only one side leaves the endpoint unresolved.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="FidelidadeWebService.IFidelidade")>  _
    Public Interface IFidelidade
        
        ''' <summary>
        ''' Each Action is the contract name followed by the operation name, and each ReplyAction
        ''' adds a Response suffix. These strings must match the service exactly, or the message is
        ''' not dispatched. This operation sends a single point and gets back only a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/RecebePonto", ReplyAction:="http://tempuri.org/IFidelidade/RecebePontoResponse")>  _
        Function RecebePonto(ByVal ponto As Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As Boolean
        
        ''' <summary>
        ''' Batch form of RecebePonto. Its reply is a list of PontoRejeitadoDTO rather than a single
        ''' flag. The MotivoRejeicao enum below documents duplicate and write-failure as reasons for
        ''' rejecting points that were sent.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/RecebePontoLote", ReplyAction:="http://tempuri.org/IFidelidade/RecebePontoLoteResponse")>  _
        Function RecebePontoLote(ByVal pontos As System.Collections.Generic.List(Of Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO), ByVal token As String) As System.Collections.Generic.List(Of Gerenciador_de_ECF.FidelidadeWebService.PontoRejeitadoDTO)
        
        ''' <summary>
        ''' Looks up by a CPF string, unlike CancelaPonto and VerificaPontoSeEstaResgatado, which
        ''' key on the sale's Guid.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/ConsultaSaldo", ReplyAction:="http://tempuri.org/IFidelidade/ConsultaSaldoResponse")>  _
        Function ConsultaSaldo(ByVal cpf As String, ByVal token As String) As Gerenciador_de_ECF.FidelidadeWebService.SaldoDTO
        
        ''' <summary>
        ''' Takes the same PontoFidelidadeDTO shape as RecebePonto, but replies with a SaldoDTO, the
        ''' same type that ConsultaSaldo returns.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/ResgatePonto", ReplyAction:="http://tempuri.org/IFidelidade/ResgatePontoResponse")>  _
        Function ResgatePonto(ByVal ponto As Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As Gerenciador_de_ECF.FidelidadeWebService.SaldoDTO
        
        ''' <summary>
        ''' Same CPF-plus-token input as ConsultaSaldo, but the reply is reduced to a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/ConsultaCpfCadastrado", ReplyAction:="http://tempuri.org/IFidelidade/ConsultaCpfCadastradoResponse")>  _
        Function ConsultaCpfCadastrado(ByVal cpf As String, ByVal token As String) As Boolean
        
        ''' <summary>
        ''' Identifies the point by the Guid of the sale that produced it, so the caller needs the
        ''' sale Guid, not the point data.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/CancelaPonto", ReplyAction:="http://tempuri.org/IFidelidade/CancelaPontoResponse")>  _
        Function CancelaPonto(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean
        
        ''' <summary>
        ''' Keyed the same way as CancelaPonto and also answered with a Boolean, so it can be called
        ''' before a cancellation to check the point's state.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/VerificaPontoSeEstaResgatado", ReplyAction:="http://tempuri.org/IFidelidade/VerificaPontoSeEstaResgatadoResponse")>  _
        Function VerificaPontoSeEstaResgatado(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean
        
        ''' <summary>
        ''' The only operation with no token parameter; its reply is a plain String instead of a
        ''' flag or DTO.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IFidelidade/AtualizaDadosLoja", ReplyAction:="http://tempuri.org/IFidelidade/AtualizaDadosLojaResponse")>  _
        Function AtualizaDadosLoja(ByVal loja As Gerenciador_de_ECF.FidelidadeWebService.LojaDTO) As String
    End Interface
    
    '''<summary>
    '''Representa os possiveis motivos para a rejeição do envio de pontos.
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="MotivoRejeicao", [Namespace]:="http://schemas.datacontract.org/2004/07/MisterchefnetFidelidadeWeb.Enum"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum MotivoRejeicao
        
        '''<summary>
        '''Já existe um ponto 
        '''gravado com os mesmos dados no 
        '''site do cliente.
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Duplicado = 1
        
        '''<summary>
        '''Ocorreu uma falha não 
        '''identificada ao gravar o ponto. 
        '''Tente enviá-lo novamente.
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        FalhaDeGravacao = 2
    End Enum
    
    '''<summary>
    '''Representa possiveis status para a situação de um ponto
    '''</summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="StatusPonto", [Namespace]:="http://schemas.datacontract.org/2004/07/MisterchefnetFidelidadeWeb.Enum"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")>  _
    Public Enum StatusPonto
        
        '''<summary>
        '''Ponto gerado por compra no parceiro
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Compra = 1
        
        '''<summary>
        '''Ponto gerado por resgate no parceiro
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Resgate = 2
        
        '''<summary>
        '''Ponto de resgate estornado
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Estorno = 3
        
        '''<summary>
        '''Ponto vencido
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Expirado = 4
        
        '''<summary>
        '''O resgate foi cancelado
        '''</summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Cancelado = 5
    End Enum
End Namespace
