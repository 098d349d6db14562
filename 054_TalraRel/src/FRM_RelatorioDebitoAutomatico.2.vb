Imports Microsoft.VisualBasic
Imports System
Imports System.Data.SqlClient
Imports System.IO.StringWriter
Imports System.ComponentModel

Partial Public Class FRM_RelatorioDebitoAutomatico
    Inherits DevExpress.XtraEditors.XtraForm

    Private ExpandirLojas As Boolean = True
    Private MarcarTodos As Boolean = True
    Private MarcarTodos2 As Boolean = True
    Private InicioTela As Boolean = False
    Private NumeroLojasSelecionadas As Integer = 0
    Private SelecionouLojas As Boolean = False
    ''' <summary>
    ''' Dim at class level declares Private fields. These start as empty strings rather than
    ''' Nothing, so string operations on them before any selection never meet a null reference.
    ''' </summary>
    Dim SelecaoLojasC As String = ""
    Dim SelecaoLojas As String = ""
    Dim SelecaoContas As String = ""
    Dim SelecaoAgencias As String = ""

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, never from the finalizer
        ' path, where they may already have been collected.
        If disposing Then
            ' The container stays Nothing when the form owns no container-managed components, so
            ' it is tested before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form's own handle and child controls are always
        ' released; leaving it out would leak them.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Dim regKey As String = "DevExpress\XtraGrid\Layouts\MainLayout"


End Class
