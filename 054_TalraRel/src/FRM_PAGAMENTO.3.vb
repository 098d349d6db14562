' Payment-screen part of a partial form: it adapts the form for electronic-invoice mode, shows
' that sale's amounts, keeps the chosen sector, and handles load and close. On load a custom skin
' assembly is registered and FrmLoad runs; if it fails, the timer is stopped and the form closes
' itself, otherwise the shared ComCLS object is handed to UsarECF. Closing always releases the key
' lock through ClasseFuncoesGerais.
#Region "IMPORTS"

Imports System.Reflection
Imports System.Threading

Imports GalreVia
Imports ProcPAF
Imports ClassesMisterChefNet

Imports DevExpress.Skins

#End Region

Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm


#Region "DECLARAÇÃO_DE_VARIÁVEIS"

    'Declaração de Variáveis
    ''' <summary>
    ''' Hides every menu option except btnMenuGaveta, which becomes the single confirm action in
    ''' electronic-invoice mode.
    ''' </summary>
    Private Sub parametrizacoesNFe()
        Me.btnMenuDesconto.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuCPF_CNPJ.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuCancelaDivideCupom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuConferencia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuDivideCupom.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuFidelidade.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuFidelidadeWeb.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuFiscal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuFuncao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuNumNotaFiscal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuTEF.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuTEFPadrao.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuValetes.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuGaveta_SemImprimir.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.btnMenuGaveta.Caption = "Confirmar pagamento"
        Me.lblBarraRodape.Text = " F2 - Confirmar pagamento"
        Me.lblServico.Text = "Acréscimos"
        ' Changes shared static configuration, so code that runs after this sees the
        ' electronic-invoice store code rather than the default store.
        ClasseFuncoesGerais.ConfigLoja = CodigoLojaNFe
    End Sub
    Private Sub preencheValoresNFe()
        ' The mask always shows two decimals and groups thousands; for example 1234.5 becomes
        ' 1,234.50, with separators taken from the current culture.
        Me.txtSubtotal.Text = Format(ValorSubtotalNFe, "###,###,##0.00")
        Me.txtDesconto.Text = Format(ValorDesconto, "###,###,##0.00")
        Me.txtServico.Text = Format(ValorAcrescimo, "###,###,##0.00")
        Me.txtTotal.Text = Format(ValorTotal, "###,###,##0.00")
    End Sub


    Public Sub setSetorSelecionado(ByVal SetorSelecionado As ClassesMisterChefNet.SetorTO)
        _objSetorSelecionado = SetorSelecionado
    End Sub
    ''' <summary>
    ''' Runs on every close path, including the self-close after a failed load, so the keys are
    ''' never left locked.
    ''' </summary>
    Private Sub FRM_Pagamento_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ClasseFuncoesGerais.KeyBloqueado(False)
    End Sub
#End Region

#Region "FORM"
    Private Sub FRM_Tela_Pagmento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'REGISTRA O ASSEMBLY QUE VAI SER CARREGADO
        SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try


            If Not FrmLoad() Then
                ' The timer is stopped before closing so it does not tick on a form being torn
                ' down.
                Me.Timer1.Enabled = False
                AllowClose = True
                Me.Close()
            Else
                UsarECF.ComCLS = ComCLS

            End If

        Catch ex As Exception
            ' Load errors are only logged, so the form stays open.
            ComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Sub

#End Region


End Class
