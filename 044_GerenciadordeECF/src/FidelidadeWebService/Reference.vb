' Defines the two data contracts exchanged with the loyalty points web service. One describes a
' points entry tied to a sale, and the other reports that a sale's points were refused and why.
' Both classes follow the same pattern: private backing fields hold the values, and public
' properties marked as data members are what the DataContractSerializer reads and writes. Each
' setter raises PropertyChanged only when the new value differs from the stored one. Members
' arriving from the service that the class does not know are kept in ExtensionData, so they
' survive a read, modify and send round trip.
Namespace FidelidadeWebService
    
    ''' <summary>
    ''' Data contract for one points entry. The Name and Namespace in the attribute fix the wire
    ''' name, so renaming the class does not change what the service sees, while changing those two
    ''' strings breaks the match with the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PontoFidelidadeDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/MisterchefnetFidelidadeWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class PontoFidelidadeDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized leaves this field out of SerializableAttribute-style serialization; only
        ''' the DataContractSerializer fills and writes it, through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a formatter-based deserializer accept a stream that lacks this field;
        ''' the field then keeps its default (Nothing for strings, 0 for integers, Guid.Empty,
        ''' Date.MinValue).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CpfField As String
        
        ''' <summary>
        ''' The only nullable date, so an entry can carry no expiry, unlike DataVenda, which always
        ''' holds a value and defaults to Date.MinValue.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataValidadeField As System.Nullable(Of Date)
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DataVendaField As Date
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GuidVendaField As System.Guid
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdentificacaoDocumentoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LicencaField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontoField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadePontosUsadosField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SaldoPontoAtualField As Integer
        
        ''' <summary>
        ''' Typed with the enum from the project's root namespace; when the member is absent it
        ''' holds the enum's zero value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusPontoField As Gerenciador_de_ECF.FidelidadeWebService.StatusPonto
        
        ''' <summary>
        ''' The serializer parks members it does not recognise here and writes them back out when
        ''' the object is serialized again; setting it raises no PropertyChanged, unlike the data
        ''' members.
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
        ''' DataMember sits on the property, not the field, so the member name on the wire is Cpf
        ''' rather than CpfField.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Cpf() As String
            Get
                Return Me.CpfField
            End Get
            Set
                ' Strings are compared by reference: assigning a different String object with the
                ' same text still counts as a change and raises the event, while assigning the
                ' same instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.CpfField, value) <> true) Then
                    Me.CpfField = value
                    Me.RaisePropertyChanged("Cpf")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataValidade() As System.Nullable(Of Date)
            Get
                Return Me.DataValidadeField
            End Get
            Set
                ' Nullable Equals treats two empty values as equal and an empty value against any
                ' date as different, so clearing the expiry or setting it for the first time
                ' raises the event.
                If (Me.DataValidadeField.Equals(value) <> true) Then
                    Me.DataValidadeField = value
                    Me.RaisePropertyChanged("DataValidade")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DataVenda() As Date
            Get
                Return Me.DataVendaField
            End Get
            Set
                ' Date.Equals compares ticks only, so assigning the same moment with a different
                ' DateTimeKind raises no event and keeps the stored Kind.
                If (Me.DataVendaField.Equals(value) <> true) Then
                    Me.DataVendaField = value
                    Me.RaisePropertyChanged("DataVenda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property GuidVenda() As System.Guid
            Get
                Return Me.GuidVendaField
            End Get
            Set
                ' Value comparison: reassigning the same Guid does nothing; a different Guid
                ' updates the field and raises the event once.
                If (Me.GuidVendaField.Equals(value) <> true) Then
                    Me.GuidVendaField = value
                    Me.RaisePropertyChanged("GuidVenda")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Id() As Integer
            Get
                Return Me.IdField
            End Get
            Set
                ' Same pattern for every Integer member: equal numbers are ignored, so setting 0
                ' on a fresh object raises nothing.
                If (Me.IdField.Equals(value) <> true) Then
                    Me.IdField = value
                    Me.RaisePropertyChanged("Id")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IdentificacaoDocumento() As String
            Get
                Return Me.IdentificacaoDocumentoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IdentificacaoDocumentoField, value) <> true) Then
                    Me.IdentificacaoDocumentoField = value
                    Me.RaisePropertyChanged("IdentificacaoDocumento")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property QuantidadePonto() As Integer
            Get
                Return Me.QuantidadePontoField
            End Get
            Set
                If (Me.QuantidadePontoField.Equals(value) <> true) Then
                    Me.QuantidadePontoField = value
                    Me.RaisePropertyChanged("QuantidadePonto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusPonto() As Gerenciador_de_ECF.FidelidadeWebService.StatusPonto
            Get
                Return Me.StatusPontoField
            End Get
            Set
                ' Enum values compare by their underlying number, so only a different member
                ' raises the event.
                If (Me.StatusPontoField.Equals(value) <> true) Then
                    Me.StatusPontoField = value
                    Me.RaisePropertyChanged("StatusPonto")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by every data member setter after the field is updated, so handlers already read
        ''' the new value.
        ''' </summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can notify too. RaiseEvent does nothing when no handler is
        ''' attached, and the name passed must match the property name exactly for data bindings to
        ''' refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Data contract naming the sale (GuidVenda) whose points were refused and the reason (Motivo).
    ''' It shares the wire namespace of PontoFidelidadeDTO and uses the same setter and
    ''' extension-data pattern.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="PontoRejeitadoDTO", [Namespace]:="http://schemas.datacontract.org/2004/07/MisterchefnetFidelidadeWeb.DataMembers"),  _
     System.SerializableAttribute()>  _
    Public Class PontoRejeitadoDTO
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private GuidVendaField As System.Guid
        
        ''' <summary>
        ''' MotivoRejeicao is referenced without qualification and resolves within this namespace;
        ''' it holds the enum's zero value when the member is missing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MotivoField As MotivoRejeicao
        
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Motivo() As MotivoRejeicao
            Get
                Return Me.MotivoField
            End Get
            Set
                ' Same change check as the other value members: only a different enum value
                ' updates the field and raises the event for Motivo.
                If (Me.MotivoField.Equals(value) <> true) Then
                    Me.MotivoField = value
                    Me.RaisePropertyChanged("Motivo")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
