' Delegates that handle completion of the asynchronous daily and weekly sales report web calls.
' Each receives the sender and a typed result-arguments object.
Option Strict On
Option Explicit On


Namespace ClassesMisterChefNet.com.ixmenix.socket.scr
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReportDailySalesCompletedEventHandler(ByVal sender As Object, ByVal e As ReportDailySalesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReportWeeklySalesCompletedEventHandler(ByVal sender As Object, ByVal e As ReportWeeklySalesCompletedEventArgs)
    
End Namespace
