' SOAP client for a remote service with two operations that take a user name, a password and an
' SQL command text (the second also a Loja value) and return a DataSet. Each operation has three
' calling styles over the SoapHttpClientProtocol base: a blocking call, a Begin/End pair, and an
' event-based Async call. In that last style a lazily created callback wraps the invocation's
' results in a typed event-args class and raises the matching Completed event. The constructor
' reads the endpoint from application settings. It also turns on default credentials for a
' localhost endpoint on port 1024 or above. The Url and UseDefaultCredentials overrides share one
' flag, so that this automatic setting is undone when the client moves to a non-local URL, unless
' the caller set the credentials.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicoWebRemoto
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Servico2Soap", [Namespace]:="http://tempuri.org/ServicoMisterChefNetNovo/Servico2"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Partial Public Class Servico2
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first Retorna_SelecaoAsync call and reused afterwards, so each async call
        ''' does not allocate a new delegate.
        ''' </summary>
        Private Retorna_SelecaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Retorna_Selecao_1_18OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local URL; any
        ''' explicit assignment, or a non-local URL at construction, sets it True and stops the Url
        ''' setter from changing credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The value goes through the shadowed Url setter below, not straight to the base
            ' property.
            Me.Url = Global.TalraRel.My.MySettings.Default.MisterChefNet_ServicoWebRemoto_Servico2
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above, because the shadowed UseDefaultCredentials
                ' setter sets the flag to True; resetting it marks the credentials as automatic.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Uses MyBase so that the change is not recorded as explicit.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' Any assignment, even of the current value, counts as explicit and pins the
                ' setting across later Url changes.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event Retorna_SelecaoCompleted As Retorna_SelecaoCompletedEventHandler
        
        Public Event Retorna_Selecao_1_18Completed As Retorna_Selecao_1_18CompletedEventHandler
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMisterChefNetNovo/Servico2/Retorna_Selecao", RequestNamespace:="http://tempuri.org/ServicoMisterChefNetNovo/Servico2", ResponseNamespace:="http://tempuri.org/ServicoMisterChefNetNovo/Servico2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Retorna_Selecao(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String) As System.Data.DataSet
            ' Blocks until the response arrives. The array order must match the operation's
            ' parameters, and a SOAP fault is thrown here as an exception. Element 0 is the return
            ' value.
            Dim results() As Object = Me.Invoke("Retorna_Selecao", New Object() {Usuario, Password, ComandoSQL})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginRetorna_Selecao(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the call without blocking; the returned IAsyncResult must be passed to
            ' EndRetorna_Selecao.
            Return Me.BeginInvoke("Retorna_Selecao", New Object() {Usuario, Password, ComandoSQL}, callback, asyncState)
        End Function
        
        Public Function EndRetorna_Selecao(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            ' Waits if the call has not finished and rethrows any error of the call here.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub Retorna_SelecaoAsync(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String)
            ' Passes Nothing as user state, so this call cannot be told apart from other calls
            ' that also used Nothing when cancelling.
            Me.Retorna_SelecaoAsync(Usuario, Password, ComandoSQL, Nothing)
        End Sub
        
        Public Overloads Sub Retorna_SelecaoAsync(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal userState As Object)
            If (Me.Retorna_SelecaoOperationCompleted Is Nothing) Then
                Me.Retorna_SelecaoOperationCompleted = AddressOf Me.OnRetorna_SelecaoOperationCompleted
            End If
            ' userState travels back in the completion arguments and is also the key that
            ' CancelAsync matches.
            Me.InvokeAsync("Retorna_Selecao", New Object() {Usuario, Password, ComandoSQL}, Me.Retorna_SelecaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetorna_SelecaoOperationCompleted(ByVal arg As Object)
            ' Retorna_SelecaoCompletedEvent is the event's implicit backing field; if nothing
            ' subscribed, the result of the call is dropped.
            If (Not (Me.Retorna_SelecaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the untyped invocation results into the typed arguments, whose Result
                ' rethrows any error.
                RaiseEvent Retorna_SelecaoCompleted(Me, New Retorna_SelecaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMisterChefNetNovo/Servico2/Retorna_Selecao_1_18", RequestNamespace:="http://tempuri.org/ServicoMisterChefNetNovo/Servico2", ResponseNamespace:="http://tempuri.org/ServicoMisterChefNetNovo/Servico2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Retorna_Selecao_1_18(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal Loja As String) As System.Data.DataSet
            ' Same as Retorna_Selecao, with Loja sent as the fourth argument.
            Dim results() As Object = Me.Invoke("Retorna_Selecao_1_18", New Object() {Usuario, Password, ComandoSQL, Loja})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginRetorna_Selecao_1_18(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal Loja As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin/End pair for the four-argument operation; End must get this IAsyncResult.
            Return Me.BeginInvoke("Retorna_Selecao_1_18", New Object() {Usuario, Password, ComandoSQL, Loja}, callback, asyncState)
        End Function
        
        Public Function EndRetorna_Selecao_1_18(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub Retorna_Selecao_1_18Async(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal Loja As String)
            ' Passes Nothing as user state, like the three-argument overload above.
            Me.Retorna_Selecao_1_18Async(Usuario, Password, ComandoSQL, Loja, Nothing)
        End Sub
        
        Public Overloads Sub Retorna_Selecao_1_18Async(ByVal Usuario As String, ByVal Password As String, ByVal ComandoSQL As String, ByVal Loja As String, ByVal userState As Object)
            If (Me.Retorna_Selecao_1_18OperationCompleted Is Nothing) Then
                ' Created on the first call and reused, as for Retorna_Selecao.
                Me.Retorna_Selecao_1_18OperationCompleted = AddressOf Me.OnRetorna_Selecao_1_18OperationCompleted
            End If
            Me.InvokeAsync("Retorna_Selecao_1_18", New Object() {Usuario, Password, ComandoSQL, Loja}, Me.Retorna_Selecao_1_18OperationCompleted, userState)
        End Sub
        
        Private Sub OnRetorna_Selecao_1_18OperationCompleted(ByVal arg As Object)
            ' Raises nothing without subscribers, so the outcome of the call is lost.
            If (Not (Me.Retorna_Selecao_1_18CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Retorna_Selecao_1_18Completed(Me, New Retorna_Selecao_1_18CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels pending InvokeAsync calls started with this same userState; their handlers
            ' then get Cancelled set, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Retorna_SelecaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds the DataSet returned by Retorna_Selecao.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws first when the call failed or was cancelled, before the cast is tried.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Retorna_Selecao_1_18CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Built by OnRetorna_Selecao_1_18OperationCompleted from the invocation's results, error,
        ''' cancel flag and state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Throws InvalidCastException if element 0 is not a DataSet.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for Retorna_SelecaoCompleted; sender is the Servico2 instance that made
    ''' the call.
    ''' </summary>
    Public Delegate Sub Retorna_SelecaoCompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_SelecaoCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for Retorna_Selecao_1_18Completed.
    ''' </summary>
    Public Delegate Sub Retorna_Selecao_1_18CompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_Selecao_1_18CompletedEventArgs)

End Namespace
