' Carries the outcome of asynchronous web-service calls to the code that started them, with one
' event-argument class per operation and one handler delegate per class. Each class receives the
' raw reply array, the error, the cancellation flag and the caller's state token together. It
' exposes the first reply element as a typed Result. Reading Result first checks the inherited
' error and cancellation state, so a failed or cancelled call throws instead of returning a value.
' Handlers receive these objects through the matching delegate signatures declared at the end.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Importa_Caixa_Net.ServicoSiteTELSAREX
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw reply values for the call; only element 0 is ever read, and it holds the operation's
        ''' return value.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in the same assembly can build these arguments, so consumers can read them but
        ''' never create them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the exception, cancellation flag and state token, and exposes
            ' them as Error, Cancelled and UserState.
            MyBase.New(exception, cancelled, userState)
            ' The array is stored as given, without a check; a Nothing or empty array fails only
            ' when Result is read.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. The reply array is then never
                ' touched, so a failure surfaces as that exception and not as a cast or index
                ' error.
                Me.RaiseExceptionIfNecessary
                ' Visual Basic's CType from Object turns a Nothing element into a Nothing string,
                ' and a non-string value into its text. A Nothing or empty array throws here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AutenticaSistemaMisterChefNovoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Shares the constructor contract of the class above: the arguments are built only inside
        ''' the assembly, and the array is kept unchecked.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error is checked before cancellation, so a call that both failed and was
                ' cancelled reports the wrapped error.
                Me.RaiseExceptionIfNecessary
                ' Returns the first reply element as text; any further elements in the array are
                ' ignored.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConsultaLicencaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The state token passed here is whatever the caller attached when it started the call,
        ''' which lets one handler tell concurrent calls apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against reading a reply from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Reads element 0 as a string, so a reply of {"abc"} yields "abc".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class RetornaHistoricoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply array for lazy conversion in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Same guard as the other classes: a failure throws here, before the array is
                ' read.
                Me.RaiseExceptionIfNecessary
                ' The text reply is returned exactly as received, with no trimming or parsing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GravaHistoricoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction contract, but the reply value here is read as a Boolean.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Must run before the cast so that a failed call cannot look like a plain False.
                Me.RaiseExceptionIfNecessary
                ' CType to Boolean maps a Nothing element to False. So {True} gives True, while
                ' {Nothing} gives False, the same as a real False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Retorna_SelecaoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction contract, but the reply element is expected to hold a DataSet.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws on error or cancellation, so a handler never receives a partial DataSet.
                Me.RaiseExceptionIfNecessary
                ' A cast to a reference type: Nothing stays Nothing, and an element that is not a
                ' DataSet raises InvalidCastException. The DataSet is returned as stored, so
                ' changes a handler makes are seen by any other code that reads Result.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LiberaValidacaoSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Same construction contract as the other string-result classes.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Guard against reading a reply from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as text; a Nothing element gives Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ConverteSistemaMisterChefCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Stores the reply array as given for later reading through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A failed or cancelled call throws here, so callers should check Error or
                ' Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to a string with Visual Basic rules, so a numeric reply of 5
                ' would read as "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AutenticaSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub AutenticaSistemaMisterChefNovoCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ConsultaLicencaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLicencaMisterChefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub RetornaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHistoricoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub GravaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As GravaHistoricoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Retorna_SelecaoCompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_SelecaoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub LiberaValidacaoSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As LiberaValidacaoSistemaMisterChefCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub ConverteSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConverteSistemaMisterChefCompletedEventArgs)
    
End Namespace
