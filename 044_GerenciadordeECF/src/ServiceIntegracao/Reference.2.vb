' Holds a payment record exchanged with a service, plus two event-argument classes that hand back
' the first result of asynchronous service calls. DadosPagamento is mapped to a data contract, so
' each public property becomes a serialized member. It keeps unknown incoming members in its
' extension data and raises PropertyChanged through one shared helper whenever a setter actually
' changes a field. The two EventArgs classes keep the raw result array given to their constructor.
' When Result is read, they first rethrow any stored error or cancellation and then cast element
' zero to the expected type. Option Strict On forbids implicit narrowing and late binding, which
' is why each result is converted with an explicit CType.
Option Strict On
Option Explicit On


Namespace ServiceIntegracao
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DadosPagamento", [Namespace]:="http://schemas.datacontract.org/2004/07/RalreTix.Models"),  _
     System.SerializableAttribute()>  _
    Partial Public Class DadosPagamento
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members found in incoming data that this contract does not declare, so serializing
        ''' the same object again writes them back out instead of dropping them. It is excluded from
        ''' binary serialization and is reached only through the ExtensionData property.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every backing field carries OptionalField. Under binary serialization, a stream that
        ''' lacks the field still deserializes, and the field keeps its default: Nothing for
        ''' strings, and False, 0 or 0D for the value types.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AcquirerField As String
        
        ''' <summary>
        ''' Unlike the Valor amounts further down, this amount is kept as text, so no numeric
        ''' parsing, rounding or range check happens in this class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AmountField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnalysisCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnalysisMessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AnalysisStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthorizationNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthorizerIdField As String
        
        ''' <summary>
        ''' A plain Boolean with no third state: when the member is absent from incoming data it
        ''' reads False, which cannot be told apart from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CobrarTaxaServicoField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrencyCodeField As String
        
        ''' <summary>
        ''' Customer and merchant receipt texts are each stored as one string; this class does no
        ''' line splitting, trimming or formatting of them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomerReceiptField As String
        
        ''' <summary>
        ''' Stored as text rather than a DateTime, so whatever string arrives is kept unchanged and
        ''' no date validation occurs here; SitefDateField behaves the same way.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ESitefUsnField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EciField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HostUsnField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MerchantReceiptField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MerchantUsnField As String
        
        ''' <summary>
        ''' Integer fields such as this one, NsuGecfField and PaymentIdField default to 0 when
        ''' absent, so reading the property cannot distinguish 0 from a missing value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MesaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MessageField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NsuGecfField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PayKeyField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaymentIdField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PaymentTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReceiverField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SenderField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SitefDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SitefResponseCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SitefUsnField As String
        
        ''' <summary>
        ''' A single string that can hold a whole multi-line text; its length is not limited by this
        ''' class.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextoTefCompletoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TidField As String
        
        ''' <summary>
        ''' TransactionId is text while PaymentId is an Integer, so the two identifiers are compared
        ''' and serialized differently and are not derived from one another here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TransactionIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TransactionStatusField As String
        
        ''' <summary>
        ''' The six Decimal amounts are independent fields. Nothing in this class computes one from
        ''' another, so ValorTotal is not kept in step with ValorSubtotal, ValorServico,
        ''' ValorDesconto or ValorAcrescimo by this code.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorAcrescimoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorDescontoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorDiferencaConsumacaoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorServicoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorSubtotalField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorTotalField As Decimal
        
        '''<summary>
        '''Obtém ou define os dados de extensão para este objeto serializado
        '''</summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                ' Returns whatever ExtensionDataObject the serializer assigned, or Nothing when
                ' the object was built in code rather than deserialized.
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data member setters, this one raises no change notification and does
                ' no equality check; any value, including Nothing, is stored.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Without DataMember the property would not be serialized under the data contract. The
        ''' member name defaults to the property name, here "Acquirer", so renaming the property
        ''' changes the wire name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Acquirer() As String
            Get
                Return Me.AcquirerField
            End Get
            Set
                ' String setters compare references, not text. Assigning Nothing when the field is
                ' already Nothing, or the very same string instance, is skipped. A different
                ' instance holding equal text still stores the value and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.AcquirerField, value) <> true) Then
                    Me.AcquirerField = value
                    ' The name passed must match the property name exactly, since binding
                    ' listeners use it to decide which property to refresh; a mismatched name
                    ' would leave bound views showing the old value.
                    Me.RaisePropertyChanged("Acquirer")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Amount() As String
            Get
                Return Me.AmountField
            End Get
            Set
                ' Example: with the field holding one "12.50" instance, assigning that same
                ' instance does nothing, but assigning a freshly built "12.50" passes the test,
                ' replaces the field and notifies "Amount".
                If (Object.ReferenceEquals(Me.AmountField, value) <> true) Then
                    Me.AmountField = value
                    Me.RaisePropertyChanged("Amount")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AnalysisCode() As String
            Get
                Return Me.AnalysisCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AnalysisCodeField, value) <> true) Then
                    Me.AnalysisCodeField = value
                    Me.RaisePropertyChanged("AnalysisCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AnalysisMessage() As String
            Get
                Return Me.AnalysisMessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AnalysisMessageField, value) <> true) Then
                    Me.AnalysisMessageField = value
                    Me.RaisePropertyChanged("AnalysisMessage")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AnalysisStatus() As String
            Get
                Return Me.AnalysisStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AnalysisStatusField, value) <> true) Then
                    Me.AnalysisStatusField = value
                    Me.RaisePropertyChanged("AnalysisStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthorizationNumber() As String
            Get
                Return Me.AuthorizationNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthorizationNumberField, value) <> true) Then
                    Me.AuthorizationNumberField = value
                    Me.RaisePropertyChanged("AuthorizationNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthorizerId() As String
            Get
                Return Me.AuthorizerIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AuthorizerIdField, value) <> true) Then
                    Me.AuthorizerIdField = value
                    Me.RaisePropertyChanged("AuthorizerId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CobrarTaxaServico() As Boolean
            Get
                Return Me.CobrarTaxaServicoField
            End Get
            Set
                ' Value-type setters use Equals instead of ReferenceEquals, so reassigning the
                ' current Boolean value, True over True, raises nothing.
                If (Me.CobrarTaxaServicoField.Equals(value) <> true) Then
                    Me.CobrarTaxaServicoField = value
                    Me.RaisePropertyChanged("CobrarTaxaServico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CurrencyCode() As String
            Get
                Return Me.CurrencyCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CurrencyCodeField, value) <> true) Then
                    Me.CurrencyCodeField = value
                    Me.RaisePropertyChanged("CurrencyCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustomerReceipt() As String
            Get
                Return Me.CustomerReceiptField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustomerReceiptField, value) <> true) Then
                    Me.CustomerReceiptField = value
                    Me.RaisePropertyChanged("CustomerReceipt")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property [Date]() As String
            Get
                Return Me.DateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DateField, value) <> true) Then
                    Me.DateField = value
                    ' Passes "Date" without brackets, which is the name listeners and bindings see
                    ' for this property.
                    Me.RaisePropertyChanged("Date")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ESitefUsn() As String
            Get
                Return Me.ESitefUsnField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ESitefUsnField, value) <> true) Then
                    Me.ESitefUsnField = value
                    Me.RaisePropertyChanged("ESitefUsn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Eci() As String
            Get
                Return Me.EciField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EciField, value) <> true) Then
                    Me.EciField = value
                    Me.RaisePropertyChanged("Eci")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property HostUsn() As String
            Get
                Return Me.HostUsnField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HostUsnField, value) <> true) Then
                    Me.HostUsnField = value
                    Me.RaisePropertyChanged("HostUsn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MerchantReceipt() As String
            Get
                Return Me.MerchantReceiptField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MerchantReceiptField, value) <> true) Then
                    Me.MerchantReceiptField = value
                    Me.RaisePropertyChanged("MerchantReceipt")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MerchantUsn() As String
            Get
                Return Me.MerchantUsnField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MerchantUsnField, value) <> true) Then
                    Me.MerchantUsnField = value
                    Me.RaisePropertyChanged("MerchantUsn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mesa() As Integer
            Get
                Return Me.MesaField
            End Get
            Set
                ' For Integer, Equals compares values, so setting Mesa from 5 to 5 changes nothing
                ' and sends no event, while 5 to 6 stores 6 and notifies "Mesa".
                If (Me.MesaField.Equals(value) <> true) Then
                    Me.MesaField = value
                    Me.RaisePropertyChanged("Mesa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Message() As String
            Get
                Return Me.MessageField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MessageField, value) <> true) Then
                    Me.MessageField = value
                    Me.RaisePropertyChanged("Message")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NsuGecf() As Integer
            Get
                Return Me.NsuGecfField
            End Get
            Set
                ' Same value test as Mesa: only a different number is stored and announced, so
                ' repeated assignments of one value cost a single notification.
                If (Me.NsuGecfField.Equals(value) <> true) Then
                    Me.NsuGecfField = value
                    Me.RaisePropertyChanged("NsuGecf")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PayKey() As String
            Get
                Return Me.PayKeyField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PayKeyField, value) <> true) Then
                    Me.PayKeyField = value
                    Me.RaisePropertyChanged("PayKey")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaymentId() As Integer
            Get
                Return Me.PaymentIdField
            End Get
            Set
                ' Because 0 is also the default, assigning 0 to a new object raises no event,
                ' since the field already equals 0.
                If (Me.PaymentIdField.Equals(value) <> true) Then
                    Me.PaymentIdField = value
                    Me.RaisePropertyChanged("PaymentId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PaymentType() As String
            Get
                Return Me.PaymentTypeField
            End Get
            Set
                ' Nothing is checked against a list of allowed payment kinds; any string,
                ' including Nothing or empty text, is accepted when its reference differs.
                If (Object.ReferenceEquals(Me.PaymentTypeField, value) <> true) Then
                    Me.PaymentTypeField = value
                    Me.RaisePropertyChanged("PaymentType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Receiver() As String
            Get
                Return Me.ReceiverField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ReceiverField, value) <> true) Then
                    Me.ReceiverField = value
                    Me.RaisePropertyChanged("Receiver")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseCode() As String
            Get
                Return Me.ResponseCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResponseCodeField, value) <> true) Then
                    Me.ResponseCodeField = value
                    Me.RaisePropertyChanged("ResponseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Sender() As String
            Get
                Return Me.SenderField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SenderField, value) <> true) Then
                    Me.SenderField = value
                    Me.RaisePropertyChanged("Sender")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SitefDate() As String
            Get
                Return Me.SitefDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SitefDateField, value) <> true) Then
                    Me.SitefDateField = value
                    Me.RaisePropertyChanged("SitefDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SitefResponseCode() As String
            Get
                Return Me.SitefResponseCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SitefResponseCodeField, value) <> true) Then
                    Me.SitefResponseCodeField = value
                    Me.RaisePropertyChanged("SitefResponseCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SitefUsn() As String
            Get
                Return Me.SitefUsnField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SitefUsnField, value) <> true) Then
                    Me.SitefUsnField = value
                    Me.RaisePropertyChanged("SitefUsn")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TextoTefCompleto() As String
            Get
                Return Me.TextoTefCompletoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextoTefCompletoField, value) <> true) Then
                    Me.TextoTefCompletoField = value
                    Me.RaisePropertyChanged("TextoTefCompleto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tid() As String
            Get
                Return Me.TidField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TidField, value) <> true) Then
                    Me.TidField = value
                    Me.RaisePropertyChanged("Tid")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TransactionId() As String
            Get
                Return Me.TransactionIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TransactionIdField, value) <> true) Then
                    Me.TransactionIdField = value
                    Me.RaisePropertyChanged("TransactionId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TransactionStatus() As String
            Get
                Return Me.TransactionStatusField
            End Get
            Set
                ' The status text is stored as given, and no transition rule between statuses is
                ' enforced by this setter.
                If (Object.ReferenceEquals(Me.TransactionStatusField, value) <> true) Then
                    Me.TransactionStatusField = value
                    Me.RaisePropertyChanged("TransactionStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorAcrescimo() As Decimal
            Get
                Return Me.ValorAcrescimoField
            End Get
            Set
                ' Decimal.Equals compares numeric value and ignores scale. With the field at 1.0,
                ' assigning 1.00 tests equal, so the field keeps 1.0 and no event is raised.
                ' Assigning 1.01 differs, is stored and notifies.
                If (Me.ValorAcrescimoField.Equals(value) <> true) Then
                    Me.ValorAcrescimoField = value
                    Me.RaisePropertyChanged("ValorAcrescimo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorDesconto() As Decimal
            Get
                Return Me.ValorDescontoField
            End Get
            Set
                If (Me.ValorDescontoField.Equals(value) <> true) Then
                    Me.ValorDescontoField = value
                    Me.RaisePropertyChanged("ValorDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorDiferencaConsumacao() As Decimal
            Get
                Return Me.ValorDiferencaConsumacaoField
            End Get
            Set
                ' Accepts negative as well as positive amounts; the setter only tests for change,
                ' never sign or range.
                If (Me.ValorDiferencaConsumacaoField.Equals(value) <> true) Then
                    Me.ValorDiferencaConsumacaoField = value
                    Me.RaisePropertyChanged("ValorDiferencaConsumacao")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorServico() As Decimal
            Get
                Return Me.ValorServicoField
            End Get
            Set
                If (Me.ValorServicoField.Equals(value) <> true) Then
                    Me.ValorServicoField = value
                    Me.RaisePropertyChanged("ValorServico")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorSubtotal() As Decimal
            Get
                Return Me.ValorSubtotalField
            End Get
            Set
                If (Me.ValorSubtotalField.Equals(value) <> true) Then
                    Me.ValorSubtotalField = value
                    Me.RaisePropertyChanged("ValorSubtotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorTotal() As Decimal
            Get
                Return Me.ValorTotalField
            End Get
            Set
                ' After a change, the event names only this property; nothing here notifies
                ' listeners of other amounts that a caller might consider related.
                If (Me.ValorTotalField.Equals(value) <> true) Then
                    Me.ValorTotalField = value
                    Me.RaisePropertyChanged("ValorTotal")
                End If
            End Set
        End Property
        
        '''<summary>
        '''Ocorre quando uma propriedade de valor é alterada
        '''</summary>
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<summary>
        '''Gera um evento PropertyChanged.
        '''</summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the event's backing delegate into a local first, so a handler removed on
            ' another thread between the test and the call cannot leave a Nothing delegate to
            ' invoke.
            Dim propertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so every setter
            ' works even when no listener is attached.
            If (Not (propertyChanged) Is Nothing) Then
                ' Invokes each attached handler in turn, passing this object as sender and a new
                ' args object that carries the changed property name.
                propertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class PedirContaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the result array handed to the constructor; the array reference is stored rather
        ''' than copied, so later changes to that array are seen through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception, cancelled and userState arguments go to the base class, which exposes
        ''' them as Error, Cancelled and UserState.
        ''' </summary>
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Obtém os dados de resultado de uma chamada de operação acíncrona concluída.
        '''</summary>
        Public ReadOnly Property Result() As Conta
            Get
                ' Throws when the operation failed or was cancelled: a TargetInvocationException
                ' wrapping Error, or an InvalidOperationException when Cancelled is True. A result
                ' is therefore read only after a successful call.
                Me.RaiseExceptionIfNecessary
                ' Only element zero is read. CType throws InvalidCastException if it holds another
                ' type and passes Nothing through as Nothing. A Nothing or empty array fails here
                ' with NullReferenceException or IndexOutOfRangeException.
                Return CType(Me.results(0),Conta)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Partial Public Class RealizarPagamentoPdvCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Kept private so callers reach the outcome only through Result, which checks for error
        ''' and cancellation before any element is touched.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Nothing validates the results argument at construction, so a wrong type or length
        ''' surfaces only when Result is read, not when the object is built.
        ''' </summary>
        Public Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<summary>
        '''Obtém os dados de resultado de uma chamada de operação acíncrona concluída.
        '''</summary>
        Public ReadOnly Property Result() As ComprovantePagamento
            Get
                ' Reading Result after a failed or cancelled call throws instead of returning
                ' Nothing; callers that want to avoid the exception check Error and Cancelled
                ' first.
                Me.RaiseExceptionIfNecessary
                ' The cast target here is ComprovantePagamento, so the first result must be of
                ' that type or Nothing. Any other object in element zero raises
                ' InvalidCastException at this point.
                Return CType(Me.results(0),ComprovantePagamento)
            End Get
        End Property
    End Class
End Namespace
