' Declares two label controls, a wait handle shared by every instance of the form, and properties
' for two flags and two sale identifiers; each property only reads or writes its value directly,
' with no checks or side effects.
Imports ClassesMisterChefNet
Imports EmissorEletronico
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports Controles
Imports System.Data.SqlClient
Imports MenuPAF
Imports ProcPAF
Imports MisterChefPreVendaWebNet
Imports Vintasoft.Twain
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports RenbeTia
Imports Stimulsoft.Base
Imports Fidelidade
Imports RalreTix.Models
Imports RenroNex
Imports System.Threading
Imports IntegracaoSocioTorcedor
Imports BellaTo
Imports ElroTor
Imports ElroTor.SATs
Imports System.Runtime.InteropServices
Imports ElroTor.Retorno
Partial Public Class FRM_Vendas_Entrega
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents lblOperacoes As DevExpress.XtraEditors.LabelControl
    Public WithEvents lblExibicao As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Shared, so all open forms use one handle; it starts unsignaled, so WaitOne blocks until Set
    ''' is called, and it stays signaled until Reset.
    ''' </summary>
    Private Shared mre As New System.Threading.ManualResetEvent(False)

    Public Property GuidVendaGravar As Guid

    Public Property ProcessandoCupom() As Boolean
        Set(ByVal value As Boolean)
            _processandoCupom = value
        End Set
        Get
            Return _processandoCupom
        End Get
    End Property

    Public Property ModoContingencia() As Boolean
        Set(ByVal value As Boolean)
            _ModoContingencia = value
        End Set
        Get
            Return _ModoContingencia
        End Get
    End Property

    ''' <summary>
    ''' Typed GUIDVenda, unlike GuidVendaGravar, which holds a plain Guid; the two are separate
    ''' values.
    ''' </summary>
    Public Property GuidVenda() As GUIDVenda
        Set(ByVal value As GUIDVenda)
            _GuidVenda = value
        End Set
        Get
            Return _GuidVenda
        End Get
    End Property

End Class
