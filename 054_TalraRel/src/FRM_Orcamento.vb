' Declares one part of a DevExpress form: the controls it holds, the private state its other
' partial parts read and change, a constructor that builds the controls, and a Dispose override
' that releases the component container before the base form cleans up. Because the control fields
' are WithEvents, handlers elsewhere in the class can attach to them with Handles clauses. Every
' state field starts at its type's default value.
Imports System.Data.SqlClient
Imports ClassesMisterChefNet

Imports TecladoTouch
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XlsReport.Model

Imports System.Security.Cryptography
Imports DevExpress.Utils
Imports RenroNex



Partial Public Class FRM_Orcamento
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them, so no handler or
    ''' method may touch them before the constructor finishes.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtInputDado As Controles.TextoNumerico
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PControl_Cliente As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIdentificadorNumero As System.Windows.Forms.Label
    Friend WithEvents lblIdentificacaoEstado As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNome As Controles.TextoNumerico
    Friend WithEvents txtEndereco As Controles.TextoNumerico
    Friend WithEvents txtComplemento As Controles.TextoNumerico
    Friend WithEvents txtNumero As Controles.TextoNumerico
    Friend WithEvents txtBairro As Controles.TextoNumerico
    Friend WithEvents txtUF As Controles.TextoNumerico
    Friend WithEvents txtObservacao As Controles.TextoNumerico
    Friend WithEvents lstProduto As System.Windows.Forms.ListView
    Friend WithEvents ColumnCodigo As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Protected instead of Friend, so derived forms can reach this column but other code in the
    ''' assembly cannot.
    ''' </summary>
    Protected WithEvents ColunaProduto As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaQtde As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPreco As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValor As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaPercentDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaValorDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColunaTipoNota As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless its SynchronizingObject
    ''' is set, so handlers that update controls need that setting or must marshal back to the UI
    ''' thread.
    ''' </summary>
    Friend WithEvents timer_Orcamento As System.Timers.Timer
    Friend WithEvents txtCidade As Controles.TextoNumerico
    Friend WithEvents cbTipoNota As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblNumPedido As System.Windows.Forms.Label
    Friend WithEvents lblEstadoPedido As System.Windows.Forms.Label
    Friend WithEvents Sequencial As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ColumnCancelado As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnTipoNotaId As System.Windows.Forms.ColumnHeader
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl

    ''' <summary>
    ''' The field shares its type's name, which Visual Basic allows; inside the class the bare name
    ''' refers to the field.
    ''' </summary>
    Private TipoBuscaCliente As TipoBuscaCliente
    Private AllowClose As Boolean
    Private OrcamentoAtual As Orcamento
    Private ItemAtual As ItemOrcamento
    Private codigoLoja As String
    Private ArmazenaPromotor As String
    Private ArmazenaPesavel As Boolean
    Private ArmazenaQtdeMaxima As String
    Private ArmazenaVendaFracionada As Boolean
    Private AcaoUsuario As Integer
    Private OrcamentoOperacao As Integer
    Private Status As Integer
    ''' <summary>
    ''' The explicit False matches the Boolean default and is kept only for readability.
    ''' </summary>
    Private ImpressoECF As Boolean = False
    Public FormCalled As MovimentoUtil.FormCalled
    Private carregouForm As Boolean = False
    Private estoqueOnlineTemp As Boolean = False
    ''' <summary>
    ''' Dim at class level declares a Private field, like its neighbours.
    ''' </summary>
    Dim PortaAberta As Boolean
    Private Telefone_Bina As String

    ''' <summary>
    ''' InitializeComponent must run first, because it creates and wires every control declared
    ''' above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer component needed a container, so the check
        ' prevents a NullReferenceException; on the finalizer path (disposing False) managed
        ' objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, so the form's handle and child controls are released even
        ' when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
