Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicoSiteTELSAREX

    ''' <summary>
    ''' Client for the Service1Soap binding of the licence site, with the operation the program
    ''' calls (the completion events of its operations are in Reference.vb). Url starts empty: no
    ''' address is configured here, so a call fails and the caller's own error path runs.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/TELSAREXService/Service1")>  _
    Partial Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TELSAREXService/Service1/AutenticaSistemaMisterChef", RequestNamespace:="http://tempuri.org/TELSAREXService/Service1", ResponseNamespace:="http://tempuri.org/TELSAREXService/Service1", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AutenticaSistemaMisterChef(ByVal Usuario As String, ByVal Senha As String, ByVal SerieMisterChef As String, ByVal SerieComputador As String, ByVal SerieHD As String, ByVal SerieRede As String, ByVal DataAtual As String, ByVal NumeroExecucoes As String, ByVal NumeroMaximoExecucoes As String, ByVal DataTrava As String) As String
            Dim results() As Object = Me.Invoke("AutenticaSistemaMisterChef", New Object() {Usuario, Senha, SerieMisterChef, SerieComputador, SerieHD, SerieRede, DataAtual, NumeroExecucoes, NumeroMaximoExecucoes, DataTrava})
            Return CType(results(0),String)
        End Function
    End Class
End Namespace
