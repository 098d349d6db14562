' Wraps a SOAP web service as a client-side proxy that sends email, looks up users and
' authenticates them, runs queries that come back as DataSets, reads and writes per-client history
' text, sends two decimal numbers with a text, and uploads a byte array as a file. Each remote
' operation can be called in three ways: a blocking method, a Begin/End pair built on
' IAsyncResult, or an event-based Async method whose result arrives through a matching Completed
' event. The constructor reads the endpoint URL from an INI file. The Url and
' UseDefaultCredentials properties are shadowed so that a private flag can decide when default
' Windows credentials stay on as the endpoint moves between a localhost address and a remote one.
' Per-operation callback fields are created on first asynchronous use and reused by every later
' call on the same instance.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WebReferenceTELSAREX
    
    ''' <summary>
    ''' The binding attribute ties every SoapDocumentMethod below to one service namespace. Request
    ''' and response elements are literal and wrapped, so each call's arguments travel as child
    ''' elements of one element named after the operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="consultasmasterSoap", [Namespace]:="http://tempuri.org/ServicoMaster/consultasmaster")>  _
    Public Class consultasmaster
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the delegate handed to InvokeAsync for EnviaEmail. It stays Nothing until the
        ''' first EnviaEmailAsync call and is then reused, so repeated calls do not allocate new
        ''' delegates. The eight fields that follow work the same way for their operations.
        ''' </summary>
        Private EnviaEmailOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetonaConsultaUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetonaConsultaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AutenticaUsurioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetornaHistoricoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GravaHistoricoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CriaArquivoHardLockOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetonaConsultaPeltebex0117OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether a caller chose the credential setting through the shadowed
        ''' UseDefaultCredentials property. The Url setter reads it to decide whether it may switch
        ''' default credentials off by itself; the constructor clears it after enabling them for a
        ''' local endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Picks the endpoint and the initial credential mode. A localhost endpoint on port 1024 or
        ''' higher starts with default credentials on but not marked explicit. Any other endpoint is
        ''' marked explicit, so later Url changes never touch the credential setting.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowed setter rather than the base one. The INI
            ' lookup takes a section, a key, a fallback URL and a file path; the fallback is used
            ' when the key is absent.
            Me.Url = ClassesMisterChefNet.Configuracoes.Config.LeDadoArquivoIni("ConsultasMaster", "URL", "http://www.vendor.example/masterservice/consultasmaster.asmx", "C:\Ms\MisterChefNet\Misterchefnet.ini")
            ' A URL that cannot be parsed as an absolute URI makes the Uri constructor inside the
            ' helper throw, so a bad INI value fails the whole construction here.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the previous line, because the shadowed
                ' UseDefaultCredentials setter has just set the flag to true. Resetting it lets
                ' the Url setter later turn credentials off automatically if the endpoint moves to
                ' a remote host.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url only to intercept assignments; reads pass straight through to the
        ''' base value.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to MyBase rather than Me so that the flag stays false. Moving back to
                    ' a local URL afterwards does not turn credentials on again, because only the
                    ' constructor does that.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment through this property, true or false, marks the choice as explicit. After
        ''' that the Url setter never changes it. Code that reaches the base property directly
        ''' bypasses this bookkeeping.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per EnviaEmailAsync call that finishes, fails or is cancelled. The other
        ''' Completed events below follow the same rule for their own operations, and each
        ''' event-args type carries the results array, any error, the cancelled flag and the
        ''' caller's userState.
        ''' </summary>
        Public Event EnviaEmailCompleted As EnviaEmailCompletedEventHandler
        
        Public Event RetonaConsultaUsuarioCompleted As RetonaConsultaUsuarioCompletedEventHandler
        
        Public Event RetonaConsultaCompleted As RetonaConsultaCompletedEventHandler
        
        Public Event AutenticaUsurioCompleted As AutenticaUsurioCompletedEventHandler
        
        Public Event RetornaHistoricoCompleted As RetornaHistoricoCompletedEventHandler
        
        Public Event GravaHistoricoCompleted As GravaHistoricoCompletedEventHandler
        
        Public Event CriaArquivoHardLockCompleted As CriaArquivoHardLockCompletedEventHandler
        
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        Public Event RetonaConsultaPeltebex0117Completed As RetonaConsultaPeltebex0117CompletedEventHandler
        
        ''' <summary>
        ''' Blocking call: Invoke serializes the seven strings in order as child elements, waits for
        ''' the response, and throws if the service returns a SOAP fault or the transport fails.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/EnviaEmail", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviaEmail(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String) As Boolean
            ' The object array must list the arguments in the same order as the method's
            ' parameters, because the framework maps them to the request by position.
            Dim results() As Object = Me.Invoke("EnviaEmail", New Object() {Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo})
            ' The response is deserialized into an object array whose element 0 is the operation's
            ' return value.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts the call and returns at once. The returned IAsyncResult must later be passed to
        ''' EndEnviaEmail, which blocks until the response arrives. The callback, if given, runs
        ''' when the call completes.
        ''' </summary>
        Public Function BeginEnviaEmail(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("EnviaEmail", New Object() {Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Any fault or transport error from the call is rethrown here rather than in
        ''' BeginEnviaEmail.
        ''' </summary>
        Public Function EndEnviaEmail(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Only one call with a Nothing state can then be told apart
        ''' from others in the completed event, and CancelAsync(Nothing) is the only way to target
        ''' it.
        ''' </summary>
        Public Overloads Sub EnviaEmailAsync(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String)
            Me.EnviaEmailAsync(Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Event-based variant: the result is delivered through EnviaEmailCompleted instead of
        ''' being returned. The userState comes back unchanged in the event args and is the key that
        ''' CancelAsync uses.
        ''' </summary>
        Public Overloads Sub EnviaEmailAsync(ByVal Usuario As String, ByVal Senha As String, ByVal Remetente As String, ByVal Destino As String, ByVal Assunto As String, ByVal Texto As String, ByVal Anexo As String, ByVal userState As Object)
            ' Creates the delegate once per instance. Later calls reuse it, so every EnviaEmail
            ' completion goes through the same handler.
            If (Me.EnviaEmailOperationCompleted Is Nothing) Then
                Me.EnviaEmailOperationCompleted = AddressOf Me.OnEnviaEmailOperationCompleted
            End If
            ' InvokeAsync returns immediately. When the response, an error or a cancellation
            ' occurs, the framework calls the stored delegate with an InvokeCompletedEventArgs, in
            ' the synchronization context that was current when this call was made.
            Me.InvokeAsync("EnviaEmail", New Object() {Usuario, Senha, Remetente, Destino, Assunto, Texto, Anexo}, Me.EnviaEmailOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the framework's generic completion data into the typed event. It does nothing when
        ''' no handler is attached, so the result of an unobserved call is discarded.
        ''' </summary>
        Private Sub OnEnviaEmailOperationCompleted(ByVal arg As Object)
            ' EnviaEmailCompletedEvent is the hidden field Visual Basic creates for the event; it
            ' is Nothing while no handler is subscribed.
            If (Not (Me.EnviaEmailCompletedEvent) Is Nothing) Then
                ' The argument is always the InvokeCompletedEventArgs supplied by InvokeAsync, so
                ' this cast holds for every call made through EnviaEmailAsync.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviaEmailCompleted(Me, New EnviaEmailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two pairs of login and password values and returns the service's DataSet; the
        ''' synchronous, Begin/End and Async members below follow the same pattern as EnviaEmail.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaUsuario", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsultaUsuario(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsultaUsuario", New Object() {LoginSistema, SenhaSistema, Login, Senha})
            ' A missing return element yields Nothing here, so callers must check the DataSet
            ' before using it.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' The four strings must be in the same order as in the blocking method, because the
        ''' request is built by position.
        ''' </summary>
        Public Function BeginRetonaConsultaUsuario(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsultaUsuario", New Object() {LoginSistema, SenhaSistema, Login, Senha}, callback, asyncState)
        End Function
        
        Public Function EndRetonaConsultaUsuario(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub RetonaConsultaUsuarioAsync(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String)
            Me.RetonaConsultaUsuarioAsync(LoginSistema, SenhaSistema, Login, Senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Operations do not share a callback field, so EnviaEmail and RetonaConsultaUsuario
        ''' completions reach separate events even when they run at the same time.
        ''' </summary>
        Public Overloads Sub RetonaConsultaUsuarioAsync(ByVal LoginSistema As String, ByVal SenhaSistema As String, ByVal Login As String, ByVal Senha As String, ByVal userState As Object)
            If (Me.RetonaConsultaUsuarioOperationCompleted Is Nothing) Then
                Me.RetonaConsultaUsuarioOperationCompleted = AddressOf Me.OnRetonaConsultaUsuarioOperationCompleted
            End If
            Me.InvokeAsync("RetonaConsultaUsuario", New Object() {LoginSistema, SenhaSistema, Login, Senha}, Me.RetonaConsultaUsuarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetonaConsultaUsuarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetonaConsultaUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetonaConsultaUsuarioCompleted(Me, New RetonaConsultaUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a query text together with a login and password and returns the DataSet the
        ''' service builds from them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsulta", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsulta(ByVal consulta As String, ByVal Login As String, ByVal Senha As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsulta", New Object() {consulta, Login, Senha})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginRetonaConsulta(ByVal consulta As String, ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsulta", New Object() {consulta, Login, Senha}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Casts element 0 of the response to DataSet; a Nothing element passes through as Nothing.
        ''' </summary>
        Public Function EndRetonaConsulta(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub RetonaConsultaAsync(ByVal consulta As String, ByVal Login As String, ByVal Senha As String)
            Me.RetonaConsultaAsync(consulta, Login, Senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Pending RetonaConsulta calls started with the same userState cannot be told apart in
        ''' RetonaConsultaCompleted, so a distinct state object per call is needed to match results
        ''' to requests.
        ''' </summary>
        Public Overloads Sub RetonaConsultaAsync(ByVal consulta As String, ByVal Login As String, ByVal Senha As String, ByVal userState As Object)
            If (Me.RetonaConsultaOperationCompleted Is Nothing) Then
                Me.RetonaConsultaOperationCompleted = AddressOf Me.OnRetonaConsultaOperationCompleted
            End If
            Me.InvokeAsync("RetonaConsulta", New Object() {consulta, Login, Senha}, Me.RetonaConsultaOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetonaConsultaOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetonaConsultaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetonaConsultaCompleted(Me, New RetonaConsultaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the service's Boolean verdict for a login and password pair.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/AutenticaUsurio", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaUsurio(ByVal Login As String, ByVal Senha As String) As Boolean
            Dim results() As Object = Me.Invoke("AutenticaUsurio", New Object() {Login, Senha})
            ' When the response element is missing, CType turns Nothing into False, so a missing
            ' value looks the same as a rejected login.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginAutenticaUsurio(ByVal Login As String, ByVal Senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AutenticaUsurio", New Object() {Login, Senha}, callback, asyncState)
        End Function
        
        Public Function EndAutenticaUsurio(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub AutenticaUsurioAsync(ByVal Login As String, ByVal Senha As String)
            Me.AutenticaUsurioAsync(Login, Senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completed handler reads the Boolean through the AutenticaUsurioCompletedEventArgs
        ''' built from the results array, not through a return value.
        ''' </summary>
        Public Overloads Sub AutenticaUsurioAsync(ByVal Login As String, ByVal Senha As String, ByVal userState As Object)
            If (Me.AutenticaUsurioOperationCompleted Is Nothing) Then
                Me.AutenticaUsurioOperationCompleted = AddressOf Me.OnAutenticaUsurioOperationCompleted
            End If
            Me.InvokeAsync("AutenticaUsurio", New Object() {Login, Senha}, Me.AutenticaUsurioOperationCompleted, userState)
        End Sub
        
        Private Sub OnAutenticaUsurioOperationCompleted(ByVal arg As Object)
            If (Not (Me.AutenticaUsurioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AutenticaUsurioCompleted(Me, New AutenticaUsurioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a user, a password and a client code and returns a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetornaHistorico", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String) As String
            Dim results() As Object = Me.Invoke("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginRetornaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente}, callback, asyncState)
        End Function
        
        Public Function EndRetornaHistorico(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Because String is a reference type, a missing element comes back as Nothing rather
            ' than as an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RetornaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String)
            Me.RetornaHistoricoAsync(Usuario, Senha, CodigoCliente, Nothing)
        End Sub
        
        Public Overloads Sub RetornaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal userState As Object)
            If (Me.RetornaHistoricoOperationCompleted Is Nothing) Then
                Me.RetornaHistoricoOperationCompleted = AddressOf Me.OnRetornaHistoricoOperationCompleted
            End If
            Me.InvokeAsync("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente}, Me.RetornaHistoricoOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetornaHistoricoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetornaHistoricoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetornaHistoricoCompleted(Me, New RetornaHistoricoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the same user, password and client code as RetornaHistorico, plus a text, and
        ''' returns the service's Boolean result.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/GravaHistorico", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GravaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String) As Boolean
            Dim results() As Object = Me.Invoke("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginGravaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto}, callback, asyncState)
        End Function
        
        Public Function EndGravaHistorico(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GravaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String)
            Me.GravaHistoricoAsync(Usuario, Senha, CodigoCliente, Texto, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts an asynchronous GravaHistorico call. A caller that writes and then reads history
        ''' through the two Async methods gets no ordering between the calls, so the
        ''' RetornaHistorico call must wait for GravaHistoricoCompleted.
        ''' </summary>
        Public Overloads Sub GravaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String, ByVal userState As Object)
            If (Me.GravaHistoricoOperationCompleted Is Nothing) Then
                Me.GravaHistoricoOperationCompleted = AddressOf Me.OnGravaHistoricoOperationCompleted
            End If
            Me.InvokeAsync("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto}, Me.GravaHistoricoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGravaHistoricoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GravaHistoricoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GravaHistoricoCompleted(Me, New GravaHistoricoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both numeric parameters are Decimal, so they go out as xsd:decimal values and keep their
        ''' digits without floating-point rounding.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/CriaArquivoHardLock", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CriaArquivoHardLock(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String) As Boolean
            Dim results() As Object = Me.Invoke("CriaArquivoHardLock", New Object() {Numero_Serie, Numero_Hardlock, Texto})
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginCriaArquivoHardLock(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CriaArquivoHardLock", New Object() {Numero_Serie, Numero_Hardlock, Texto}, callback, asyncState)
        End Function
        
        Public Function EndCriaArquivoHardLock(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub CriaArquivoHardLockAsync(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String)
            Me.CriaArquivoHardLockAsync(Numero_Serie, Numero_Hardlock, Texto, Nothing)
        End Sub
        
        Public Overloads Sub CriaArquivoHardLockAsync(ByVal Numero_Serie As Decimal, ByVal Numero_Hardlock As Decimal, ByVal Texto As String, ByVal userState As Object)
            If (Me.CriaArquivoHardLockOperationCompleted Is Nothing) Then
                Me.CriaArquivoHardLockOperationCompleted = AddressOf Me.OnCriaArquivoHardLockOperationCompleted
            End If
            Me.InvokeAsync("CriaArquivoHardLock", New Object() {Numero_Serie, Numero_Hardlock, Texto}, Me.CriaArquivoHardLockOperationCompleted, userState)
        End Sub
        
        Private Sub OnCriaArquivoHardLockOperationCompleted(ByVal arg As Object)
            If (Not (Me.CriaArquivoHardLockCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CriaArquivoHardLockCompleted(Me, New CriaArquivoHardLockCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The XmlElement attribute makes objFile travel as base64 text, so a buffer of n bytes
        ''' becomes about 4n/3 characters in the request. strReturn is ByRef because the operation
        ''' has an in/out parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/UploadFile", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal objFile() As Byte, ByRef strReturn As String) As String
            ' strReturn is sent with its current value as input, so both the request order and the
            ' response order include it.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {Usuario, Senha, strFileName, objFile, strReturn})
            ' Element 1 of the response holds the new value of the in/out parameter, which
            ' overwrites the caller's variable. Element 0 remains the operation's return value.
            strReturn = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' strReturn is ByVal here because it is only sent. The updated value is read later through
        ''' the ByRef parameter of EndUploadFile.
        ''' </summary>
        Public Function BeginUploadFile(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFile", New Object() {Usuario, Senha, strFileName, objFile, strReturn}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Fills strReturn from element 1 and returns element 0, the same split as the blocking
        ''' UploadFile.
        ''' </summary>
        Public Function EndUploadFile(ByVal asyncResult As System.IAsyncResult, ByRef strReturn As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            strReturn = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' In the event-based form the updated strReturn cannot be written back to the caller's
        ''' variable. It only travels inside the results array given to
        ''' UploadFileCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String)
            Me.UploadFileAsync(Usuario, Senha, strFileName, objFile, strReturn, Nothing)
        End Sub
        
        ''' <summary>
        ''' The whole byte array is held in the request object array until the call finishes, so a
        ''' large file stays in memory for the duration of the upload.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal Usuario As String, ByVal Senha As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal userState As Object)
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            Me.InvokeAsync("UploadFile", New Object() {Usuario, Senha, strFileName, objFile, strReturn}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only a query text and no login or password, unlike RetonaConsulta, and returns the
        ''' service's DataSet.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServicoMaster/consultasmaster/RetonaConsultaPeltebex0117", RequestNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", ResponseNamespace:="http://tempuri.org/ServicoMaster/consultasmaster", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetonaConsultaPeltebex0117(ByVal consulta As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("RetonaConsultaPeltebex0117", New Object() {consulta})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginRetonaConsultaPeltebex0117(ByVal consulta As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("RetonaConsultaPeltebex0117", New Object() {consulta}, callback, asyncState)
        End Function
        
        Public Function EndRetonaConsultaPeltebex0117(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub RetonaConsultaPeltebex0117Async(ByVal consulta As String)
            Me.RetonaConsultaPeltebex0117Async(consulta, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy delegate setup as the other Async methods, with one argument in
        ''' the request array.
        ''' </summary>
        Public Overloads Sub RetonaConsultaPeltebex0117Async(ByVal consulta As String, ByVal userState As Object)
            If (Me.RetonaConsultaPeltebex0117OperationCompleted Is Nothing) Then
                Me.RetonaConsultaPeltebex0117OperationCompleted = AddressOf Me.OnRetonaConsultaPeltebex0117OperationCompleted
            End If
            Me.InvokeAsync("RetonaConsultaPeltebex0117", New Object() {consulta}, Me.RetonaConsultaPeltebex0117OperationCompleted, userState)
        End Sub
        
        Private Sub OnRetonaConsultaPeltebex0117OperationCompleted(ByVal arg As Object)
            If (Not (Me.RetonaConsultaPeltebex0117CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetonaConsultaPeltebex0117Completed(Me, New RetonaConsultaPeltebex0117CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels pending InvokeAsync calls started with this
        ''' userState. Their Completed events are still raised, with the cancelled flag set.
        ''' Begin/End and blocking calls are not affected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local test server. It returns true only for the host
        ''' localhost, compared without regard to case, on a port of 1024 or higher. The constructor
        ''' and the Url setter use it to manage default credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing is treated as not local, so the Url setter's first check fails safely while
            ' the base URL is still unset.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes this constructor throw UriFormatException,
            ' which then escapes from the constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every URL that does not match both the host and the port condition falls through to
            ' false, including localhost on ports below 1024.
            Return false
        End Function
    End Class
    
End Namespace
