Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel

Namespace ServicoSiteTELSAREX

    ''' <summary>
    ''' The licence site's Service1Soap client under its first web reference: the same operations as
    ''' the alternative reference (ServicoSiteTELSAREX_Alternativo/Service1.vb), at the address of
    ''' its own setting (Configuracoes_ServicoSiteTELSAREX_Service1).
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/TELSAREXService/Service1")>  _
    Public Class Service1
        Inherits ServicoSiteTELSAREX_Alternativo.Service1

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.Configuracoes_ServicoSiteTELSAREX_Service1
        End Sub
    End Class

    ''' <summary>The Completed events of the proxy's asynchronous calls (one per operation).</summary>
    Public Delegate Sub AutenticaSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefCompletedEventArgs)

    Public Delegate Sub AutenticaSistemaMisterChefNovoCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovoCompletedEventArgs)

    Public Delegate Sub AutenticaSistemaMisterChefNovo1CompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovo1CompletedEventArgs)

    Public Delegate Sub AutenticaSistemaMisterChefNovoHashCompletedEventHandler(ByVal sender As Object, ByVal e As AutenticaSistemaMisterChefNovoHashCompletedEventArgs)

    Public Delegate Sub ConsultaLicencaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaLicencaMisterChefCompletedEventArgs)

    Public Delegate Sub GetPafPerfilCompletedEventHandler(ByVal sender As Object, ByVal e As GetPafPerfilCompletedEventArgs)

    Public Delegate Sub RetornaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHistoricoCompletedEventArgs)

    Public Delegate Sub GravaHistoricoCompletedEventHandler(ByVal sender As Object, ByVal e As GravaHistoricoCompletedEventArgs)

    Public Delegate Sub Retorna_SelecaoCompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_SelecaoCompletedEventArgs)

    Public Delegate Sub LiberaValidacaoSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As LiberaValidacaoSistemaMisterChefCompletedEventArgs)

    Public Delegate Sub ConverteSistemaMisterChefCompletedEventHandler(ByVal sender As Object, ByVal e As ConverteSistemaMisterChefCompletedEventArgs)

    Public Delegate Sub VerificaLicenciamentoNFCeCompletedEventHandler(ByVal sender As Object, ByVal e As VerificaLicenciamentoNFCeCompletedEventArgs)

    Public Delegate Sub GravarLogSistemaCompletedEventHandler(ByVal sender As Object, ByVal e As GravarLogSistemaCompletedEventArgs)

    Public Delegate Sub RetornaHashAssinaturaCompletedEventHandler(ByVal sender As Object, ByVal e As RetornaHashAssinaturaCompletedEventArgs)
End Namespace
