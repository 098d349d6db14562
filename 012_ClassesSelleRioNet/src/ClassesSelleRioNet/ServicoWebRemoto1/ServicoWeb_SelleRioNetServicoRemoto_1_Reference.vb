' Declares delegates that handle the completion events of asynchronous remote web service calls.
' Each one takes the sender and a typed event-args object for its call. Option Strict On rejects
' implicit narrowing conversions and late binding, and Option Explicit On requires every variable
' to be declared.
Option Strict On
Option Explicit On


Namespace ClassesMisterChefNet.ServicoWebRemoto1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Retorna_SelecaoCompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_SelecaoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Retorna_Selecao_1_18CompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_Selecao_1_18CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub Retorna_Selecao_Fotos_1_24CompletedEventHandler(ByVal sender As Object, ByVal e As Retorna_Selecao_Fotos_1_24CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
    Public Delegate Sub TestaHDCompletedEventHandler(ByVal sender As Object, ByVal e As TestaHDCompletedEventArgs)
    
End Namespace
