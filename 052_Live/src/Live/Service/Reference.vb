' Defines the client side of a SOAP service with three operations. The first runs a query text and
' returns a DataSet. The second sends a DataSet of receipt records with a serial number,
' credentials and version data, and returns a success flag. The third transforms a text in one of
' two directions chosen by a flag. LiveSoap is the contract that maps each method to a SOAP
' action, and LiveSoapClient implements it by passing every call to the channel that ClientBase
' builds from the binding and address given to its constructor.
Option Strict On
Option Explicit On


Namespace Live.Service
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger skip over these members. Each instance owns one
    ''' channel, which ClientBase opens on first use, so the caller should close or abort the client
    ''' when finished with it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class LiveSoapClient
        Inherits System.ServiceModel.ClientBase(Of Global.Live.Live.Service.LiveSoap)
        Implements Global.Live.Live.Service.LiveSoap
        
        ''' <summary>
        ''' Takes the endpoint from the application configuration whose contract matches LiveSoap's
        ''' configuration name, and fails if the configuration holds none or more than one such
        ''' endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The remote address replaces the address of the named endpoint configuration while its
        ''' binding is kept.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely from the given binding and address, with no lookup in the
        ''' configuration file.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Each operation blocks until the reply arrives, and a SOAP fault or transport error
        ''' reaches the caller as an exception thrown from the channel.
        ''' </summary>
        Public Function RetonaConsulta(ByVal QueryCMD As String) As System.Data.DataSet Implements Global.Live.Live.Service.LiveSoap.RetonaConsulta
            Return MyBase.Channel.RetonaConsulta(QueryCMD)
        End Function
        
        Public Function TablesCupomGeral(ByVal dsC As System.Data.DataSet, ByVal NumeroSerie As String, ByVal CupomDel As Boolean, ByVal User_Live As String, ByVal Pass_Live As String, ByVal Version_Live As String, ByVal Release_Live As String, ByVal itemLoja As String) As Boolean Implements Global.Live.Live.Service.LiveSoap.TablesCupomGeral
            Return MyBase.Channel.TablesCupomGeral(dsC, NumeroSerie, CupomDel, User_Live, Pass_Live, Version_Live, Release_Live, itemLoja)
        End Function
        
        Public Function RetonaCripto(ByVal TextoCripto As String, ByVal emCripto As Boolean) As String Implements Global.Live.Live.Service.LiveSoap.RetonaCripto
            Return MyBase.Channel.RetonaCripto(TextoCripto, emCripto)
        End Function
    End Class
    
    ''' <summary>
    ''' The configuration name is the key that the configuration-based constructors look up.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="http://tempuri.org/ServiceLive/Live", ConfigurationName:="Live.Service.LiveSoap"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface LiveSoap
        
        ''' <summary>
        ''' A ReplyAction of an asterisk accepts a reply with any action, and the XmlSerializer
        ''' format also governs how faults are read.
        ''' </summary>
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true),  _
         System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ServiceLive/Live/RetonaConsulta", ReplyAction:="*")>  _
        Function RetonaConsulta(ByVal QueryCMD As String) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ServiceLive/Live/TablesCupomGeral", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function TablesCupomGeral(ByVal dsC As System.Data.DataSet, ByVal NumeroSerie As String, ByVal CupomDel As Boolean, ByVal User_Live As String, ByVal Pass_Live As String, ByVal Version_Live As String, ByVal Release_Live As String, ByVal itemLoja As String) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/ServiceLive/Live/RetonaCripto", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function RetonaCripto(ByVal TextoCripto As String, ByVal emCripto As Boolean) As String
    End Interface
    
End Namespace
