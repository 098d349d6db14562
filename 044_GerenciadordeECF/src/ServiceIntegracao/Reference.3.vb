' Holds the WCF client for an integration service with four request-reply operations: PedirConta
' and RealizarPagamentoPdv, plus PedirContaResult and RealizarPagamentoPdvResult, which carry a
' result object, a ServicoIntegracaoException and a sender back. ServiceIntegracaoClient offers
' each operation in three styles: a blocking call, a Begin/End pair, and an event-based XxxAsync
' method. In the event-based path, XxxAsync packs the arguments into an Object array and hands
' three lazily cached delegates to ClientBase.InvokeAsync. ClientBase then calls OnBeginXxx, which
' unpacks the array by position and calls BeginXxx on the channel. OnEndXxx turns the reply into
' an Object array, and OnXxxCompleted raises the XxxCompleted event.
Option Strict On
Option Explicit On


Namespace ServiceIntegracao
    
    ''' <summary>
    ''' For each operation, the Begin/End methods share the synchronous method's Action and
    ''' ReplyAction. WCF therefore treats all three as the same message exchange, and the service
    ''' sees no difference between them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ServiceIntegracao.IServiceIntegracao")>  _
    Public Interface IServiceIntegracao
        
        ''' <summary>
        ''' Blocking request for a table's account (Conta), sent with receiver and senha strings.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IServiceIntegracao/PedirConta", ReplyAction:="http://tempuri.org/IServiceIntegracao/PedirContaResponse")>  _
        Function PedirConta(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String) As Conta
        
        ''' <summary>
        ''' AsyncPattern:=true makes WCF pair this method with EndPedirConta by name. The End method
        ''' carries no attribute of its own, and renaming only one side of the pair breaks the
        ''' contract.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://tempuri.org/IServiceIntegracao/PedirConta", ReplyAction:="http://tempuri.org/IServiceIntegracao/PedirContaResponse")>  _
        Function BeginPedirConta(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Must be called with the IAsyncResult returned by BeginPedirConta. It yields the Conta,
        ''' or throws whatever fault the call produced.
        ''' </summary>
        Function EndPedirConta(ByVal result As System.IAsyncResult) As Conta
        
        ''' <summary>
        ''' Although this is a Sub, IsOneWay is not set, so it remains request-reply: the caller
        ''' still waits for the ReplyAction message before returning.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IServiceIntegracao/PedirContaResult", ReplyAction:="http://tempuri.org/IServiceIntegracao/PedirContaResultResponse")>  _
        Sub PedirContaResult(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String)
        
        ''' <summary>
        ''' Asynchronous start of PedirContaResult, taking the same four values plus the callback
        ''' and state.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://tempuri.org/IServiceIntegracao/PedirContaResult", ReplyAction:="http://tempuri.org/IServiceIntegracao/PedirContaResultResponse")>  _
        Function BeginPedirContaResult(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Completes BeginPedirContaResult. It returns nothing, but it still surfaces any fault
        ''' from the exchange.
        ''' </summary>
        Sub EndPedirContaResult(ByVal result As System.IAsyncResult)
        
        ''' <summary>
        ''' Sends payment data (DadosPagamento) and replies with a ComprovantePagamento. It uses the
        ''' same receiver/senha pair as PedirConta.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdv", ReplyAction:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResponse")>  _
        Function RealizarPagamentoPdv(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String) As ComprovantePagamento
        
        ''' <summary>
        ''' Begin half of RealizarPagamentoPdv, paired with EndRealizarPagamentoPdv through
        ''' AsyncPattern.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdv", ReplyAction:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResponse")>  _
        Function BeginRealizarPagamentoPdv(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Returns the ComprovantePagamento for the IAsyncResult from BeginRealizarPagamentoPdv.
        ''' </summary>
        Function EndRealizarPagamentoPdv(ByVal result As System.IAsyncResult) As ComprovantePagamento
        
        ''' <summary>
        ''' Carries a ComprovantePagamento and an exception back with a sender. Like
        ''' PedirContaResult, it is a request-reply Sub and not one-way.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResult", ReplyAction:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResultResponse")>  _
        Sub RealizarPagamentoPdvResult(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String)
        
        ''' <summary>
        ''' Begin half of RealizarPagamentoPdvResult, taking four values before the callback and
        ''' state.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(AsyncPattern:=true, Action:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResult", ReplyAction:="http://tempuri.org/IServiceIntegracao/RealizarPagamentoPdvResultResponse")>  _
        Function BeginRealizarPagamentoPdvResult(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
        
        ''' <summary>
        ''' Ends RealizarPagamentoPdvResult and rethrows any fault. It returns no value.
        ''' </summary>
        Sub EndRealizarPagamentoPdvResult(ByVal result As System.IAsyncResult)
    End Interface
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over these forwarding methods. ClientBase
    ''' supplies the Channel used by the blocking and Begin/End members, and the InvokeAsync
    ''' machinery used by the XxxAsync members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class ServiceIntegracaoClient
        Inherits System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao)
        Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao
        
        ''' <summary>
        ''' Each operation has three cached delegates: Begin, End and Completed. They start as
        ''' Nothing and are created on the first XxxAsync call for that operation, then reused on
        ''' later calls on this instance.
        ''' </summary>
        Private onBeginPedirContaDelegate As BeginOperationDelegate
        
        Private onEndPedirContaDelegate As EndOperationDelegate
        
        ''' <summary>
        ''' ClientBase.InvokeAsync runs this callback through the SynchronizationContext that was
        ''' current when XxxAsync was called. On a UI thread, that means the Completed event is
        ''' raised on the UI thread.
        ''' </summary>
        Private onPedirContaCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegates for PedirContaResult, cached the same way as the PedirConta ones.
        ''' </summary>
        Private onBeginPedirContaResultDelegate As BeginOperationDelegate
        
        Private onEndPedirContaResultDelegate As EndOperationDelegate
        
        Private onPedirContaResultCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegates for RealizarPagamentoPdv, created on the first RealizarPagamentoPdvAsync call.
        ''' </summary>
        Private onBeginRealizarPagamentoPdvDelegate As BeginOperationDelegate
        
        Private onEndRealizarPagamentoPdvDelegate As EndOperationDelegate
        
        Private onRealizarPagamentoPdvCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Delegates for RealizarPagamentoPdvResult, created on the first
        ''' RealizarPagamentoPdvResultAsync call.
        ''' </summary>
        Private onBeginRealizarPagamentoPdvResultDelegate As BeginOperationDelegate
        
        Private onEndRealizarPagamentoPdvResultDelegate As EndOperationDelegate
        
        Private onRealizarPagamentoPdvResultCompletedDelegate As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Uses the endpoint from the application configuration for this contract. This fails if
        ''' the configuration has no endpoint for it, or has more than one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Selects a named endpoint entry from the configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Keeps the binding from the named endpoint entry, but replaces its address with the given
        ''' string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client without reading endpoint configuration; the binding and address come
        ''' entirely from the caller.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Its args wrap the reply array, so handlers can read the returned Conta.
        ''' </summary>
        Public Event PedirContaCompleted As System.EventHandler(Of PedirContaCompletedEventArgs)
        
        ''' <summary>
        ''' Plain AsyncCompletedEventArgs, because PedirContaResult has no return value; handlers
        ''' get only Error, Cancelled and UserState.
        ''' </summary>
        Public Event PedirContaResultCompleted As System.EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)
        
        ''' <summary>
        ''' Typed args that carry the ComprovantePagamento reply.
        ''' </summary>
        Public Event RealizarPagamentoPdvCompleted As System.EventHandler(Of RealizarPagamentoPdvCompletedEventArgs)
        
        ''' <summary>
        ''' No typed result, for the same reason as PedirContaResultCompleted.
        ''' </summary>
        Public Event RealizarPagamentoPdvResultCompleted As System.EventHandler(Of System.ComponentModel.AsyncCompletedEventArgs)
        
        ''' <summary>
        ''' Blocks until the reply arrives; a fault or communication failure is thrown here to the
        ''' caller.
        ''' </summary>
        Public Function PedirConta(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String) As Conta Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.PedirConta
            Return MyBase.Channel.PedirConta(numeroMesa, receiver, senha)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginPedirConta(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.BeginPedirConta
            ' Forwards directly to the channel. The caller owns the IAsyncResult and must pass it
            ' to EndPedirConta.
            Return MyBase.Channel.BeginPedirConta(numeroMesa, receiver, senha, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndPedirConta(ByVal result As System.IAsyncResult) As Conta Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.EndPedirConta
            ' Ends the exchange started by BeginPedirConta and returns its Conta.
            Return MyBase.Channel.EndPedirConta(result)
        End Function
        
        ''' <summary>
        ''' Reads inValues by position, so the order must match the array built in PedirContaAsync.
        ''' For example, PedirContaAsync(12, "r", "s") produces {12, "r", "s"}: index 0 is unboxed
        ''' to the table number 12, and indexes 1 and 2 become receiver and senha. A value of the
        ''' wrong type throws InvalidCastException.
        ''' </summary>
        Private Function OnBeginPedirConta(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim numeroMesa As Integer = CType(inValues(0),Integer)
            Dim receiver As String = CType(inValues(1),String)
            Dim senha As String = CType(inValues(2),String)
            Return Me.BeginPedirConta(numeroMesa, receiver, senha, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Wraps the single Conta in a one-element array; ClientBase passes that array on as
        ''' e.Results.
        ''' </summary>
        Private Function OnEndPedirConta(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As Conta = Me.EndPedirConta(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' If nothing is subscribed to PedirContaCompleted, the state is ignored, so both the
        ''' result and any error are silently dropped.
        ''' </summary>
        Private Sub OnPedirContaCompleted(ByVal state As Object)
            If (Not (Me.PedirContaCompletedEvent) Is Nothing) Then
                ' The state is the InvokeAsyncCompletedEventArgs that ClientBase built from
                ' OnEndPedirConta's output, or from the exception it threw.
                Dim e As System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs)
                RaiseEvent PedirContaCompleted(Me, New PedirContaCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same as the overload below, with Nothing as userState.
        ''' </summary>
        Public Overloads Sub PedirContaAsync(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String)
            Me.PedirContaAsync(numeroMesa, receiver, senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, without waiting for the reply. The outcome arrives only through
        ''' PedirContaCompleted, so subscribe before calling.
        ''' </summary>
        Public Overloads Sub PedirContaAsync(ByVal numeroMesa As Integer, ByVal receiver As String, ByVal senha As String, ByVal userState As Object)
            If (Me.onBeginPedirContaDelegate Is Nothing) Then
                Me.onBeginPedirContaDelegate = AddressOf Me.OnBeginPedirConta
            End If
            If (Me.onEndPedirContaDelegate Is Nothing) Then
                Me.onEndPedirContaDelegate = AddressOf Me.OnEndPedirConta
            End If
            If (Me.onPedirContaCompletedDelegate Is Nothing) Then
                Me.onPedirContaCompletedDelegate = AddressOf Me.OnPedirContaCompleted
            End If
            ' The element order here is the contract that OnBeginPedirConta relies on when it
            ' unpacks the values.
            MyBase.InvokeAsync(Me.onBeginPedirContaDelegate, New Object() {numeroMesa, receiver, senha}, Me.onEndPedirContaDelegate, Me.onPedirContaCompletedDelegate, userState)
        End Sub
        
        Public Sub PedirContaResult(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String) Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.PedirContaResult
            ' Request-reply Sub: it waits for the service's reply even though no value comes back.
            MyBase.Channel.PedirContaResult(conta, ex, sender, senha)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginPedirContaResult(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.BeginPedirContaResult
            ' Forwards the four values unchanged to the channel's Begin method.
            Return MyBase.Channel.BeginPedirContaResult(conta, ex, sender, senha, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Sub EndPedirContaResult(ByVal result As System.IAsyncResult) Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.EndPedirContaResult
            ' Completes the exchange and rethrows any fault; there is no result to return.
            MyBase.Channel.EndPedirContaResult(result)
        End Sub
        
        ''' <summary>
        ''' Expects four values in the order built by PedirContaResultAsync: Conta,
        ''' ServicoIntegracaoException, sender and senha. A Nothing element passes through CType as
        ''' Nothing.
        ''' </summary>
        Private Function OnBeginPedirContaResult(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim valorConta As Conta = CType(inValues(0),Conta)
            Dim ex As ServicoIntegracaoException = CType(inValues(1),ServicoIntegracaoException)
            Dim sender As String = CType(inValues(2),String)
            Dim senha As String = CType(inValues(3),String)
            Return Me.BeginPedirContaResult(valorConta, ex, sender, senha, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns Nothing because the operation has no outputs. OnPedirContaResultCompleted never
        ''' reads Results, so this is harmless.
        ''' </summary>
        Private Function OnEndPedirContaResult(ByVal result As System.IAsyncResult) As Object()
            Me.EndPedirContaResult(result)
            Return Nothing
        End Function
        
        ''' <summary>
        ''' With no subscriber to PedirContaResultCompleted, a failure of this call goes unseen.
        ''' </summary>
        Private Sub OnPedirContaResultCompleted(ByVal state As Object)
            If (Not (Me.PedirContaResultCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs)
                ' Only the error, cancellation flag and user state are forwarded, because there is
                ' no result to report.
                RaiseEvent PedirContaResultCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub PedirContaResultAsync(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String)
            Me.PedirContaResultAsync(conta, ex, sender, senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the delegates on first use and then starts the call through InvokeAsync without
        ''' blocking.
        ''' </summary>
        Public Overloads Sub PedirContaResultAsync(ByVal conta As Conta, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal userState As Object)
            If (Me.onBeginPedirContaResultDelegate Is Nothing) Then
                Me.onBeginPedirContaResultDelegate = AddressOf Me.OnBeginPedirContaResult
            End If
            If (Me.onEndPedirContaResultDelegate Is Nothing) Then
                Me.onEndPedirContaResultDelegate = AddressOf Me.OnEndPedirContaResult
            End If
            If (Me.onPedirContaResultCompletedDelegate Is Nothing) Then
                Me.onPedirContaResultCompletedDelegate = AddressOf Me.OnPedirContaResultCompleted
            End If
            ' Four elements in the order that OnBeginPedirContaResult unpacks them.
            MyBase.InvokeAsync(Me.onBeginPedirContaResultDelegate, New Object() {conta, ex, sender, senha}, Me.onEndPedirContaResultDelegate, Me.onPedirContaResultCompletedDelegate, userState)
        End Sub
        
        Public Function RealizarPagamentoPdv(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String) As ComprovantePagamento Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.RealizarPagamentoPdv
            ' Blocks until the ComprovantePagamento reply arrives; faults surface as exceptions
            ' here.
            Return MyBase.Channel.RealizarPagamentoPdv(dadosPagamento, receiver, senha)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginRealizarPagamentoPdv(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.BeginRealizarPagamentoPdv
            ' Begin half of the payment call, handed straight to the channel.
            Return MyBase.Channel.BeginRealizarPagamentoPdv(dadosPagamento, receiver, senha, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function EndRealizarPagamentoPdv(ByVal result As System.IAsyncResult) As ComprovantePagamento Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.EndRealizarPagamentoPdv
            ' Returns the ComprovantePagamento for the matching Begin call.
            Return MyBase.Channel.EndRealizarPagamentoPdv(result)
        End Function
        
        ''' <summary>
        ''' Unpacks DadosPagamento, receiver and senha from indexes 0 to 2. The order must match
        ''' RealizarPagamentoPdvAsync.
        ''' </summary>
        Private Function OnBeginRealizarPagamentoPdv(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim dados As DadosPagamento = CType(inValues(0),DadosPagamento)
            Dim receiver As String = CType(inValues(1),String)
            Dim senha As String = CType(inValues(2),String)
            Return Me.BeginRealizarPagamentoPdv(dados, receiver, senha, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' One-element array holding the ComprovantePagamento; it becomes e.Results for the event
        ''' args.
        ''' </summary>
        Private Function OnEndRealizarPagamentoPdv(ByVal result As System.IAsyncResult) As Object()
            Dim retVal As ComprovantePagamento = Me.EndRealizarPagamentoPdv(result)
            Return New Object() {retVal}
        End Function
        
        ''' <summary>
        ''' Raises RealizarPagamentoPdvCompleted only if there is a subscriber; otherwise the
        ''' receipt or error is discarded.
        ''' </summary>
        Private Sub OnRealizarPagamentoPdvCompleted(ByVal state As Object)
            If (Not (Me.RealizarPagamentoPdvCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs)
                RaiseEvent RealizarPagamentoPdvCompleted(Me, New RealizarPagamentoPdvCompletedEventArgs(e.Results, e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub RealizarPagamentoPdvAsync(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String)
            Me.RealizarPagamentoPdvAsync(dadosPagamento, receiver, senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns immediately; the receipt is delivered only through
        ''' RealizarPagamentoPdvCompleted.
        ''' </summary>
        Public Overloads Sub RealizarPagamentoPdvAsync(ByVal dadosPagamento As DadosPagamento, ByVal receiver As String, ByVal senha As String, ByVal userState As Object)
            If (Me.onBeginRealizarPagamentoPdvDelegate Is Nothing) Then
                Me.onBeginRealizarPagamentoPdvDelegate = AddressOf Me.OnBeginRealizarPagamentoPdv
            End If
            If (Me.onEndRealizarPagamentoPdvDelegate Is Nothing) Then
                Me.onEndRealizarPagamentoPdvDelegate = AddressOf Me.OnEndRealizarPagamentoPdv
            End If
            If (Me.onRealizarPagamentoPdvCompletedDelegate Is Nothing) Then
                Me.onRealizarPagamentoPdvCompletedDelegate = AddressOf Me.OnRealizarPagamentoPdvCompleted
            End If
            ' Packs the three values in the order that OnBeginRealizarPagamentoPdv reads them.
            MyBase.InvokeAsync(Me.onBeginRealizarPagamentoPdvDelegate, New Object() {dadosPagamento, receiver, senha}, Me.onEndRealizarPagamentoPdvDelegate, Me.onRealizarPagamentoPdvCompletedDelegate, userState)
        End Sub
        
        Public Sub RealizarPagamentoPdvResult(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String) Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.RealizarPagamentoPdvResult
            ' Sends the receipt and exception back with the sender, waiting for the service's
            ' reply.
            MyBase.Channel.RealizarPagamentoPdvResult(comprovantePagamento, ex, sender, senha)
        End Sub
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Function BeginRealizarPagamentoPdvResult(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.BeginRealizarPagamentoPdvResult
            ' Forwards the four values and the callback state to the channel.
            Return MyBase.Channel.BeginRealizarPagamentoPdvResult(comprovantePagamento, ex, sender, senha, callback, asyncState)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Sub EndRealizarPagamentoPdvResult(ByVal result As System.IAsyncResult) Implements Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao.EndRealizarPagamentoPdvResult
            ' Finishes RealizarPagamentoPdvResult and rethrows any fault.
            MyBase.Channel.EndRealizarPagamentoPdvResult(result)
        End Sub
        
        ''' <summary>
        ''' Indexes 0 to 3 must follow the order used in RealizarPagamentoPdvResultAsync: receipt,
        ''' exception, sender and senha.
        ''' </summary>
        Private Function OnBeginRealizarPagamentoPdvResult(ByVal inValues() As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Dim comprovante As ComprovantePagamento = CType(inValues(0),ComprovantePagamento)
            Dim ex As ServicoIntegracaoException = CType(inValues(1),ServicoIntegracaoException)
            Dim sender As String = CType(inValues(2),String)
            Dim senha As String = CType(inValues(3),String)
            Return Me.BeginRealizarPagamentoPdvResult(comprovante, ex, sender, senha, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns Nothing, since the operation has no outputs and its Completed handler reads no
        ''' Results.
        ''' </summary>
        Private Function OnEndRealizarPagamentoPdvResult(ByVal result As System.IAsyncResult) As Object()
            Me.EndRealizarPagamentoPdvResult(result)
            Return Nothing
        End Function
        
        ''' <summary>
        ''' Like the other completion handlers, it does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnRealizarPagamentoPdvResultCompleted(ByVal state As Object)
            If (Not (Me.RealizarPagamentoPdvResultCompletedEvent) Is Nothing) Then
                Dim e As System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs = CType(state,System.ServiceModel.ClientBase(Of Gerenciador_de_ECF.ServiceIntegracao.IServiceIntegracao).InvokeAsyncCompletedEventArgs)
                RaiseEvent RealizarPagamentoPdvResultCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(e.Error, e.Cancelled, e.UserState))
            End If
        End Sub
        
        Public Overloads Sub RealizarPagamentoPdvResultAsync(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String)
            Me.RealizarPagamentoPdvResultAsync(comprovantePagamento, ex, sender, senha, Nothing)
        End Sub
        
        ''' <summary>
        ''' The last of the four event-based entry points; it follows the same lazy delegate setup
        ''' and non-blocking InvokeAsync call as the others.
        ''' </summary>
        Public Overloads Sub RealizarPagamentoPdvResultAsync(ByVal comprovantePagamento As ComprovantePagamento, ByVal ex As ServicoIntegracaoException, ByVal sender As String, ByVal senha As String, ByVal userState As Object)
            If (Me.onBeginRealizarPagamentoPdvResultDelegate Is Nothing) Then
                Me.onBeginRealizarPagamentoPdvResultDelegate = AddressOf Me.OnBeginRealizarPagamentoPdvResult
            End If
            If (Me.onEndRealizarPagamentoPdvResultDelegate Is Nothing) Then
                Me.onEndRealizarPagamentoPdvResultDelegate = AddressOf Me.OnEndRealizarPagamentoPdvResult
            End If
            If (Me.onRealizarPagamentoPdvResultCompletedDelegate Is Nothing) Then
                Me.onRealizarPagamentoPdvResultCompletedDelegate = AddressOf Me.OnRealizarPagamentoPdvResultCompleted
            End If
            ' Element order here is what OnBeginRealizarPagamentoPdvResult depends on when it
            ' unpacks the values.
            MyBase.InvokeAsync(Me.onBeginRealizarPagamentoPdvResultDelegate, New Object() {comprovantePagamento, ex, sender, senha}, Me.onEndRealizarPagamentoPdvResultDelegate, Me.onRealizarPagamentoPdvResultCompletedDelegate, userState)
        End Sub
    End Class
End Namespace
