' Client proxy for a SOAP sales-reporting web service with two operations, daily and weekly, each
' taking one string and returning one string. Each operation can be called three ways:
' synchronously through Invoke, through a Begin/End pair, or through an Async method that raises a
' Completed event. All three paths pack the payload into a one-element object array, tagged with
' the operation name, and read the string reply from element 0. Url and UseDefaultCredentials
' share a private flag, which decides whether changing the endpoint clears default credentials.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Diagnostics

Namespace ClassesMisterChefNet.com.ixmenix.socket.scr
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="https://www.ixmenix.com/peldara/sales")>  _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first async call and reused for every call after that.
        ''' </summary>
        Private ReportDailySalesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Weekly counterpart of the daily callback field, created lazily in ReportWeeklySalesAsync
        ''' and reused afterwards.
        ''' </summary>
        Private ReportWeeklySalesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether a caller set UseDefaultCredentials, so that a later Url change does not
        ''' override that choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' This address uses https with no explicit port, so Uri reports port 443 and a host
            ' other than localhost. IsLocalFileSystemWebService therefore returns false and the
            ' Else branch runs.
            Me.Url = "https://scr.socket.ixmenix.com/webservices/misterchefsales/service.asmx"
            ' Default credentials are switched on only for a local endpoint. For the fixed remote
            ' address they stay off, and the flag is set so that later Url changes leave them as
            ' they are.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because these members are Shadows rather than overrides, the logic runs only when the
        ''' object is used through this Service type. Code that sets Url through a base-class
        ''' reference goes straight to the base property.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are cleared only when moving from a local endpoint to a
                ' non-local one, and only if no caller set them explicitly.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above must read the old MyBase.Url before this assignment replaces it;
                ' otherwise both calls would test the new value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this logic is bypassed when the property is set through a base-class
        ''' reference.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Nothing shown resets the flag to false, so the constructor's local-endpoint
                ' branch is the only place it is false.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event ReportDailySalesCompleted As ReportDailySalesCompletedEventHandler
        
        Public Event ReportWeeklySalesCompleted As ReportWeeklySalesCompletedEventHandler
        
        ''' <summary>
        ''' The operation name passed to Invoke must match this method's name, because the framework
        ''' reads this attribute from the calling method to build the SOAP action and namespaces.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.ixmenix.com/peldara/sales/ReportDailySales", RequestNamespace:="https://www.ixmenix.com/peldara/sales", ResponseNamespace:="https://www.ixmenix.com/peldara/sales", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportDailySales(ByVal DailySalesData As String) As String
            ' The wrapped response carries a single string, which is read from the first result
            ' slot.
            Dim results() As Object = Me.Invoke("ReportDailySales", New Object() {DailySalesData})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The returned IAsyncResult must later be passed to EndReportDailySales, which is where
        ''' the reply string, or the call's error, comes back.
        ''' </summary>
        Public Function BeginReportDailySales(ByVal DailySalesData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ReportDailySales", New Object() {DailySalesData}, callback, asyncState)
        End Function
        
        Public Function EndReportDailySales(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke blocks until the call finishes and rethrows any failure, so the cast only
            ' runs on a successful reply.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Such a call cannot be singled out later by a CancelAsync
        ''' that uses a distinct state object.
        ''' </summary>
        Public Overloads Sub ReportDailySalesAsync(ByVal DailySalesData As String)
            Me.ReportDailySalesAsync(DailySalesData, Nothing)
        End Sub
        
        Public Overloads Sub ReportDailySalesAsync(ByVal DailySalesData As String, ByVal userState As Object)
            ' One delegate instance is built on the first async call and shared by every later
            ' ReportDailySalesAsync call.
            If (Me.ReportDailySalesOperationCompleted Is Nothing) Then
                Me.ReportDailySalesOperationCompleted = AddressOf Me.OnReportDailySalesOperationCompleted
            End If
            ' When the call ends, the framework invokes the stored callback with an
            ' InvokeCompletedEventArgs, which OnReportDailySalesOperationCompleted then
            ' repackages.
            Me.InvokeAsync("ReportDailySales", New Object() {DailySalesData}, Me.ReportDailySalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnReportDailySalesOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the result is dropped, including any error.
            If (Not (Me.ReportDailySalesCompletedEvent) Is Nothing) Then
                ' The cast relies on arg always being the InvokeCompletedEventArgs that
                ' InvokeAsync supplies to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array and the error, cancel flag and user state are forwarded
                ' unchanged. Unpacking happens only when a handler reads Result.
                RaiseEvent ReportDailySalesCompleted(Me, New ReportDailySalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped-literal binding as the daily call. Only the action URI and the operation
        ''' name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://www.ixmenix.com/peldara/sales/ReportWeeklySales", RequestNamespace:="https://www.ixmenix.com/peldara/sales", ResponseNamespace:="https://www.ixmenix.com/peldara/sales", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportWeeklySales(ByVal WeeklySalesData As String) As String
            Dim results() As Object = Me.Invoke("ReportWeeklySales", New Object() {WeeklySalesData})
            Return CType(results(0),String)
        End Function
        
        Public Function BeginReportWeeklySales(ByVal WeeklySalesData As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Results are collected with EndReportWeeklySales using the returned IAsyncResult.
            Return Me.BeginInvoke("ReportWeeklySales", New Object() {WeeklySalesData}, callback, asyncState)
        End Function
        
        Public Function EndReportWeeklySales(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReportWeeklySalesAsync(ByVal WeeklySalesData As String)
            ' Delegates with a Nothing userState, the same as the daily overload.
            Me.ReportWeeklySalesAsync(WeeklySalesData, Nothing)
        End Sub
        
        Public Overloads Sub ReportWeeklySalesAsync(ByVal WeeklySalesData As String, ByVal userState As Object)
            If (Me.ReportWeeklySalesOperationCompleted Is Nothing) Then
                Me.ReportWeeklySalesOperationCompleted = AddressOf Me.OnReportWeeklySalesOperationCompleted
            End If
            ' The shared weekly callback receives the completion and raises
            ' ReportWeeklySalesCompleted.
            Me.InvokeAsync("ReportWeeklySales", New Object() {WeeklySalesData}, Me.ReportWeeklySalesOperationCompleted, userState)
        End Sub
        
        Private Sub OnReportWeeklySalesOperationCompleted(ByVal arg As Object)
            ' As with the daily call, the outcome is discarded when no handler is attached.
            If (Not (Me.ReportWeeklySalesCompletedEvent) Is Nothing) Then
                ' arg comes from InvokeAsync, so the cast to InvokeCompletedEventArgs holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportWeeklySalesCompleted(Me, New ReportWeeklySalesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the pending call that was started with this same userState.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Matches on the userState object given to ReportDailySalesAsync or
            ' ReportWeeklySalesAsync.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportDailySalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the response array as handed over by OnReportDailySalesOperationCompleted. Element
        ''' 0 is the reply string.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' Reading Result rethrows the call's error, or throws if the call was cancelled,
                ' instead of returning a value.
                Me.RaiseExceptionIfNecessary
                ' This line runs only after RaiseExceptionIfNecessary has passed, meaning the call
                ' succeeded and was not cancelled.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReportWeeklySalesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Response array for the weekly call, read through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is kept as given, to be unpacked only when Result is read.
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' As with the daily result, reading this throws when the call failed or was
                ' cancelled.
                Me.RaiseExceptionIfNecessary
                ' Reached only for a successful, uncancelled call. Element 0 carries the weekly
                ' reply string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
