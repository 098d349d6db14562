' Holds the form's working state in fields, builds its designer controls in the constructor and,
' on disposal, releases the designer component container before the base form cleans up.
Imports MisterChefEmissorNotaeCupom
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports RenroNex
Imports ProcPAF
Imports DevExpress.Utils
Imports CalendarioMisterChefNet
Imports RenbeTia.Gerenciador
Imports BellaTo
Imports DevExpress.Data
Imports TalraRel.Controles
Imports TalraRel.ReservaCarrinho
Imports MisterChefClass.CustomException
Imports ElroTor
Imports TalraRel.DAV
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports TalraRel.ITP

Partial Public Class FRM_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variaveis"

    Dim TipoBuscaCliente As TipoBuscaCliente
    Dim AllowClose As Boolean
    Dim PedidoAtual As Pedido

    Dim ItemAtual As ItemPedido
    Dim cepCliente As String

    Private codigoLoja As String

    Dim ArmazenaPromotor As String
    Dim ArmazenaPesavel As Boolean
    Dim ArmazenaQtdeMaxima As String

    Dim ArmazenaVendaFracionada As Boolean
    Dim AcaoUsuario As Integer

    Dim PedidoOperacao As UsuarioImputPedido
    Dim Status As Integer
    ''' <summary>
    ''' Explicitly starts False, the same as the Boolean default.
    ''' </summary>
    Dim ImpressoECF As Boolean = False

    Public FormCalled As MovimentoUtil.FormCalled
    Dim guidNfe As GUIDVenda
    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Private carregouForm As Boolean = False

    ''' <summary>
    ''' These delivery address fields start as empty strings rather than Nothing, so string
    ''' operations on them work before any value is assigned.
    ''' </summary>
    Dim bairroEntrega As String = ""
    Dim cidadeEntrega As String = ""
    Dim complementoEntrega As String = ""
    Dim enderecoEntrega As String = ""
    Dim numeroEntrega As String = ""
    Dim ufEntrega As String = ""
    Dim cepEntrega As String = ""

    Private pedidoRelatorio As Pedido

    Dim estoqueOnlineTemp As Boolean = False
    Dim PortaAberta As Boolean
    Dim Telefone_Bina As String
    ''' <summary>
    ''' Created along with the form, so the list exists as soon as the instance does.
    ''' </summary>
    Dim prioritListNfe As New List(Of Short)

#End Region

    ''' <summary>
    ''' InitializeComponent creates and lays out the designer controls, so no control field is set
    ''' until it has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call (disposing True) and only when
        ' the designer created a container, which can be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths so the base form always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
