' Runs the counter-sale screen as a DevExpress form. On load it adds the fiscal menu, hides that
' menu in the plain sales modes, registers the custom skin and calls FrmLoad. If FrmLoad returns
' False or throws, it unwinds by allowing close, clearing ComCLS.FrmVenda, stopping Timer1 and
' closing. Each time the form is shown or activated, PintaTela recolours the title bar from the
' globally selected sector. GuidVendaGravar finds the open counter sale's GUID from intCOO on
' first read and keeps it for later reads.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports System.Drawing
Imports MenuPAF
Imports ClassesMisterChefNet
Imports RenbeTia
Imports ClassesMisterChefNet.FuncoesBasicasDados
Imports FORMS = System.Windows.Forms
Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ' the product-options screen the sale opens for a special item
    Public FRM_Especial As New FRM_Vendas_Especiais

    Friend WithEvents btnMenuFiscalRelatorioComissoesECF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblServico As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents btnMenuTelaContingencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Col_ItemExcluido As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_SubGrupo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeRestante As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ControleCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ComboAdicionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_CodigoCombo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Fracionado As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_ItemECF As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_QtdeDecimal As System.Windows.Forms.ColumnHeader
    Friend WithEvents Col_Hora As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuTrocarSetor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPendenteToPay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Col_ComboCancelado As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnMenuLancarNotaManual As DevExpress.XtraBars.BarButtonItem
    Public WithEvents txtInputDado As Controles.TextoNumerico
    Public WithEvents lblOperacoes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMenuDesperdicio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuInutilizarNotasNFCe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuImprimirSaldoFidelidade As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuVisualizaEnvioPontoPendente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuFidelidadeWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuControleComissoes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuTelaBalcaoTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaMesaTouch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuTelaCartaoTouch As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The payment form is created together with this form, so the same instance is reused for
    ''' every payment opened from here.
    ''' </summary>
    Friend FRM2 As New FRM_Pagamento

    ''' <summary>
    ''' Atributo para verificar se é pedido do tipo payToGo/Takeaway, será utilizado para baixa de estoque.
    ''' </summary>
    ''' <remarks></remarks>
    Public Property TipoVenda As String = ""

    ''' <summary>
    ''' Shows the plain trade name first; PintaTela adds the sector name and colour once the form is
    ''' shown.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        lblBarraNomeProprietario.Text = Configuracoes.Config.ConfigNomeFantasia
    End Sub

    ''' <summary>
    ''' The sector branch only applies when the selected sector's Tela is "BALCÃO". A sector bound
    ''' to another screen leaves the label exactly as it was, and only a missing sector resets it to
    ''' the default look.
    ''' </summary>
    Private Sub PintaTela()
        If Not GlobaisSetores.SetorSelecionado Is Nothing Then
            If GlobaisSetores.SetorSelecionado.Tela = "BALCÃO" Then
                SetorSelecionado = GlobaisSetores.SetorSelecionado
                Me.lblBarraNomeProprietario.Text = Configuracoes.Config.ConfigNomeFantasia & " - " & SetorSelecionado.Setor
                Me.lblBarraNomeProprietario.Appearance.BackColor2 = SetorSelecionado.CorTela
                Me.lblBarraNomeProprietario.BackColor = SetorSelecionado.CorTela
                GlobaisSetores.SetorSelecionado = SetorSelecionado
                lblBarraNomeProprietario.Text = Configuracoes.Config.ConfigNomeFantasia & " - " & GlobaisSetores.SetorSelecionado.Setor
                lblBarraNomeProprietario.Appearance.BackColor2 = GlobaisSetores.SetorSelecionado.CorTela
                lblBarraNomeProprietario.BackColor = GlobaisSetores.SetorSelecionado.CorTela
            End If
        Else
            ' The default bar is a light blue (125, 165, 224) blending into white through
            ' BackColor2.
            Dim corBarra As Color = Color.FromArgb(125, 165, 224)
            Me.lblBarraNomeProprietario.Appearance.BackColor2 = System.Drawing.Color.White
            Me.lblBarraNomeProprietario.BackColor = corBarra
            Me.lblBarraNomeProprietario.Text = Configuracoes.Config.ConfigNomeFantasia
        End If
    End Sub
    ''' <summary>
    ''' Repainting on every activation means a sector chosen in another window shows here as soon as
    ''' this form regains focus.
    ''' </summary>
    Protected Overrides Sub OnActivated(e As EventArgs)
        PintaTela()
        MyBase.OnActivated(e)
    End Sub
    ''' <summary>
    ''' Paints once on first display, because Activated may not yet reflect the sector chosen before
    ''' the form opened.
    ''' </summary>
    Protected Overrides Sub OnShown(e As EventArgs)
        PintaTela()
        MyBase.OnShown(e)
    End Sub
    Private _m_setorVenda As ClassesMisterChefNet.SetorTO
    Private Property m_setorVenda As SetorTO
        Get
            Return _m_setorVenda
        End Get
        Set(ByVal value As SetorTO)
            _m_setorVenda = value
        End Set
    End Property

    Private Sub FRM_Vendas_Balcao_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The returned sub-item is kept in cboMenuPaf so the mode check below can hide it.
        cboMenuPaf = menu1.AddMenuPaf(Me.barMenu, Me.bmrMenu, 6, 2)

        ' The fiscal menu is hidden in any of the three sales-only modes and stays visible in
        ' every other mode.
        If Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.Vendas Or Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.VendasDelivery Or Configuracoes.Config.MODO_SISTEMA = ClassesMisterChefNet.Configuracoes.ModoSistema.VendasSemFiscal Then
            cboMenuPaf.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If

        ' The skin assembly is registered before FrmLoad runs, so skinned controls created during
        ' loading can find it.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' AllowClose is set before Close so the close is not blocked. Clearing ComCLS.FrmVenda
            ' and disabling Timer1 stop other code from treating this form as the active sale.
            If Not FrmLoad(False) Then
                AllowClose = True
                ComCLS.FrmVenda = Nothing
                Me.Timer1.Enabled = False
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            ' Exceptions from FrmLoad only show their message, then take the same teardown path as
            ' a False result.
            MsgBox(ex.Message)
            AllowClose = True
            ComCLS.FrmVenda = Nothing
            Me.Timer1.Enabled = False
            Me.Close()
            Exit Sub
        End Try

    End Sub

#Region "VARIÁVEIS"

    ''' <summary>
    ''' Built once per form instance from the terminal number at construction time.
    ''' </summary>
    Dim _maquina As String = "Misterchefnet-" & ClassesMisterChefNet.Configuracoes.Config.TerminalNumero
    Public Property GuidVendaGravar As Guid
        Get
            ' The lookup runs only while the GUID is empty, ComCLS.FrmVenda contains "Balcão" and
            ' intCOO is positive. For example, with an empty GUID and intCOO = 57 the first read
            ' fetches and caches the GUID, and later reads return the cached value. InStr returns
            ' 0 when FrmVenda is Nothing, so a cleared form reference skips the lookup.
            If m_GuidVendaGravar = Nothing And InStr(ComCLS.FrmVenda, "Balcão") > 0 And intCOO > 0 Then
                m_GuidVendaGravar = ComCLS.GetGuidVendaCupomAbertoBalcao(intCOO)
            End If
            Return m_GuidVendaGravar
        End Get
        Set(ByVal value As Guid)
            m_GuidVendaGravar = value
        End Set
    End Property
    Private m_GuidVendaGravar As Guid
    ''' <summary>
    ''' While intCOO is 0, the GuidVendaGravar getter never queries for an open coupon.
    ''' </summary>
    Private intCOO As Integer
    Private intCCF As Integer

    Public Property comboDesconto As New Combo
    ''' <summary>
    ''' Built at construction with the shared ComCLS instance, so it uses the same connection object
    ''' as the rest of the sale.
    ''' </summary>
    Dim FidelidadeWebMetodos As New FidelidadeWebClasses.FidelidadeWebMetodos(ComCLS)
    ''' <summary>
    ''' Pair of fields: the flag marks a pay-to-go order and the string holds its order number,
    ''' empty when there is none.
    ''' </summary>
    Dim _pedidoTopay As Boolean = False
    Dim _numPedidoTopay As String = ""

    Dim processandoFracionado As Boolean = False

    ' Boolean que defini se o estado é contingência ou normal 
    Public Property ModoContingencia As Boolean = False

    Dim observacaoAdicional As Boolean = False
#End Region

    Dim observacaoComposicao As Boolean = False
    Dim ArmazenaID_Fracao As Integer = 0
    Dim carregouForm As Boolean = False
    Dim FinalizouLancamento As Boolean = False
    Dim ArmazenaGuidVenda As String = "" ' Não consegui usar o GuidVenda porque depois de classificar ele peada outro GuidVenda, que é o de Sessão de Itens.

    ''' <summary>
    ''' Created with the form so that Load can call AddMenuPaf on it straight away.
    ''' </summary>
    Friend WithEvents menu1 As TaldaviaMenuFiscal = New TaldaviaMenuFiscal
    Friend WithEvents cboMenuPaf As DevExpress.XtraBars.BarSubItem

#Region "MANIPULAÇÃO DE PEDIDOS"


    ''' <summary>
    ''' Função Implementado inicialmente para solução do INC005142836 - Sistema não deve insistir na montagem de combos 
    ''' quando ECF estiver desligado
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub TelaEvitaErroTouch()
        ' The dialog is modal and disposed by Using. Any exception is swallowed, so the caller
        ' always continues after this call.
        Try
            Using frm As New Frm_Balcao_Touch_Evita_Erro
                frm.ShowDialog()
            End Using
        Catch ex As Exception

        End Try
    End Sub

#End Region


End Class
