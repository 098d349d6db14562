' Declares the designer-side part of a form showing a customer's account details: name, code,
' external code, phone, limit and allowed total, plus a grid, button bars and menu items. The
' constructor runs InitializeComponent so the WithEvents fields below are set before use. Dispose
' releases the components container before the base form does its own cleanup.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress
Imports DevExpress.XtraEditors.Repository
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports ClassesSelleRioNet
Imports System.Drawing.Printing
Imports Stimulsoft.Report
Imports DevExpress.Export
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports Util
Imports TalraRel.FRM_Pagamento
Imports System.Data.SqlClient


Partial Public Class FRM_Conta_Corrente_Assinada
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This field initializer creates a payment form instance with every instance of this form,
    ''' before the constructor body calls InitializeComponent.
    ''' </summary>
    Private FRM1 As New FRM_Pagamento

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When disposing is False, as
        ' from a finalizer, they are left alone.
        If disposing Then
            ' The container can be Nothing, so it is checked before use.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in every case so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls. Assigning a new object to one of
    ''' these fields moves its handlers to that object.
    ''' </summary>
    Friend WithEvents PwBtOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtFim As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtNomeCliente As Controles.TextoNumerico
    Friend WithEvents lblNomeCliente As System.Windows.Forms.Label
    Friend WithEvents PowerButtonMenuItem4 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem5 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PowerButtonMenuItem6 As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents txtTotalPermitido As Controles.TextoNumerico
    Friend WithEvents lblTotalPermitido As System.Windows.Forms.Label
    Friend WithEvents PwBtImprimir As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PbMenuProcura As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCreditos As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbBarraSuperior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents txtLimite As Controles.TextoNumerico
    Friend WithEvents lblLimite As System.Windows.Forms.Label
    Friend WithEvents txtCodigo As Controles.TextoNumerico
    Friend WithEvents lblCodigo As System.Windows.Forms.Label
    Friend WithEvents PbBarraInferior As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents GroupBoxCliente As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigoExterno As Controles.TextoNumerico
    Friend WithEvents lblCodigoExterno As System.Windows.Forms.Label
    Friend WithEvents txtTelefone As Controles.TextoNumerico
    Friend WithEvents lblTelefone As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents PbMenuBloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDesbloquearContaAssinada As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView

End Class
