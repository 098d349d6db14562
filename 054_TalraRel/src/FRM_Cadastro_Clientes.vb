#Region "Imports"

Imports System.Data
Imports System.Data.DataTable
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Windows.Forms
Imports System.Data.DataSet

Imports Vintasoft.Twain
Imports DevExpress.XtraBars.Utils
Imports System.Drawing
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.FidelidadeDiferente
Imports System.Web.HttpUtility
Imports System.Web

#End Region

Partial Public Class FRM_Cadastro_Clientes : Inherits DevExpress.XtraEditors.XtraForm

#Region "public,privatte Acessos,funções"
    ''' <summary>
    ''' The single As clause makes all three Boolean. Each starts False, so every access right is
    ''' off until something sets it.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean

    Dim VariavelGravacao As Boolean
    Dim Row As Double
    Dim CodigoNovo As String 'Variável que armazena o novo código fornecido pela procedure spr_ClientesNovo
    ''' <summary>
    ''' VB names ignore case, so inside this class an unqualified Guid in an expression binds to
    ''' this String field. Members such as NewGuid or Empty have to be reached through System.Guid.
    ''' </summary>
    Dim GUID As String 'Variável que armazena o novo GUID fornecido pela procedure spr_ClientesNovo

    ''' <summary>
    ''' Both start as Nothing, so any read through them fails until a DataSet and table have been
    ''' assigned.
    ''' </summary>
    Dim DS_Lojas As DataSet
    Dim DTable_Lojas As DataTable

    ''' <summary>
    ''' These start as Nothing until assigned. VB's = operator treats Nothing as equal to "", but
    ''' calling a String method such as Trim on them throws NullReferenceException.
    ''' </summary>
    Dim CodSelect As String
    Dim LojaSelect As String
    Dim AberturaTela As Boolean

    ''' <summary>
    ''' System.Guid is a value type, so this field is never Nothing. An address id that has not been
    ''' set reads as Guid.Empty.
    ''' </summary>
    Dim EnderecoEntregaId As System.Guid

    ''' <summary>
    ''' These strings start as Nothing too, so the same rule as CodSelect applies: = against "" is
    ''' True, but a method call on them throws.
    ''' </summary>
    Dim User As String
    Dim Email As String
    Dim RegCode As String

#Region "Scanner"


    ''' <summary>
    ''' These start as Nothing.
    ''' </summary>
    Private _deviceManager As DeviceManager
    ' the device object
    Private _device As Device
    ' the session count
    Private _sessionCount As Integer
    ' the image count
    Private _imageCount As Integer

#End Region

#End Region

#Region "Campos Fidelidade"
    Dim isFormClosing As Boolean
#End Region
#Region "FormsEventos"

    ''' <summary>
    ''' This starts as Nothing. The &amp; operator treats Nothing as "", so text can be appended
    ''' without setting it first.
    ''' </summary>
    Dim ListaLojas As String

#End Region
#Region "InitializeComponent"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

End Class
