' Holds the form's per-instance fields, construction and disposal: the constructor stores the
' given helper before building the controls, and disposal releases the component container before
' the base form.
Imports ClassesSelleRioNet
Imports System.windows.forms
Imports DLL = ElroTor
Imports Stimulsoft.Controls

Partial Public Class FRM_Configuracoes_SAT
    Inherits System.Windows.Forms.Form

    Dim ModeloPadraoAnterior As Integer = 0
    Dim ModeloAuxiliarAnterior As Integer = 0
    Dim ComSEG As New ClassesSelleRioNet.ClasseSegurancaInterna
    Private pathLogo As String = ""
    Dim UsarSite As New ServicoSiteTELSAREX.Service1
    Dim UsarSite_Alternativo As New ServicoSiteTELSAREX_Alternativo.Service1


    Sub New(ByVal _comCls As ClasseFuncoesGerais)
        ComCLS = _comCls
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, not during finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
