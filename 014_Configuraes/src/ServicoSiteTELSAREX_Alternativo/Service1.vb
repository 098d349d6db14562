' Wraps a remote SOAP web service as a client class. Every operation has a blocking function that
' calls Invoke and casts the first returned value, plus two Async overloads that call InvokeAsync
' and report back through a matching Completed event. The constructor takes the endpoint from
' application settings. The shadowed Url and UseDefaultCredentials properties share the private
' useDefaultCredentialsSetExplicitly flag to decide whether default credentials stay on when the
' endpoint leaves localhost. Each operation keeps one lazily created SendOrPostCallback that
' unwraps InvokeCompletedEventArgs and raises the event only when a handler is attached, and a
' caller-supplied userState ties each async call to its completion and to CancelAsync.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicoSiteTELSAREX_Alternativo
    
    ''' <summary>
    ''' The namespace declared here reappears in every SoapDocumentMethod attribute below, both in
    ''' the action and as the request and response namespace, so a change must be made in all of
    ''' them together. DebuggerStepThrough makes the debugger step over these members instead of
    ''' into them. DesignerCategory "code" keeps the designer from opening the class as a component.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/TELSAREXService/Service1")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion delegate per operation. Each is Nothing until that operation's
        ''' first Async call, and is then reused by every later call on this instance, so no new
        ''' delegate is built per request.
        ''' </summary>
        Private AutenticaSistemaMisterChefOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the 15-argument authentication overload, whose async pair and event have no
        ''' numeric suffix.
        ''' </summary>
        Private AutenticaSistemaMisterChefNovoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the 14-argument authentication overload, whose async pair and event carry the
        ''' suffix 1 taken from its MessageName.
        ''' </summary>
        Private AutenticaSistemaMisterChefNovo1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the hash-based authentication call, the only authentication variant that sends no
        ''' user or password.
        ''' </summary>
        Private AutenticaSistemaMisterChefNovoHashOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConsultaLicencaMisterChefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetPafPerfilOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetornaHistoricoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GravaHistoricoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Retorna_SelecaoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LiberaValidacaoSistemaMisterChefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConverteSistemaMisterChefOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificaLicenciamentoNFCeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Serves the log-writing call, whose delegate name follows the VB method name rather than
        ''' the wire name.
        ''' </summary>
        Private GravarLogSistemaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private RetornaHashAssinaturaOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a localhost
        ''' endpoint in the constructor. It becomes True when the first endpoint is not local or
        ''' when a caller assigns UseDefaultCredentials, and nothing sets it back to False
        ''' afterwards, so from then on the Url setter never touches credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from the application settings. It must be stored before the test
            ' below, because that test reads Me.Url.
            Me.Url = My.MySettings.Default.Configuracoes_ServicoSiteTELSAREX_Alternativo_Service1
            ' A localhost endpoint on port 1024 or higher gets default credentials, marked as
            ' automatic (flag False), so that moving the Url to another host later can turn them
            ' off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other endpoint is marked as explicit, which disables the credential rule in
                ' the Url setter for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides: the credential rule below runs only when the client is used
        ''' through a Service1 reference. Code holding it as SoapHttpClientProtocol sets the base
        ''' Url directly and skips the rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the current URL is local, the caller never chose
                ' credentials, and the new URL is not local. Example: built from a localhost URL
                ' on port 8080 and then pointed at a remote host, default credentials go off;
                ' moved instead to localhost port 9000, they stay on; once the caller has set
                ' UseDefaultCredentials, neither move changes anything.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written on MyBase, not through the shadowed property, so this automatic
                    ' change does not set the explicit flag.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the test, because the test needs the old value still held in
                ' MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Also Shadows, so only assignments made through a Service1 reference record the caller's
        ''' choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even of the value already in place, counts as the caller's
                ' choice and permanently stops the Url setter from switching credentials off.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once per finished async call of the matching operation, through the
        ''' synchronization context captured when the call started. When no handler is attached, the
        ''' result is discarded.
        ''' </summary>
        Public Event AutenticaSistemaMisterChefCompleted As AutenticaSistemaMisterChefCompletedEventHandler
        
        Public Event AutenticaSistemaMisterChefNovoCompleted As AutenticaSistemaMisterChefNovoCompletedEventHandler
        
        Public Event AutenticaSistemaMisterChefNovo1Completed As AutenticaSistemaMisterChefNovo1CompletedEventHandler
        
        Public Event AutenticaSistemaMisterChefNovoHashCompleted As AutenticaSistemaMisterChefNovoHashCompletedEventHandler
        
        Public Event ConsultaLicencaMisterChefCompleted As ConsultaLicencaMisterChefCompletedEventHandler
        
        Public Event GetPafPerfilCompleted As GetPafPerfilCompletedEventHandler
        
        Public Event RetornaHistoricoCompleted As RetornaHistoricoCompletedEventHandler
        
        ''' <summary>
        ''' The raw result object, here a Boolean, is handed unconverted to the args type, just as
        ''' the String and DataSet results of the other events are.
        ''' </summary>
        Public Event GravaHistoricoCompleted As GravaHistoricoCompletedEventHandler
        
        Public Event Retorna_SelecaoCompleted As Retorna_SelecaoCompletedEventHandler
        
        Public Event LiberaValidacaoSistemaMisterChefCompleted As LiberaValidacaoSistemaMisterChefCompletedEventHandler
        
        Public Event ConverteSistemaMisterChefCompleted As ConverteSistemaMisterChefCompletedEventHandler
        
        Public Event VerificaLicenciamentoNFCeCompleted As VerificaLicenciamentoNFCeCompletedEventHandler
        
        Public Event GravarLogSistemaCompleted As GravarLogSistemaCompletedEventHandler
        
        Public Event RetornaHashAssinaturaCompleted As RetornaHashAssinaturaCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: the ten arguments travel as child elements of one request
        ''' element, each named after its VB parameter, so renaming a parameter changes what goes on
        ''' the wire. The first string is sent as the SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/AutenticaSistemaMisterChef", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaSistemaMisterChef(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String) As String
            ' Invoke finds this method's attribute metadata by the name string, serializes the
            ' arguments in the order given and blocks until the reply arrives. It returns the
            ' reply values with the return value first; a SOAP fault surfaces as SoapException.
            Dim results() As Object = Me.Invoke("AutenticaSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava})
            ' Index 0 is the single return value, since the operation has no ByRef parameters.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub AutenticaSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String)
            ' Forwards with userState Nothing, which leaves the caller no token of its own to hand
            ' to CancelAsync for this call.
            Me.AutenticaSistemaMisterChefAsync(Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, Nothing)
        End Sub
        
        Public Overloads Sub AutenticaSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal userState As Object)
            ' The check makes delegate creation a one-time cost. The delegate is bound to this
            ' instance, so completions come back to this object's event.
            If (Me.AutenticaSistemaMisterChefOperationCompleted Is Nothing) Then
                Me.AutenticaSistemaMisterChefOperationCompleted = AddressOf Me.OnAutenticaSistemaMisterChefOperationCompleted
            End If
            ' Returns immediately. The key string and argument order must match the blocking call,
            ' and userState is handed back unchanged in the completion so that callers can tell
            ' overlapping requests apart.
            Me.InvokeAsync("AutenticaSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava}, Me.AutenticaSistemaMisterChefOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs as the completion callback for async calls of this operation; arg carries the
        ''' results, any error, the cancel flag and the user state.
        ''' </summary>
        Private Sub OnAutenticaSistemaMisterChefOperationCompleted(ByVal arg As Object)
            ' Tests the event's implicit backing field, which VB creates for each Event
            ' declaration. It is Nothing when no handler is attached, and then nothing is built or
            ' raised.
            If (Not (Me.AutenticaSistemaMisterChefCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync passes InvokeCompletedEventArgs to the
                ' callback registered above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The sender is this client instance, and Results, Error, Cancelled and UserState
                ' pass through unchanged for the typed args to expose.
                RaiseEvent AutenticaSistemaMisterChefCompleted(Me, New AutenticaSistemaMisterChefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This 15-argument overload ends with Id. It is sent with an action and with request and
        ''' response element names that end in ID. Its result is read from the element named in the
        ''' XmlElement attribute on the return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/AutenticaSistemaMisterChefNovoID", RequestElementName:="AutenticaSistemaMisterChefNovoID", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseElementName:="AutenticaSistemaMisterChefNovoIDResponse", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaSistemaMisterChefNovo(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal Id As String) As <System.Xml.Serialization.XmlElementAttribute("AutenticaSistemaMisterChefNovoIDResult")> String
            ' The plain key selects this overload because the other same-named overload registers
            ' under its MessageName with suffix 1. Swapping the two keys would send each argument
            ' list to the other operation.
            Dim results() As Object = Me.Invoke("AutenticaSistemaMisterChefNovo", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF, Id})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async names here carry no suffix, matching the key of the 15-argument overload.
        ''' </summary>
        Public Overloads Sub AutenticaSistemaMisterChefNovoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal Id As String)
            Me.AutenticaSistemaMisterChefNovoAsync(Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF, Id, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy-delegate and InvokeAsync steps as the first operation. The array must list the
        ''' 15 values in declared order, with Id last.
        ''' </summary>
        Public Overloads Sub AutenticaSistemaMisterChefNovoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal Id As String, ByVal userState As Object)
            If (Me.AutenticaSistemaMisterChefNovoOperationCompleted Is Nothing) Then
                Me.AutenticaSistemaMisterChefNovoOperationCompleted = AddressOf Me.OnAutenticaSistemaMisterChefNovoOperationCompleted
            End If
            Me.InvokeAsync("AutenticaSistemaMisterChefNovo", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF, Id}, Me.AutenticaSistemaMisterChefNovoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges completion of the 15-argument call to its own event; handlers of the suffix-1
        ''' event are not called.
        ''' </summary>
        Private Sub OnAutenticaSistemaMisterChefNovoOperationCompleted(ByVal arg As Object)
            If (Not (Me.AutenticaSistemaMisterChefNovoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AutenticaSistemaMisterChefNovoCompleted(Me, New AutenticaSistemaMisterChefNovoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same method name, 14 arguments and no Id. MessageName gives this overload the distinct
        ''' key ending in 1, while its action and element names drop the ID suffix. The two
        ''' overloads need different keys, or the client cannot tell their metadata apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/AutenticaSistemaMisterChefNovo", RequestElementName:="AutenticaSistemaMisterChefNovo", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseElementName:="AutenticaSistemaMisterChefNovoResponse", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.WebMethodAttribute(MessageName:="AutenticaSistemaMisterChefNovo1")>  _
        Public Function AutenticaSistemaMisterChefNovo(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String) As <System.Xml.Serialization.XmlElementAttribute("AutenticaSistemaMisterChefNovoResult")> String
            ' The key ending in 1 reaches this overload's metadata, not the 15-argument one.
            Dim results() As Object = Me.Invoke("AutenticaSistemaMisterChefNovo1", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The async pair takes its name from the MessageName, which makes it the way to call the
        ''' 14-argument operation asynchronously.
        ''' </summary>
        Public Overloads Sub AutenticaSistemaMisterChefNovo1Async(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String)
            Me.AutenticaSistemaMisterChefNovo1Async(Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF, Nothing)
        End Sub
        
        Public Overloads Sub AutenticaSistemaMisterChefNovo1Async(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal userState As Object)
            If (Me.AutenticaSistemaMisterChefNovo1OperationCompleted Is Nothing) Then
                Me.AutenticaSistemaMisterChefNovo1OperationCompleted = AddressOf Me.OnAutenticaSistemaMisterChefNovo1OperationCompleted
            End If
            ' Fourteen values, with the last one being the ECF serial; no Id slot.
            Me.InvokeAsync("AutenticaSistemaMisterChefNovo1", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, ModeloECF, SerieECF}, Me.AutenticaSistemaMisterChefNovo1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises only the suffix-1 event.
        ''' </summary>
        Private Sub OnAutenticaSistemaMisterChefNovo1OperationCompleted(ByVal arg As Object)
            If (Not (Me.AutenticaSistemaMisterChefNovo1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AutenticaSistemaMisterChefNovo1Completed(Me, New AutenticaSistemaMisterChefNovo1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends no user or password, unlike the other authentication calls. The composition XML
        ''' goes as one string argument and is escaped by the serializer like any other text rather
        ''' than embedded as markup.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/AutenticaSistemaMisterChefNovoHash", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaSistemaMisterChefNovoHash(ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal NumBetaMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal xmlComposicaoHash As String, ByVal NumVersaoAutenticador As String, ByVal NumReleaseAutenticador As String) As String
            ' Fourteen values in declared order. The serial, version and release strings are
            ' passed as given, with no client-side checks.
            Dim results() As Object = Me.Invoke("AutenticaSistemaMisterChefNovoHash", New Object() {SerieMisterChef, SerieComputador, SerieHD, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, NumBetaMC, ModeloECF, SerieECF, xmlComposicaoHash, NumVersaoAutenticador, NumReleaseAutenticador})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with userState Nothing.
        ''' </summary>
        Public Overloads Sub AutenticaSistemaMisterChefNovoHashAsync(ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal NumBetaMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal xmlComposicaoHash As String, ByVal NumVersaoAutenticador As String, ByVal NumReleaseAutenticador As String)
            Me.AutenticaSistemaMisterChefNovoHashAsync(SerieMisterChef, SerieComputador, SerieHD, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, NumBetaMC, ModeloECF, SerieECF, xmlComposicaoHash, NumVersaoAutenticador, NumReleaseAutenticador, Nothing)
        End Sub
        
        Public Overloads Sub AutenticaSistemaMisterChefNovoHashAsync(ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal VersaoMC As String, ByVal ReleaseMC As String, ByVal NumBetaMC As String, ByVal ModeloECF As String, ByVal SerieECF As String, ByVal xmlComposicaoHash As String, ByVal NumVersaoAutenticador As String, ByVal NumReleaseAutenticador As String, ByVal userState As Object)
            If (Me.AutenticaSistemaMisterChefNovoHashOperationCompleted Is Nothing) Then
                Me.AutenticaSistemaMisterChefNovoHashOperationCompleted = AddressOf Me.OnAutenticaSistemaMisterChefNovoHashOperationCompleted
            End If
            ' The array must mirror the blocking call's array; a different count or order sends
            ' different elements.
            Me.InvokeAsync("AutenticaSistemaMisterChefNovoHash", New Object() {SerieMisterChef, SerieComputador, SerieHD, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, VersaoMC, ReleaseMC, NumBetaMC, ModeloECF, SerieECF, xmlComposicaoHash, NumVersaoAutenticador, NumReleaseAutenticador}, Me.AutenticaSistemaMisterChefNovoHashOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges completion of the hash call to its event.
        ''' </summary>
        Private Sub OnAutenticaSistemaMisterChefNovoHashOperationCompleted(ByVal arg As Object)
            If (Not (Me.AutenticaSistemaMisterChefNovoHashCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AutenticaSistemaMisterChefNovoHashCompleted(Me, New AutenticaSistemaMisterChefNovoHashCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same ten strings in the same order as the first authentication call, but uses
        ''' a different action and key.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/ConsultaLicencaMisterChef", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConsultaLicencaMisterChef(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String) As String
            ' Only the key string distinguishes this call from the first authentication call, so
            ' that key must not be copied across.
            Dim results() As Object = Me.Invoke("ConsultaLicencaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ConsultaLicencaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String)
            Me.ConsultaLicencaMisterChefAsync(Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava, Nothing)
        End Sub
        
        Public Overloads Sub ConsultaLicencaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String, ByVal userState As Object)
            If (Me.ConsultaLicencaMisterChefOperationCompleted Is Nothing) Then
                Me.ConsultaLicencaMisterChefOperationCompleted = AddressOf Me.OnConsultaLicencaMisterChefOperationCompleted
            End If
            ' Same argument array as the blocking call above.
            Me.InvokeAsync("ConsultaLicencaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava}, Me.ConsultaLicencaMisterChefOperationCompleted, userState)
        End Sub
        
        Private Sub OnConsultaLicencaMisterChefOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConsultaLicencaMisterChefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConsultaLicencaMisterChefCompleted(Me, New ConsultaLicencaMisterChefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Versao and VersaoRelease are Integer; they are boxed into the argument array and
        ''' serialized as XML integers, while the other two arguments go out as text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/GetPafPerfil", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPafPerfil(ByVal Licenca As String, ByVal Versao As Integer, ByVal VersaoRelease As Integer, ByVal Critografa As String) As String
            ' The result is a single string returned as received, with no parsing here.
            Dim results() As Object = Me.Invoke("GetPafPerfil", New Object() {Licenca, Versao, VersaoRelease, Critografa})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetPafPerfilAsync(ByVal Licenca As String, ByVal Versao As Integer, ByVal VersaoRelease As Integer, ByVal Critografa As String)
            Me.GetPafPerfilAsync(Licenca, Versao, VersaoRelease, Critografa, Nothing)
        End Sub
        
        Public Overloads Sub GetPafPerfilAsync(ByVal Licenca As String, ByVal Versao As Integer, ByVal VersaoRelease As Integer, ByVal Critografa As String, ByVal userState As Object)
            If (Me.GetPafPerfilOperationCompleted Is Nothing) Then
                Me.GetPafPerfilOperationCompleted = AddressOf Me.OnGetPafPerfilOperationCompleted
            End If
            ' The integers are boxed here too, so the async request matches the blocking one
            ' element for element.
            Me.InvokeAsync("GetPafPerfil", New Object() {Licenca, Versao, VersaoRelease, Critografa}, Me.GetPafPerfilOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetPafPerfilOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPafPerfilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetPafPerfilCompleted(Me, New GetPafPerfilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the server's answer as one string; nothing here interprets it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/RetornaHistorico", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String) As String
            Dim results() As Object = Me.Invoke("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RetornaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String)
            Me.RetornaHistoricoAsync(Usuario, Senha, CodigoCliente, Nothing)
        End Sub
        
        Public Overloads Sub RetornaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal userState As Object)
            If (Me.RetornaHistoricoOperationCompleted Is Nothing) Then
                Me.RetornaHistoricoOperationCompleted = AddressOf Me.OnRetornaHistoricoOperationCompleted
            End If
            ' Three strings in declared order.
            Me.InvokeAsync("RetornaHistorico", New Object() {Usuario, Senha, CodigoCliente}, Me.RetornaHistoricoOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetornaHistoricoOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetornaHistoricoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetornaHistoricoCompleted(Me, New RetornaHistoricoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One of the two operations that return Boolean rather than String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/GravaHistorico", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GravaHistorico(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String) As Boolean
            Dim results() As Object = Me.Invoke("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto})
            ' CType of Nothing to Boolean yields False, so a missing result reads the same as a
            ' False reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GravaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String)
            Me.GravaHistoricoAsync(Usuario, Senha, CodigoCliente, Texto, Nothing)
        End Sub
        
        Public Overloads Sub GravaHistoricoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal CodigoCliente As String, ByVal Texto As String, ByVal userState As Object)
            If (Me.GravaHistoricoOperationCompleted Is Nothing) Then
                Me.GravaHistoricoOperationCompleted = AddressOf Me.OnGravaHistoricoOperationCompleted
            End If
            ' Four strings in declared order, with Texto last.
            Me.InvokeAsync("GravaHistorico", New Object() {Usuario, Senha, CodigoCliente, Texto}, Me.GravaHistoricoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGravaHistoricoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GravaHistoricoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GravaHistoricoCompleted(Me, New GravaHistoricoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply is deserialized into a System.Data.DataSet, so this file depends on
        ''' System.Data being referenced.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/Retorna_Selecao", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Retorna_Selecao(ByVal Usuario As String, ByVal Senha As String, ByVal Conexao As String, ByVal Comando_SQL As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("Retorna_Selecao", New Object() {Usuario, Senha, Conexao, Comando_SQL})
            ' The DataSet is handed to the caller as deserialized, with no further processing.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub Retorna_SelecaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal Conexao As String, ByVal Comando_SQL As String)
            Me.Retorna_SelecaoAsync(Usuario, Senha, Conexao, Comando_SQL, Nothing)
        End Sub
        
        Public Overloads Sub Retorna_SelecaoAsync(ByVal Usuario As String, ByVal Senha As String, ByVal Conexao As String, ByVal Comando_SQL As String, ByVal userState As Object)
            If (Me.Retorna_SelecaoOperationCompleted Is Nothing) Then
                Me.Retorna_SelecaoOperationCompleted = AddressOf Me.OnRetorna_SelecaoOperationCompleted
            End If
            ' The async result arrives as an untyped object inside the args and is typed by the
            ' args class.
            Me.InvokeAsync("Retorna_Selecao", New Object() {Usuario, Senha, Conexao, Comando_SQL}, Me.Retorna_SelecaoOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetorna_SelecaoOperationCompleted(ByVal arg As Object)
            If (Not (Me.Retorna_SelecaoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Retorna_SelecaoCompleted(Me, New Retorna_SelecaoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares its five-argument list with the next operation. Only the key strings and the
        ''' action differ, so swapping them would call the other operation with no error on the
        ''' client side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/LiberaValidacaoSistemaMisterChef", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LiberaValidacaoSistemaMisterChef(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String) As String
            ' Key must stay distinct from the conversion call's key.
            Dim results() As Object = Me.Invoke("LiberaValidacaoSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LiberaValidacaoSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String)
            Me.LiberaValidacaoSistemaMisterChefAsync(Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite, Nothing)
        End Sub
        
        Public Overloads Sub LiberaValidacaoSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String, ByVal userState As Object)
            If (Me.LiberaValidacaoSistemaMisterChefOperationCompleted Is Nothing) Then
                Me.LiberaValidacaoSistemaMisterChefOperationCompleted = AddressOf Me.OnLiberaValidacaoSistemaMisterChefOperationCompleted
            End If
            Me.InvokeAsync("LiberaValidacaoSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite}, Me.LiberaValidacaoSistemaMisterChefOperationCompleted, userState)
        End Sub
        
        Private Sub OnLiberaValidacaoSistemaMisterChefOperationCompleted(ByVal arg As Object)
            If (Not (Me.LiberaValidacaoSistemaMisterChefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LiberaValidacaoSistemaMisterChefCompleted(Me, New LiberaValidacaoSistemaMisterChefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/ConverteSistemaMisterChef", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConverteSistemaMisterChef(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String) As String
            ' Same five values and order as the call above, under a different key.
            Dim results() As Object = Me.Invoke("ConverteSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ConverteSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String)
            Me.ConverteSistemaMisterChefAsync(Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite, Nothing)
        End Sub
        
        Public Overloads Sub ConverteSistemaMisterChefAsync(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal DiretorioSite As String, ByVal userState As Object)
            If (Me.ConverteSistemaMisterChefOperationCompleted Is Nothing) Then
                Me.ConverteSistemaMisterChefOperationCompleted = AddressOf Me.OnConverteSistemaMisterChefOperationCompleted
            End If
            ' Same array layout as the validation-release call, under this operation's key.
            Me.InvokeAsync("ConverteSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, DiretorioSite}, Me.ConverteSistemaMisterChefOperationCompleted, userState)
        End Sub
        
        Private Sub OnConverteSistemaMisterChefOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConverteSistemaMisterChefCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConverteSistemaMisterChefCompleted(Me, New ConverteSistemaMisterChefCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends only two serial strings, with no user or password.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/VerificaLicenciamentoNFCe", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificaLicenciamentoNFCe(ByVal SerieMisterChef As String, ByVal SerieComputador As String) As String
            ' Two values, in the order the parameters are declared.
            Dim results() As Object = Me.Invoke("VerificaLicenciamentoNFCe", New Object() {SerieMisterChef, SerieComputador})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VerificaLicenciamentoNFCeAsync(ByVal SerieMisterChef As String, ByVal SerieComputador As String)
            Me.VerificaLicenciamentoNFCeAsync(SerieMisterChef, SerieComputador, Nothing)
        End Sub
        
        Public Overloads Sub VerificaLicenciamentoNFCeAsync(ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal userState As Object)
            If (Me.VerificaLicenciamentoNFCeOperationCompleted Is Nothing) Then
                Me.VerificaLicenciamentoNFCeOperationCompleted = AddressOf Me.OnVerificaLicenciamentoNFCeOperationCompleted
            End If
            ' Two-element array matching the blocking call.
            Me.InvokeAsync("VerificaLicenciamentoNFCe", New Object() {SerieMisterChef, SerieComputador}, Me.VerificaLicenciamentoNFCeOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificaLicenciamentoNFCeOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerificaLicenciamentoNFCeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificaLicenciamentoNFCeCompleted(Me, New VerificaLicenciamentoNFCeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The wire names drop the r: the action and the request and response elements say
        ''' GravaLogSistema, while the key passed to Invoke is the VB method name GravarLogSistema.
        ''' Renaming the method means changing the key strings, not this attribute.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/GravaLogSistema", RequestElementName:="GravaLogSistema", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseElementName:="GravaLogSistemaResponse", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GravarLogSistema(ByVal log As ParametroLogSistema) As <System.Xml.Serialization.XmlElementAttribute("GravaLogSistemaResult")> Boolean
            Dim results() As Object = Me.Invoke("GravarLogSistema", New Object() {log})
            ' Same Boolean conversion as the history write: Nothing becomes False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GravarLogSistemaAsync(ByVal log As ParametroLogSistema)
            Me.GravarLogSistemaAsync(log, Nothing)
        End Sub
        
        Public Overloads Sub GravarLogSistemaAsync(ByVal log As ParametroLogSistema, ByVal userState As Object)
            If (Me.GravarLogSistemaOperationCompleted Is Nothing) Then
                Me.GravarLogSistemaOperationCompleted = AddressOf Me.OnGravarLogSistemaOperationCompleted
            End If
            ' Key and argument array match the blocking call, so the async request carries the
            ' same log element.
            Me.InvokeAsync("GravarLogSistema", New Object() {log}, Me.GravarLogSistemaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGravarLogSistemaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GravarLogSistemaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GravarLogSistemaCompleted(Me, New GravarLogSistemaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One string in, one string out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/RetornaHashAssinatura", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RetornaHashAssinatura(ByVal codigo As String) As String
            Dim results() As Object = Me.Invoke("RetornaHashAssinatura", New Object() {codigo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub RetornaHashAssinaturaAsync(ByVal codigo As String)
            Me.RetornaHashAssinaturaAsync(codigo, Nothing)
        End Sub
        
        Public Overloads Sub RetornaHashAssinaturaAsync(ByVal codigo As String, ByVal userState As Object)
            If (Me.RetornaHashAssinaturaOperationCompleted Is Nothing) Then
                Me.RetornaHashAssinaturaOperationCompleted = AddressOf Me.OnRetornaHashAssinaturaOperationCompleted
            End If
            ' One-element array holding codigo.
            Me.InvokeAsync("RetornaHashAssinatura", New Object() {codigo}, Me.RetornaHashAssinaturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnRetornaHashAssinaturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.RetornaHashAssinaturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent RetornaHashAssinaturaCompleted(Me, New RetornaHashAssinaturaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes straight to the base class. The pending call started with a matching userState is
        ''' stopped, and its Completed event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URI whose host is localhost in any letter case and
        ''' whose port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string returns False before any Uri is built.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so a bad
            ' endpoint fails here, inside the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Example: host LOCALHOST with port 8080 gives True; host localhost over http with no
            ' explicit port uses 80 and gives False; a loopback IP address gives False because
            ' only the host name is compared.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other URI, remote or on a low port, counts as not local.
            Return false
        End Function
    End Class
    
End Namespace
