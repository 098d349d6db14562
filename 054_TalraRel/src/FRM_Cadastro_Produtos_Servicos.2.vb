Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports System.Net.Mime.MediaTypeNames
Imports System.Drawing.Imaging
Imports Integracao.Zanthus
Imports Classes.Util

Partial Public Class FRM_Cadastro_Produtos_Servicos
    Inherits DevExpress.XtraEditors.XtraForm

#Region "[ Variáveis Globais ]"


#End Region

    ''' <summary>
    ''' Every WithEvents control declared here is Nothing until InitializeComponent runs, so no
    ''' control may be touched before that call.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release designer components only on an explicit Dispose call, because on the finalizer
        ' path the other managed objects may already be gone. The field stays Nothing when the
        ' designer created no component that needs it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call must run on both paths, or the form's window handle and child controls are
        ' never released.
        MyBase.Dispose(disposing)
    End Sub

#Region "Variáveis Globais"

    Friend arzNewRowNFe As Boolean = False
    Friend arzCodigoRefNFe As String = ""
    Friend arzNomeProdutoNfe As String = ""
    Friend arzFornecedorNFe As String = ""
    Friend arzCodFornecedorNFe As String = ""
    Friend arzUnCompra As String = ""

#End Region

    Dim abriu As Boolean = True

#Region "Eventos do Form"

#End Region

    Private gravando As Boolean = False

    Private limpandoSelecao As Boolean = False
End Class
