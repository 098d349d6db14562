' Declares the controls of a DevExpress XtraForm and manages its construction and disposal. The
' form shows a customer name, a limit, credits, permitted and outstanding totals, a list with
' code, name, quantity, cash-date and cash columns, and PowerTouch buttons with menu items for
' payments, cancellations, searches, credits and printing. The constructor builds everything
' through InitializeComponent, and Dispose releases the components container before handing off to
' the base form.
Imports System.Web
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Partial Public Class FRM_Controle_Pendura

    Inherits DevExpress.XtraEditors.XtraForm
    Public TipoTela As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets other code in the same assembly reach these controls, and WithEvents lets
    ''' methods attach to their events with Handles clauses.
    ''' </summary>
    Friend WithEvents PwBtOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents txtTotalPendurado As Controles.TextoNumerico
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents lblTotalPendurado As System.Windows.Forms.Label
    Friend WithEvents PwBtImprimir As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaNome As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaDataCaixa As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaCaixa As System.Windows.Forms.ColumnHeader
    Friend WithEvents PbMenuPagamento As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuPagamentoPorTipo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancela As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuElimina As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuProcura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCreditos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaCreditos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeSelecionadas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeTodas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuImprimeListagemGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemPendenciasCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemProdutosCliente As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuListagemProdutosGeral As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents txtCreditos As Controles.TextoNumerico
    Friend WithEvents lblCreditos As System.Windows.Forms.Label

    ''' <summary>
    ''' The control fields above stay Nothing until InitializeComponent runs, because nothing else
    ''' in this class assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposing is True only for an explicit Dispose call, not for finalization, so managed
        ' components are released only in that case.
        If disposing Then
            ' The container can be Nothing if no component was ever added to it, and this check
            ' avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs whatever the value of disposing, so the base form always releases its own
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
