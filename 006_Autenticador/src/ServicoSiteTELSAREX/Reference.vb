' Holds the client-side types for calls to a web service: ParametroLogSistema is a plain data
' object that the XML serializer writes into the service's XML namespace, and each
' CompletedEventArgs class carries the outcome of one asynchronous call to the handler delegate of
' the same name declared at the end. When a call finishes, an args object is built from an untyped
' results array plus the base class's error, cancellation flag and caller token. Handlers read the
' typed Result property. Every Result checks for failure or cancellation before touching the
' array, so a handler that wants to avoid exceptions should test Error and Cancelled first.
Namespace ServicoSiteTELSAREX
    
    ''' <summary>
    ''' Data-only parameter object: every property reads or writes its backing field directly, with
    ''' no validation, so any value including Nothing is accepted. XmlSerializer uses the namespace
    ''' given in XmlType when it writes this type, so that string has to match what the service
    ''' expects for the element. Serializable also lets the runtime formatters copy the private
    ''' fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/TELSAREXService/Service1")>  _
    Public Class ParametroLogSistema
        Inherits Object
        
        ''' <summary>
        ''' The string backing fields start as Nothing. XmlSerializer leaves out a string member
        ''' whose value is Nothing, so an unset Versao, Estacao, NumeroSerieCliente or Descricao is
        ''' simply absent from the message rather than sent empty.
        ''' </summary>
        Private versaoField As String
        
        Private estacaoField As String
        
        Private numeroSerieClienteField As String
        
        ''' <summary>
        ''' Date is a value type, so an instance whose Data was never assigned holds Date.MinValue
        ''' rather than Nothing, and that value is serialized like any other.
        ''' </summary>
        Private dataField As Date
        
        Private descricaoField As String
        
        Public Property Versao() As String
            Get
                Return Me.versaoField
            End Get
            Set
                Me.versaoField = value
            End Set
        End Property
        
        Public Property Estacao() As String
            Get
                Return Me.estacaoField
            End Get
            Set
                Me.estacaoField = value
            End Set
        End Property
        
        Public Property NumeroSerieCliente() As String
            Get
                Return Me.numeroSerieClienteField
            End Get
            Set
                Me.numeroSerieClienteField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The Date is stored exactly as assigned, including its Kind (local, UTC or unspecified),
        ''' and Kind affects how the serializer writes the time-zone part of the value.
        ''' </summary>
        Public Property Data() As Date
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
        
        Public Property Descricao() As String
            Get
                Return Me.descricaoField
            End Get
            Set
                Me.descricaoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Result wrapper for AutenticaSistemaMisterChef. The base class keeps the exception,
    ''' cancellation flag and user state, and this subclass only adds the raw results array and a
    ''' String view of its first slot.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped return values of the finished call. Only index 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Being Friend, it can only be called from inside this assembly, so handlers elsewhere
        ''' receive instances but never create them. The array reference is stored, not copied, so
        ''' later changes made to it by the creator show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' the call failed, or an InvalidOperationException when it was cancelled. Both
                ' happen before the array is touched.
                Me.RaiseExceptionIfNecessary
                ' CType converts rather than only casting: a Nothing slot gives Nothing, and a
                ' non-String value such as the number 5 comes back as the text "5". An empty array
                ' throws IndexOutOfRangeException here, and a Nothing array throws
                ' NullReferenceException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same structure as the wrapper above, for AutenticaSistemaMisterChefNovo. Reading Result
    ''' after a failed or cancelled call throws instead of returning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefNovoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Kept as its own type even though its content matches the Novo wrapper, so the Novo1
    ''' completion event has its own handler signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefNovo1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for AutenticaSistemaMisterChefNovoHash. Its Result is a String obtained by the same
    ''' check-then-convert steps.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefNovoHashCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for ConsultaLicencaMisterChef completions. The String Result follows the same
    ''' failure and cancellation rules as the other wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultaLicencaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for GetPafPerfil. Result is only meaningful when Error is Nothing and Cancelled is
    ''' False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetPafPerfilCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for RetornaHistorico, returning the first slot as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetornaHistoricoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for GravaHistorico. Unlike most of the wrappers, its Result is a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GravaHistoricoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting to Boolean turns a Nothing slot into False and parses text such as
                ' "True". Any other value that cannot be converted throws InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for Retorna_Selecao. It is the only wrapper whose Result is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Retorna_SelecaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting to a class other than String does no value conversion. The slot must
                ' already hold a DataSet, or Nothing, which is returned as is; anything else
                ' throws InvalidCastException.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for LiberaValidacaoSistemaMisterChef. Its String Result goes through the same
    ''' exception check first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LiberaValidacaoSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for ConverteSistemaMisterChef, exposing the first result slot as a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConverteSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for VerificaLicenciamentoNFCe. A cancelled call makes Result throw
    ''' InvalidOperationException rather than return Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerificaLicenciamentoNFCeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for GravarLogSistema, whose Result is a Boolean like the GravaHistorico wrapper.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GravarLogSistemaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Same conversion as the GravaHistorico wrapper: Nothing becomes False, so a False
                ' here alone does not show whether a value was actually returned.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Wrapper for RetornaHashAssinatura, the last of the result types. Its String Result uses the
    ''' same check-then-convert steps.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetornaHashAssinaturaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ' The handlers of the proxy's Completed events (the proxy, Service1, is 014's
    ' ServicoSiteTELSAREX_Alternativo.Service1, linked into this project).
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutenticaSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefCompletedEventArgs)
    
    ''' <summary>
    ''' Each delegate pairs a sender with the args type of the matching name, so a handler gets a
    ''' typed Result without casting the event arguments itself.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutenticaSistemaMisterChefNovoCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovoCompletedEventArgs)
    
    ''' <summary>
    ''' A handler attached through this signature only ever sees Novo1 results, never those of the
    ''' plain Novo call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutenticaSistemaMisterChefNovo1CompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovo1CompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for NovoHash completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutenticaSistemaMisterChefNovoHashCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovoHashCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for ConsultaLicencaMisterChef completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ConsultaLicencaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLicencaMisterChefCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GetPafPerfil completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GetPafPerfilCompletedEventHandler(ByVal sender As Object, ByVal e As GetPafPerfilCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for RetornaHistorico completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RetornaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHistoricoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GravaHistorico completions. The handler reads a Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GravaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As GravaHistoricoCompletedEventArgs)
    
    ''' <summary>
    ''' Handlers with this signature receive a DataSet through Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Retorna_SelecaoCompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_SelecaoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for LiberaValidacaoSistemaMisterChef completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub LiberaValidacaoSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As LiberaValidacaoSistemaMisterChefCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for ConverteSistemaMisterChef completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ConverteSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConverteSistemaMisterChefCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for VerificaLicenciamentoNFCe completions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub VerificaLicenciamentoNFCeCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaLicenciamentoNFCeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for GravarLogSistema completions, which read a Boolean Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub GravarLogSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As GravarLogSistemaCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for RetornaHashAssinatura completions, matching the last wrapper class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub RetornaHashAssinaturaCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHashAssinaturaCompletedEventArgs)
End Namespace
