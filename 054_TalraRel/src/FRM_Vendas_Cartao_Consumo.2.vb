' Partial form class that declares the sales screen's public display controls and repaints its
' title bar from the globally selected sector. Each time the form is activated, PintaTela reads
' GlobaisSetores.SetorSelecionado and sets the bar's text and colors. With no sector selected, the
' bar falls back to a fixed blue color and the business name alone.
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports System.Math
Imports System.Net.NetworkInformation

Imports System.Threading.Interlocked
Imports RenbeTia
Imports System.Runtime.InteropServices
Imports Xceed.Chart.Standard
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors
Imports System.Data.SqlDbType
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports System.Windows.Forms

Imports DevExpress.Data.Filtering
Imports RalreTix.Models.Cliente
Imports RalreTix.Models.Request
Imports IntegracaoSocioTorcedor.ClsIntegracaoSocioTorcedor
Imports TaldaviaMisterChefSkindefault
Imports Controles
Imports BellaTo.UcFormaPagamentoTEF
Imports RalreTix.Models.Response
Imports RalreTix.Models
Imports System.Text.RegularExpressions.Regex
Imports ClassesMisterChefNet.ImpressaoFiscal
Imports GalreVia


Imports EmissorEletronico
Imports SegurancaMisterChef
Imports MenuPAF
Imports ProcPAF
Imports ClassesMisterChefNet.TEFMaisPag
Imports MisterNetECF.ClsCupomFiscal
Imports System.Web


Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in other parts of the partial class can bind to
    ''' their events.
    ''' </summary>
    Public WithEvents txtInputDado As Controles.TextoNumerico
    Public WithEvents lblOperacoes As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtMesa As System.Windows.Forms.Label
    Public WithEvents txtNumeroItens As System.Windows.Forms.Label
    Public WithEvents txtSubtotal As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtServico As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtStatusMesa As System.Windows.Forms.Label
    Public WithEvents txtTaxaEntrega As System.Windows.Forms.Label
    Public WithEvents txtTotalAberto As System.Windows.Forms.Label
    Public WithEvents txtDesconto As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtDiferencaConsumo As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtTotal As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Shared, so one value is seen by every instance of this form for as long as the application
    ''' runs.
    ''' </summary>
    Public Shared TratandoItemHappyHour As Boolean = False


    Private Property m_setorVenda As ClassesMisterChefNet.SetorTO

    ''' <summary>
    ''' Sets lblBarraNomeProprietario from the selected sector. A sector whose Tela is neither
    ''' "MESA" nor "CARTÃO" changes nothing, and the bar keeps its previous look.
    ''' </summary>
    Private Sub PintaTela()
        If ClassesMisterChefNet.GlobaisSetores.SetorSelecionado IsNot Nothing Then
            If ClassesMisterChefNet.GlobaisSetores.SetorSelecionado.Tela = "MESA" Or ClassesMisterChefNet.GlobaisSetores.SetorSelecionado.Tela = "CARTÃO" Then
                _SetorSelecionado = ClassesMisterChefNet.GlobaisSetores.SetorSelecionado
                ' For example, a fantasy name "Loja" and sector "Salão" give the text "Loja -
                ' Salão".
                lblBarraNomeProprietario.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia + " - " + _SetorSelecionado.Setor
                ' BackColor2 is set to the same color as BackColor, so the bar shows a single flat
                ' sector color.
                lblBarraNomeProprietario.Appearance.BackColor2 = _SetorSelecionado.CorTela
                lblBarraNomeProprietario.BackColor = _SetorSelecionado.CorTela

                GlobaisSetores.SetorSelecionado = _SetorSelecionado
                lblBarraNomeProprietario.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia + " - " + GlobaisSetores.SetorSelecionado.Setor
                lblBarraNomeProprietario.Appearance.BackColor2 = GlobaisSetores.SetorSelecionado.CorTela
                lblBarraNomeProprietario.BackColor = GlobaisSetores.SetorSelecionado.CorTela
            End If
        Else
            ' Default look when no sector is selected: a gradient from this blue to white, with no
            ' sector suffix on the text.
            Dim Cortela As Color = System.Drawing.ColorTranslator.FromHtml("#7DA5E0")
            lblBarraNomeProprietario.Appearance.BackColor2 = Color.White
            lblBarraNomeProprietario.BackColor = Cortela
            lblBarraNomeProprietario.Text = ClassesMisterChefNet.Configuracoes.Config.ConfigNomeFantasia
        End If
    End Sub

    Protected Overrides Sub OnActivated(ByVal e As System.EventArgs)
        ' Runs before the base call raises Activated, so any Activated handlers already see the
        ' refreshed bar.
        PintaTela()
        MyBase.OnActivated(e)
    End Sub
End Class
