' Defines the data contracts and the client proxy used to talk to a loyalty points service over
' WCF. Four contract classes carry points, rejections, balances and store data. Each keeps its
' values in private fields, exposes them as DataMember properties, and raises PropertyChanged from
' a setter only when the new value differs from the old. FidelidadeClient hands each operation
' straight to the ClientBase channel, passing these contract objects as arguments and returning
' them as results, so the client holds no state of its own beyond the channel. A typical path is
' to build a PontoFidelidadeDTO, send it through RecebePonto or RecebePontoLote, and read back a
' Boolean, a rejection list or a SaldoDTO.
Imports System.Runtime.Serialization

Namespace FidelidadeWebService
    
    ''' <summary>
    ''' Loyalty point record exchanged with the service. Name and Namespace must match the service
    ''' contract exactly, or members deserialize empty. The namespace is one string joined across
    ''' two lines.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PontoFidelidadeDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/DravedexFidel"& _ 
        "idadeWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class PontoFidelidadeDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members the service sends that this contract does not declare, so they survive a
        ''' round trip. NonSerialized keeps it out of binary serialization under
        ''' SerializableAttribute.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept data that lacks this field, leaving it
        ''' at its default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CpfField As String
        
        ''' <summary>
        ''' DataValidade is nullable, so an absent date stays Nothing. DataVenda is not nullable and
        ''' falls back to Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataValidadeField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataVendaField As Date
        
        ''' <summary>
        ''' If the service leaves this out, it reads as Guid.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GuidVendaField As System.Guid
        
        ''' <summary>
        ''' The Integer fields from here on read as 0 when the service omits them. The data contract
        ''' serializer runs no constructor, so a default set in a constructor would not apply to
        ''' received objects.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdField As Integer
        
        ''' <summary>
        ''' Like the other String fields, this stays Nothing when the member is absent, so readers
        ''' should expect Nothing as well as empty text.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdentificacaoDocumentoField As String
        
        ''' <summary>
        ''' LojaDTO has its own Licenca field, and nothing here links the two values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LicencaField As String
        
        ''' <summary>
        ''' QuantidadePonto, QuantidadePontosUsados and SaldoPontoAtual are stored independently,
        ''' and no setter checks one against another. For example, 100 points with 30 used and a
        ''' balance of 90 is accepted as it stands.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontosUsadosField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoPontoAtualField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusPontoField As StatusPonto
        
        ''' <summary>
        ''' Handlers attached here are called by RaisePropertyChanged after each real change to a
        ''' DataMember property. ExtensionData changes never raise it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Set by the serializer with unknown members on receive, and written back on send.
        ''' Clearing it drops those members.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the DataMember setters, this assigns without comparing and raises no
                ' PropertyChanged, so listeners are not told when extension data changes.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DataMember with no Name uses the property name on the wire, so renaming Cpf or any
        ''' sibling property changes the element exchanged with the service. Members without Order
        ''' are written in alphabetical order.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cpf() As String
            Get
                Return Me.CpfField
            End Get
            Set
                ' String setters compare references, not text. Assigning an equal string held in a
                ' different instance still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.CpfField, value) <> true) Then
                    ' The field is assigned before the event is raised, so a handler that reads
                    ' Cpf sees the new value. With the two lines swapped, handlers would read the
                    ' old one.
                    Me.CpfField = value
                    ' This string must match the property name exactly, or listeners that filter
                    ' by property name will miss the change.
                    Me.RaisePropertyChanged("Cpf")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The serializer fills this and the other members through their setters before any handler
        ''' can be attached, so deserialization alone never reaches a listener.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataValidade() As System.Nullable(Of Date)
            Get
                Return Me.DataValidadeField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal, so setting Nothing twice
                ' raises no event.
                If (Me.DataValidadeField.Equals(value) <> true) Then
                    Me.DataValidadeField = value
                    Me.RaisePropertyChanged("DataValidade")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataVenda() As Date
            Get
                Return Me.DataVendaField
            End Get
            Set
                ' Date.Equals compares ticks only, so assigning the same instant with a different
                ' Kind counts as no change and raises no event. A difference of one tick does
                ' raise it.
                If (Me.DataVendaField.Equals(value) <> true) Then
                    Me.DataVendaField = value
                    Me.RaisePropertyChanged("DataVenda")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' PontoRejeitadoDTO, CancelaPonto and VerificaPontoSeEstaResgatado refer back to a sale
        ''' only through a Guid, so points sent with Guid.Empty cannot be told apart by those calls.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GuidVenda() As System.Guid
            Get
                Return Me.GuidVendaField
            End Get
            Set
                ' Guid.Equals compares all 16 bytes, so only an identical Guid suppresses the
                ' event.
                If (Me.GuidVendaField.Equals(value) <> true) Then
                    Me.GuidVendaField = value
                    Me.RaisePropertyChanged("GuidVenda")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Id() As Integer
            Get
                Return Me.IdField
            End Get
            Set
                ' The Integer setters all follow this pattern. With Id at 5, assigning 5 raises
                ' nothing, while assigning 6 stores 6 and raises PropertyChanged for Id once.
                If (Me.IdField.Equals(value) <> true) Then
                    Me.IdField = value
                    Me.RaisePropertyChanged("Id")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdentificacaoDocumento() As String
            Get
                Return Me.IdentificacaoDocumentoField
            End Get
            Set
                ' ReferenceEquals returns True for two Nothing values, so replacing Nothing with
                ' Nothing raises no event. Replacing Nothing with an empty string does raise it.
                If (Object.ReferenceEquals(Me.IdentificacaoDocumentoField, value) <> true) Then
                    Me.IdentificacaoDocumentoField = value
                    Me.RaisePropertyChanged("IdentificacaoDocumento")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Licenca() As String
            Get
                Return Me.LicencaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LicencaField, value) <> true) Then
                    Me.LicencaField = value
                    Me.RaisePropertyChanged("Licenca")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePonto() As Integer
            Get
                Return Me.QuantidadePontoField
            End Get
            Set
                ' Any Integer is accepted here, including zero and negative values, because
                ' nothing limits points to a range.
                If (Me.QuantidadePontoField.Equals(value) <> true) Then
                    Me.QuantidadePontoField = value
                    Me.RaisePropertyChanged("QuantidadePonto")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePontosUsados() As Integer
            Get
                Return Me.QuantidadePontosUsadosField
            End Get
            Set
                If (Me.QuantidadePontosUsadosField.Equals(value) <> true) Then
                    Me.QuantidadePontosUsadosField = value
                    Me.RaisePropertyChanged("QuantidadePontosUsados")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The balance is a stored value. It is not recomputed from QuantidadePonto or
        ''' QuantidadePontosUsados when either changes.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SaldoPontoAtual() As Integer
            Get
                Return Me.SaldoPontoAtualField
            End Get
            Set
                If (Me.SaldoPontoAtualField.Equals(value) <> true) Then
                    Me.SaldoPontoAtualField = value
                    Me.RaisePropertyChanged("SaldoPontoAtual")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusPonto() As StatusPonto
            Get
                Return Me.StatusPontoField
            End Get
            Set
                If (Me.StatusPontoField.Equals(value) <> true) Then
                    Me.StatusPontoField = value
                    Me.RaisePropertyChanged("StatusPonto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on the setter's thread. With no handlers attached, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built on each call. An exception thrown by a
            ' handler leaves the property setter after the field has already changed, so the
            ' object keeps the new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Returned in the list from RecebePontoLote. GuidVenda is its only link to a submitted
    ''' PontoFidelidadeDTO.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PontoRejeitadoDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/DravedexFidel"& _ 
        "idadeWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class PontoRejeitadoDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in PontoFidelidadeDTO, members the service sends beyond this contract are kept here
        ''' and written back if the object is serialized again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GuidVendaField As System.Guid
        
        ''' <summary>
        ''' When the service omits Motivo, this field keeps its type's default, which cannot be told
        ''' apart here from the service sending that same value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MotivoField As MotivoRejeicao
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pass-through as PontoFidelidadeDTO.ExtensionData, with no change check and no
        ''' event.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Matches the GuidVenda of the point it refers to. Guid.Empty here gives nothing to match
        ''' on.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GuidVenda() As System.Guid
            Get
                Return Me.GuidVendaField
            End Get
            Set
                If (Me.GuidVendaField.Equals(value) <> true) Then
                    Me.GuidVendaField = value
                    Me.RaisePropertyChanged("GuidVenda")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The value is stored exactly as received, and the client does no mapping or translation
        ''' of it.
        ''' </summary>
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Motivo() As MotivoRejeicao
            Get
                Return Me.MotivoField
            End Get
            Set
                If (Me.MotivoField.Equals(value) <> true) Then
                    Me.MotivoField = value
                    Me.RaisePropertyChanged("Motivo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Each contract class has its own copy of this helper, because the classes share no base
        ''' type other than Object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Balance returned by both ConsultaSaldo and ResgatePonto.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SaldoDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/DravedexFidelidad"& _ 
        "eWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class SaldoDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Because this field is skipped by binary serialization, a SaldoDTO copied that way loses
        ''' any members the service added beyond this contract.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nullable, so a balance can arrive with no date.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataValidadeField As System.Nullable(Of Date)
        
        ''' <summary>
        ''' Earned and redeemed totals are stored as received. Nothing checks SaldoAtual against
        ''' their difference, so 150 earned and 40 redeemed with a SaldoAtual of 100 is kept as it
        ''' stands.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoGanhoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoResgateField As Integer
        
        ''' <summary>
        ''' SaldoAVencer is a separate field and is not derived from DataValidade or SaldoAtual.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoAVencerField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoAtualField As Integer
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataValidade() As System.Nullable(Of Date)
            Get
                Return Me.DataValidadeField
            End Get
            Set
                ' Two Nothing values compare equal here as well. Nothing replaced by a date, or a
                ' date replaced by Nothing, raises the event.
                If (Me.DataValidadeField.Equals(value) <> true) Then
                    Me.DataValidadeField = value
                    Me.RaisePropertyChanged("DataValidade")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePontoGanho() As Integer
            Get
                Return Me.QuantidadePontoGanhoField
            End Get
            Set
                If (Me.QuantidadePontoGanhoField.Equals(value) <> true) Then
                    Me.QuantidadePontoGanhoField = value
                    Me.RaisePropertyChanged("QuantidadePontoGanho")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Store data sent to AtualizaDadosLoja. The namespace string is split across lines the same
    ''' way as in SaldoDTO.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="LojaDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/DravedexFidelidad"& _ 
        "eWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class LojaDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Ativo defaults to False when the member is absent, so an omitted flag reads the same as
        ''' an inactive store.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AtivoField As Boolean
        
        ''' <summary>
        ''' IdDominio and IdRede default to 0 when absent, and no check ties them to NomeDominio or
        ''' NomeRede.
        ''' </summary>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Ativo() As Boolean
            Get
                Return Me.AtivoField
            End Get
            Set
                ' Boolean.Equals makes the event fire only on a real flip between True and False.
                If (Me.AtivoField.Equals(value) <> true) Then
                    Me.AtivoField = value
                    Me.RaisePropertyChanged("Ativo")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Licenca() As String
            Get
                Return Me.LicencaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LicencaField, value) <> true) Then
                    Me.LicencaField = value
                    Me.RaisePropertyChanged("Licenca")
                End If
            End Set
        End Property
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <Global.System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' WCF proxy for IFidelidade. Every operation goes through MyBase.Channel. Once the channel
    ''' faults, this instance cannot make further calls and a new client is needed. Close or Abort
    ''' it when done.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class FidelidadeClient
        Inherits System.ServiceModel.ClientBase(Of TalraRel.FidelidadeWebService.IFidelidade)
        Implements TalraRel.FidelidadeWebService.IFidelidade
        
        ''' <summary>
        ''' Uses the single IFidelidade endpoint in the configuration file. This fails if there are
        ''' none or more than one.
        ''' </summary>
        Public Sub New()
            ' The channel is not opened here. ClientBase opens it on the first operation call, or
            ' earlier if Open is called explicitly.
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            ' The name must match the name of an endpoint element for the IFidelidade contract in
            ' the client configuration. An unknown name throws when the client is built.
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the address given in the named endpoint configuration. The
        ''' binding still comes from that configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            ' Behaves like the String overload but takes a ready EndpointAddress, which can also
            ' carry identity and address headers.
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Needs no configuration file. The binding and address must match what the service
        ''' exposes.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The token goes with every call. Nothing is cached in the client.
        ''' </summary>
        Public Overloads Function RecebePonto(ByVal ponto As TalraRel.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As Boolean Implements TalraRel.FidelidadeWebService.IFidelidade.RecebePonto
            ' Communication, timeout and fault exceptions from the channel reach the caller
            ' unchanged. This client never retries.
            Return MyBase.Channel.RecebePonto(ponto, token)
        End Function
        
        ''' <summary>
        ''' The list is sent in a single call, so its size is bounded by the binding's message size
        ''' limits. The result carries PontoRejeitadoDTO items, each identified by GuidVenda.
        ''' </summary>
        Public Overloads Function RecebePontoLote(ByVal pontos As System.Collections.Generic.List(Of TalraRel.FidelidadeWebService.PontoFidelidadeDTO), ByVal token As String) As System.Collections.Generic.List(Of TalraRel.FidelidadeWebService.PontoRejeitadoDTO) Implements TalraRel.FidelidadeWebService.IFidelidade.RecebePontoLote
            ' The call blocks until the whole batch is answered. Callers pair each returned
            ' PontoRejeitadoDTO with the sent point whose GuidVenda matches, so two points sharing
            ' a GuidVenda cannot be told apart in the result.
            Return MyBase.Channel.RecebePontoLote(pontos, token)
        End Function
        
        ''' <summary>
        ''' The CPF is passed as given. No formatting or validation happens on this side.
        ''' </summary>
        Public Overloads Function ConsultaSaldo(ByVal cpf As String, ByVal token As String) As TalraRel.FidelidadeWebService.SaldoDTO Implements TalraRel.FidelidadeWebService.IFidelidade.ConsultaSaldo
            ' The returned SaldoDTO is a new object built from the reply and has no link to any
            ' earlier balance object or its handlers.
            Return MyBase.Channel.ConsultaSaldo(cpf, token)
        End Function
        
        ''' <summary>
        ''' Takes a whole PontoFidelidadeDTO and returns the resulting balance as a SaldoDTO.
        ''' </summary>
        Public Overloads Function ResgatePonto(ByVal ponto As TalraRel.FidelidadeWebService.PontoFidelidadeDTO, ByVal token As String) As TalraRel.FidelidadeWebService.SaldoDTO Implements TalraRel.FidelidadeWebService.IFidelidade.ResgatePonto
            ' The DTO is serialized at call time, so changes made to ponto after the call do not
            ' reach the service.
            Return MyBase.Channel.ResgatePonto(ponto, token)
        End Function
        
        Public Overloads Function ConsultaCpfCadastrado(ByVal cpf As String, ByVal token As String) As Boolean Implements TalraRel.FidelidadeWebService.IFidelidade.ConsultaCpfCadastrado
            ' The service's Boolean is returned as it is. Transport errors and service faults
            ' surface as exceptions from the channel, not as False.
            Return MyBase.Channel.ConsultaCpfCadastrado(cpf, token)
        End Function
        
        ''' <summary>
        ''' Cancelling and the redemption check take only a sale Guid, the same type as
        ''' PontoFidelidadeDTO.GuidVenda.
        ''' </summary>
        Public Overloads Function CancelaPonto(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean Implements TalraRel.FidelidadeWebService.IFidelidade.CancelaPonto
            Return MyBase.Channel.CancelaPonto(guidVenda, token)
        End Function
        
        Public Overloads Function VerificaPontoSeEstaResgatado(ByVal guidVenda As System.Guid, ByVal token As String) As Boolean Implements TalraRel.FidelidadeWebService.IFidelidade.VerificaPontoSeEstaResgatado
            Return MyBase.Channel.VerificaPontoSeEstaResgatado(guidVenda, token)
        End Function
        
        ''' <summary>
        ''' This is the only operation here that takes no token. It returns a String rather than a
        ''' Boolean.
        ''' </summary>
        Public Overloads Function AtualizaDadosLoja(ByVal loja As TalraRel.FidelidadeWebService.LojaDTO) As String Implements TalraRel.FidelidadeWebService.IFidelidade.AtualizaDadosLoja
            ' The LojaDTO members are sent as they are set, including Ativo False and zero ids
            ' when left at their defaults, because nothing on this side requires them.
            Return MyBase.Channel.AtualizaDadosLoja(loja)
        End Function
    End Class
End Namespace
