' Holds the options for a period sales and SPED run in a form with no controls. A caller creates
' it, may set the store and flags, and then calls FrmLoad to copy the period dates, SPED profile
' and rectification flag from FuncoesAuxiliares. The constructor sets the C495 default from the
' configured state. The store falls back to ConfigLoja only if it is still empty at load time.
' Most properties wrap private fields, but ComCLS reads and writes Propriedades.cComCLS, and
' nothing here raises the two progress events.
Imports System.Data.OleDb
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

    Public Event ProgressSPEDItem As ProgressItemEventHandler
    Public Event ProgressSPEDTotal As ProgressTotalEventHandler

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Propriedades"

    Public itemDataUm As String
    Public itemDataDois As String
    Public itemPerfilSPED As String
    Private preSpedPisCofins As Boolean = False
    Private preSpedSintegra As Boolean = False
    Private LojaSelecionada As String = ""
    Private MultiLoja As Boolean = False
    Public itemRetificacaoSPED As Boolean

#Region "Sessção Multiloja"
    ''' <summary>
    ''' Per-record generation switches that each start as True, and no code in this file changes
    ''' them.
    ''' </summary>
    Private itemGera10 As Boolean = True
    Private itemGera11 As Boolean = True
    Private itemGera50 As Boolean = True
    Private itemGera54 As Boolean = True
    Private itemGera60 As Boolean = True
    Private itemGera60M As Boolean = True
    Private itemGera60A As Boolean = True
    Private itemGera60D As Boolean = True
    Private itemGera60I As Boolean = True
    Private itemGera60R As Boolean = True
    Private itemGera61 As Boolean = True
    Private itemGera61R As Boolean = True
    Private itemGera75 As Boolean = True
#End Region

    Private _transformarServicoEmAcrescimo As Boolean = True
    Private _GerarC495 As Boolean = False
    Private _FazerRateioDeAcrescimoDesconto As Boolean = True

#End Region

#Region "Construtores"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Upper-casing makes the state check ignore case, so "ba" or "BA" gives True and "SP"
        ' gives False. Callers can still override the value through the property after
        ' construction.
        GerarC495 = (Config.ConfigEstado.ToUpper = "BA")
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Frm_Vendas_Periodo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(408, 117)
        Me.Name = "Frm_Vendas_Periodo"
        Me.Text = "Frm_Vendas_Periodo"
        Me.ResumeLayout(False)

    End Sub

    Public Function FrmLoad() As Boolean
        Try

            ' Only an empty store is replaced, so a store assigned through _LojaSelecionada before
            ' FrmLoad is kept.
            If _LojaSelecionada = "" Then
                _LojaSelecionada = ConfigLoja
            End If
            itemDataUm = FuncoesAuxiliares.FuncaoPeriodoInicio
            itemDataDois = FuncoesAuxiliares.FuncaoPeriodoFinall
            itemPerfilSPED = FuncoesAuxiliares.PerfilSPED
            itemRetificacaoSPED = FuncoesAuxiliares.RetificacaoSPED
            Return True

        Catch ex As Exception
            ' On any failure the message is shown system-modal and False is returned. Fields
            ' assigned before the failure keep their new values, so callers must check the result.
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
            Return False
        End Try
    End Function

#Region "Mult-Loja"

    ''' <summary>
    ''' This is the public name, and despite its leading underscore the backing field is
    ''' LojaSelecionada.
    ''' </summary>
    Public Property _LojaSelecionada() As String
        Get
            Return LojaSelecionada
        End Get
        Set(ByVal Value As String)
            LojaSelecionada = Value
        End Set
    End Property

    Public Property _MultiLoja() As Boolean
        Get
            Return MultiLoja
        End Get
        Set(ByVal Value As Boolean)
            MultiLoja = Value
        End Set
    End Property

#End Region

#Region "SPED"

    Public Property Pre_SpedPisCofins() As Boolean
        Get
            Return preSpedPisCofins
        End Get
        Set(ByVal Value As Boolean)
            preSpedPisCofins = Value
        End Set
    End Property

    Public Property Pre_SpedSintegra() As Boolean
        Get
            Return preSpedSintegra
        End Get
        Set(ByVal Value As Boolean)
            preSpedSintegra = Value
        End Set
    End Property

    Public Property TransformarServicoEmAcrescimo() As Boolean
        Get
            Return _transformarServicoEmAcrescimo
        End Get
        Set(ByVal value As Boolean)
            _transformarServicoEmAcrescimo = value
        End Set
    End Property

    Public Property GerarC495() As Boolean
        Get
            Return _GerarC495
        End Get
        Set(ByVal value As Boolean)
            _GerarC495 = value
        End Set
    End Property

    Public Property FazerRateioDeAcrescimoDesconto() As Boolean
        Get
            Return _FazerRateioDeAcrescimoDesconto
        End Get
        Set(ByVal value As Boolean)
            _FazerRateioDeAcrescimoDesconto = value
        End Set
    End Property

    ''' <summary>
    ''' No field of this form backs this property, because get and set go straight to
    ''' Propriedades.cComCLS.
    ''' </summary>
    Public Property ComCLS() As ClassesMisterChefNet.ClasseFuncoesGerais
        Get
            Return Propriedades.cComCLS
        End Get
        Set(ByVal value As ClassesMisterChefNet.ClasseFuncoesGerais)
            Propriedades.cComCLS = value
        End Set
    End Property

#Region "Declarações"
    Private m_quantidadeRegistro As Integer
    ''' <summary>
    ''' Starts at 39, and nothing in this file changes it.
    ''' </summary>
    Private quantidadeRegistros As Integer = 39

#End Region


#End Region

End Class
