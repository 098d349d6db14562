' Defines the data contracts a WCF integration service exchanges: Conta, with its products and
' amounts; ComprovantePagamento, which extends Conta with one more text; Produto line items; and
' the error shape ServicoIntegracaoException. Every class keeps its state in private fields
' exposed through DataMember properties. Each setter stores a value and raises PropertyChanged
' only when it differs from the current one. Conta declares ComprovantePagamento as a known type,
' so either can travel wherever a Conta is expected. ComprovantePagamento reuses Conta's
' ExtensionData, event and RaisePropertyChanged instead of declaring its own. None of the classes
' computes or checks one amount against another; callers and the service keep them consistent.
Option Strict On
Option Explicit On


Namespace ServiceIntegracao
    
    ''' <summary>
    ''' KnownType lets the serializer write or read a ComprovantePagamento wherever a Conta is
    ''' declared, tagging it with its contract type. Without it, such an instance fails with a
    ''' SerializationException. The contract Name and Namespace must match the service's, or members
    ''' deserialize as absent.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ComprovantePagamento)),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Conta", [Namespace]:="http://schemas.datacontract.org/2004/07/RalreTix.Mode"& _ 
        "ls"),  _
     System.SerializableAttribute()>  _
    Public Class Conta
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this field out of runtime formatter output. ComprovantePagamento
        ''' inherits it, so unknown elements of the derived contract also land here.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Integer members left out of a message stay 0, indistinguishable from a real zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CooField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MesaField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NumSerieEcfField As String
        
        ''' <summary>
        ''' The array is Nothing when the element is absent, but an empty array when it is present
        ''' with no items. Code reading Produtos must handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProdutosField() As Produto
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextoContaField As String
        
        ''' <summary>
        ''' Decimal members default to 0D when absent.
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
        
        ''' <summary>
        ''' Keeps elements this class does not declare, so re-sending the same instance returns them
        ''' to the service. The setter raises no event.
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
        Public Property Coo() As Integer
            Get
                Return Me.CooField
            End Get
            Set
                ' Value comparison: only a different integer is stored and announced. During
                ' deserialization the setters run on a fresh object with no subscribers, so no
                ' handler sees those assignments.
                If (Me.CooField.Equals(value) <> true) Then
                    Me.CooField = value
                    Me.RaisePropertyChanged("Coo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mesa() As Integer
            Get
                Return Me.MesaField
            End Get
            Set
                If (Me.MesaField.Equals(value) <> true) Then
                    Me.MesaField = value
                    Me.RaisePropertyChanged("Mesa")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NumSerieEcf() As String
            Get
                Return Me.NumSerieEcfField
            End Get
            Set
                ' Strings compare by reference. An equal text held in a different String instance
                ' is stored again and still raises PropertyChanged.
                If (Object.ReferenceEquals(Me.NumSerieEcfField, value) <> true) Then
                    Me.NumSerieEcfField = value
                    Me.RaisePropertyChanged("NumSerieEcf")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Produtos() As Produto()
            Get
                Return Me.ProdutosField
            End Get
            Set
                ' Only assigning a different array raises PropertyChanged. Replacing an element
                ' inside the current array, as in Produtos(0) = p, changes the data without any
                ' event from Conta. Changes inside a Produto raise that Produto's own event, not
                ' this one.
                If (Object.ReferenceEquals(Me.ProdutosField, value) <> true) Then
                    Me.ProdutosField = value
                    Me.RaisePropertyChanged("Produtos")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TextoConta() As String
            Get
                Return Me.TextoContaField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextoContaField, value) <> true) Then
                    Me.TextoContaField = value
                    Me.RaisePropertyChanged("TextoConta")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorAcrescimo() As Decimal
            Get
                Return Me.ValorAcrescimoField
            End Get
            Set
                ' Decimal.Equals ignores scale. If the field holds 1.0, setting 1.00 is treated as
                ' no change: the field keeps 1.0, no event fires, and ToString still shows "1.0".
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
                ' Stored exactly as given. No setter limits the sign or range of any amount.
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
        
        ''' <summary>
        ''' ValorTotal is not derived from ValorSubtotal, ValorServico, ValorAcrescimo or
        ''' ValorDesconto. Changing one of those leaves this value as it was, so whoever sets the
        ''' parts must also set the total.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorTotal() As Decimal
            Get
                Return Me.ValorTotalField
            End Get
            Set
                If (Me.ValorTotalField.Equals(value) <> true) Then
                    Me.ValorTotalField = value
                    Me.RaisePropertyChanged("ValorTotal")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with the hidden PropertyChangedEvent field, which
        ''' RaisePropertyChanged reads.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so ComprovantePagamento's setter can raise through this event. The delegate is
        ''' copied to a local before the Nothing test, so a handler removed on another thread
        ''' between the test and the call cannot cause a NullReferenceException.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits ExtensionData, PropertyChanged and every Conta member. The serializer writes
    ''' Conta's members first, then TextoCupomFiscal. Its contract Namespace must stay equal to the
    ''' service's for the known-type link from Conta to resolve.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ComprovantePagamento", [Namespace]:="http://schemas.datacontract.org/2004/07/RalreTix.Mode"& _ 
        "ls"),  _
     System.SerializableAttribute()>  _
    Public Class ComprovantePagamento
        Inherits Conta
        
        ''' <summary>
        ''' OptionalField lets formatter streams that predate this field still load, leaving
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextoCupomFiscalField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TextoCupomFiscal() As String
            Get
                Return Me.TextoCupomFiscalField
            End Get
            Set
                ' Reference comparison, as in Conta. The event goes out through the inherited
                ' RaisePropertyChanged, so subscribers of a Conta variable holding this object
                ' receive it.
                If (Object.ReferenceEquals(Me.TextoCupomFiscalField, value) <> true) Then
                    Me.TextoCupomFiscalField = value
                    Me.RaisePropertyChanged("TextoCupomFiscal")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A line item carried in Conta.Produtos. It follows the same field, property and notification
    ''' pattern as Conta.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Produto", [Namespace]:="http://schemas.datacontract.org/2004/07/RalreTix.Mode"& _ 
        "ls"),  _
     System.SerializableAttribute()>  _
    Public Class Produto
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Long default 0 when the element is absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CodProdutoField As Long
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescricaoField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ObservacaoField As String
        
        ''' <summary>
        ''' Defaults to False when absent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProdutoFracionadoField As Boolean
        
        ''' <summary>
        ''' Quantidade, ValorUnidade and ValorTotal are independent. For example, 2.5 × 4.00 = 10.00
        ''' is stored only if the caller sets ValorTotal to 10.00 itself.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QuantidadeField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorAcrescimoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorDescontoField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorTotalField As Decimal
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ValorUnidadeField As Decimal
        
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
        Public Property CodProduto() As Long
            Get
                Return Me.CodProdutoField
            End Get
            Set
                ' Value comparison: an equal Long is neither stored nor announced.
                If (Me.CodProdutoField.Equals(value) <> true) Then
                    Me.CodProdutoField = value
                    Me.RaisePropertyChanged("CodProduto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Descricao() As String
            Get
                Return Me.DescricaoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescricaoField, value) <> true) Then
                    Me.DescricaoField = value
                    Me.RaisePropertyChanged("Descricao")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Observacao() As String
            Get
                Return Me.ObservacaoField
            End Get
            Set
                ' Nothing over Nothing raises nothing. A distinct String instance with equal text
                ' still raises the event.
                If (Object.ReferenceEquals(Me.ObservacaoField, value) <> true) Then
                    Me.ObservacaoField = value
                    Me.RaisePropertyChanged("Observacao")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProdutoFracionado() As Boolean
            Get
                Return Me.ProdutoFracionadoField
            End Get
            Set
                If (Me.ProdutoFracionadoField.Equals(value) <> true) Then
                    Me.ProdutoFracionadoField = value
                    Me.RaisePropertyChanged("ProdutoFracionado")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Quantidade() As Decimal
            Get
                Return Me.QuantidadeField
            End Get
            Set
                ' Decimal equality ignores scale: 2.50 over 2.5 raises nothing and keeps 2.5.
                If (Me.QuantidadeField.Equals(value) <> true) Then
                    Me.QuantidadeField = value
                    Me.RaisePropertyChanged("Quantidade")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorAcrescimo() As Decimal
            Get
                Return Me.ValorAcrescimoField
            End Get
            Set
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
                    ' Stored as given, with no check against ValorTotal or Quantidade.
                    Me.ValorDescontoField = value
                    Me.RaisePropertyChanged("ValorDesconto")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorTotal() As Decimal
            Get
                Return Me.ValorTotalField
            End Get
            Set
                If (Me.ValorTotalField.Equals(value) <> true) Then
                    Me.ValorTotalField = value
                    Me.RaisePropertyChanged("ValorTotal")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ValorUnidade() As Decimal
            Get
                Return Me.ValorUnidadeField
            End Get
            Set
                If (Me.ValorUnidadeField.Equals(value) <> true) Then
                    Me.ValorUnidadeField = value
                    Me.RaisePropertyChanged("ValorUnidade")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as Conta's: copy, test, then invoke synchronously on the setter's thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Inherits Object, not System.Exception, so it is plain data: VB cannot Throw it or Catch it
    ''' directly.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ServicoIntegracaoException", [Namespace]:="http://schemas.datacontract.org/2004/07/RalreTix.Mode"& _ 
        "ls"),  _
     System.SerializableAttribute()>  _
    Public Class ServicoIntegracaoException
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' An absent IdErro reads as 0, the same as an explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IdErroField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MensagemField As String
        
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
        Public Property IdErro() As Integer
            Get
                Return Me.IdErroField
            End Get
            Set
                If (Me.IdErroField.Equals(value) <> true) Then
                    Me.IdErroField = value
                    Me.RaisePropertyChanged("IdErro")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Mensagem() As String
            Get
                Return Me.MensagemField
            End Get
            Set
                ' Reference comparison: equal text in another String instance is still stored and
                ' announced.
                If (Object.ReferenceEquals(Me.MensagemField, value) <> true) Then
                    Me.MensagemField = value
                    Me.RaisePropertyChanged("Mensagem")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate first means an unsubscribe on another thread between the test
            ' and the call cannot cause a NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
