' Defines the WCF client side of a remote points service: two data contracts, SaldoDTO and
' LojaDTO, and FidelidadeClient, a ClientBase proxy over the IFidelidade contract. A caller builds
' a client, calls an operation with DTOs and a token string, and the channel serializes each
' DataMember property into the request. Replies such as SaldoDTO are deserialized into new
' instances. Both DTOs raise PropertyChanged only when a setter stores a different value. Unknown
' members from the service are kept in ExtensionData. The client holds one channel across all its
' calls, so it should be closed after use, or aborted after a failure.
Option Strict On
Option Explicit On


Namespace FidelidadeWebService
    
    ''' <summary>
    ''' The contract Name and Namespace must match the service's contract exactly, or the serializer
    ''' treats every member as absent and the properties keep their defaults. Serializable lets the
    ''' same type also go through runtime formatters, which work on the fields rather than the
    ''' properties.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SaldoDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.Data"& _ 
        "Members"),  _
     System.SerializableAttribute()>  _
    Public Class SaldoDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of runtime formatter output. The data contract
        ''' serializer fills and reads it only through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets an older formatter stream that lacks this field deserialize anyway,
        ''' leaving Nothing. DataValidade is the only member here that can tell "no value" apart
        ''' from a real value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataValidadeField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' A reply that omits this element leaves 0, which cannot be told apart from a real zero
        ''' count.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoGanhoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoResgateField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoAVencerField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoAtualField As Integer
        
        ''' <summary>
        ''' Holds elements the service sent that this class does not declare, so they are written
        ''' back if the same instance is sent again. Browsable(False) hides it from property grids.
        ''' The setter raises no change event.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataValidade() As System.Nullable(Of Date)
            Get
                Return Me.DataValidadeField
            End Get
            Set
                ' Nullable(Of Date).Equals treats Nothing and Nothing as equal, so assigning
                ' Nothing twice raises nothing. Date equality compares ticks only, so the same
                ' instant with a different Kind raises no event and keeps the old Kind.
                If (Me.DataValidadeField.Equals(value) <> true) Then
                    Me.DataValidadeField = value
                    Me.RaisePropertyChanged("DataValidade")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePontoGanho() As Integer
            Get
                Return Me.QuantidadePontoGanhoField
            End Get
            Set
                ' Value comparison: setting 10 when the field already holds 10 skips both the
                ' store and the event. Only a real change notifies listeners.
                If (Me.QuantidadePontoGanhoField.Equals(value) <> true) Then
                    Me.QuantidadePontoGanhoField = value
                    Me.RaisePropertyChanged("QuantidadePontoGanho")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePontoResgate() As Integer
            Get
                Return Me.QuantidadePontoResgateField
            End Get
            Set
                If (Me.QuantidadePontoResgateField.Equals(value) <> true) Then
                    Me.QuantidadePontoResgateField = value
                    Me.RaisePropertyChanged("QuantidadePontoResgate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SaldoAVencer() As Integer
            Get
                Return Me.SaldoAVencerField
            End Get
            Set
                If (Me.SaldoAVencerField.Equals(value) <> true) Then
                    Me.SaldoAVencerField = value
                    Me.RaisePropertyChanged("SaldoAVencer")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SaldoAtual() As Integer
            Get
                Return Me.SaldoAtualField
            End Get
            Set
                If (Me.SaldoAtualField.Equals(value) <> true) Then
                    Me.SaldoAtualField = value
                    Me.RaisePropertyChanged("SaldoAtual")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with the hidden PropertyChangedEvent field that RaisePropertyChanged
        ''' reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local before the Nothing test. A handler removed on
            ' another thread between the test and the call then cannot cause a
            ' NullReferenceException. Handlers run synchronously, before the setter returns.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract pattern as SaldoDTO. This is the type AtualizaDadosLoja sends.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="LojaDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/SellerionetFidelidadeWeb.Data"& _ 
        "Members"),  _
     System.SerializableAttribute()>  _
    Public Class LojaDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A missing element leaves False, and integers leave 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AtivoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdDominioField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdRedeField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LicencaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomeDominioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomeLojaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NomeRedeField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ativo() As Boolean
            Get
                Return Me.AtivoField
            End Get
            Set
                If (Me.AtivoField.Equals(value) <> true) Then
                    Me.AtivoField = value
                    Me.RaisePropertyChanged("Ativo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdDominio() As Integer
            Get
                Return Me.IdDominioField
            End Get
            Set
                If (Me.IdDominioField.Equals(value) <> true) Then
                    Me.IdDominioField = value
                    Me.RaisePropertyChanged("IdDominio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdRede() As Integer
            Get
                Return Me.IdRedeField
            End Get
            Set
                If (Me.IdRedeField.Equals(value) <> true) Then
                    Me.IdRedeField = value
                    Me.RaisePropertyChanged("IdRede")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Licenca() As String
            Get
                Return Me.LicencaField
            End Get
            Set
                ' String members compare references, not text. Assigning an equal text held in a
                ' different String instance still stores it and raises PropertyChanged. Nothing
                ' over Nothing raises nothing.
                If (Object.ReferenceEquals(Me.LicencaField, value) <> true) Then
                    Me.LicencaField = value
                    Me.RaisePropertyChanged("Licenca")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NomeDominio() As String
            Get
                Return Me.NomeDominioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NomeDominioField, value) <> true) Then
                    Me.NomeDominioField = value
                    Me.RaisePropertyChanged("NomeDominio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NomeLoja() As String
            Get
                Return Me.NomeLojaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NomeLojaField, value) <> true) Then
                    Me.NomeLojaField = value
                    Me.RaisePropertyChanged("NomeLoja")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NomeRede() As String
            Get
                Return Me.NomeRedeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NomeRedeField, value) <> true) Then
                    Me.NomeRedeField = value
                    Me.RaisePropertyChanged("NomeRede")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' ClientBase creates the channel on the first operation and opens it implicitly. After a
    ''' communication failure the client becomes Faulted and cannot be reused, so it has to be
    ''' aborted and replaced. Close or Dispose releases the channel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class FidelidadeClient
        Inherits System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.FidelidadeWebService.IFidelidade)
        Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade
        
        ''' <summary>
        ''' Uses the single endpoint configured for IFidelidade. It throws if the configuration has
        ''' none, or more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the endpoint element with this name from configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the named endpoint's binding but overrides its address with this string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file: the binding and address fully describe the endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Every operation is synchronous and blocks until the reply arrives or the binding's send
        ''' timeout expires. Service faults surface as FaultException, and transport problems as
        ''' CommunicationException or TimeoutException.
        ''' </summary>
        Public Function RecebePonto(ByVal ponto As Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As Boolean Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.RecebePonto
            Return MyBase.Channel.RecebePonto(ponto, token)
        End Function
        
        ''' <summary>
        ''' The whole list travels in one message, so a large batch is bounded by the bindings'
        ''' message size limits. The reply is deserialized into a new List.
        ''' </summary>
        Public Function RecebePontoLote(ByVal pontos As System.Collections.Generic.List(Of Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO), ByVal token As String) As System.Collections.Generic.List(Of Gerenciador_de_ECF.FidelidadeWebService.PontoRejeitadoDTO) Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.RecebePontoLote
            Return MyBase.Channel.RecebePontoLote(pontos, token)
        End Function
        
        ''' <summary>
        ''' Returns a freshly deserialized SaldoDTO. Properties the reply leaves out come back as 0
        ''' or Nothing.
        ''' </summary>
        Public Function ConsultaSaldo(ByVal cpf As String, ByVal token As String) As Gerenciador_de_ECF.FidelidadeWebService.SaldoDTO Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.ConsultaSaldo
            Return MyBase.Channel.ConsultaSaldo(cpf, token)
        End Function
        
        ''' <summary>
        ''' Takes the same DTO type as RecebePonto but returns a SaldoDTO rather than a Boolean.
        ''' </summary>
        Public Function ResgatePonto(ByVal ponto As Gerenciador_de_ECF.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As Gerenciador_de_ECF.FidelidadeWebService.SaldoDTO Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.ResgatePonto
            Return MyBase.Channel.ResgatePonto(ponto, token)
        End Function
        
        Public Function ConsultaCpfCadastrado(ByVal cpf As String, ByVal token As String) As Boolean Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.ConsultaCpfCadastrado
            Return MyBase.Channel.ConsultaCpfCadastrado(cpf, token)
        End Function
        
        ''' <summary>
        ''' The sale is identified by Guid here, not by a DTO.
        ''' </summary>
        Public Function CancelaPonto(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.CancelaPonto
            Return MyBase.Channel.CancelaPonto(guidVenda, token)
        End Function
        
        Public Function VerificaPontoSeEstaResgatado(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.VerificaPontoSeEstaResgatado
            Return MyBase.Channel.VerificaPontoSeEstaResgatado(guidVenda, token)
        End Function
        
        ''' <summary>
        ''' This is the only operation without a token argument. The LojaDTO's DataMember properties
        ''' and its ExtensionData are all that is sent.
        ''' </summary>
        Public Function AtualizaDadosLoja(ByVal loja As Gerenciador_de_ECF.FidelidadeWebService.LojaDTO) As String Implements Gerenciador_de_ECF.FidelidadeWebService.IFidelidade.AtualizaDadosLoja
            Return MyBase.Channel.AtualizaDadosLoja(loja)
        End Function
    End Class
    
End Namespace
