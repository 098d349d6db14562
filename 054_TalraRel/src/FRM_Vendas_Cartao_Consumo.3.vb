' Loads and shows the card-consumption sales form. On load, the system mode decides whether a PAF
' menu is added or the commissions report caption is changed, and a skin assembly is registered.
' PageLoad then runs; if it fails or throws, the form tears itself down. When the form is shown,
' the screen is painted.
Imports Util
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet
Imports System.Data.SqlClient
Imports RalreTix.Models
Imports System.Windows.Forms

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funcoes Despachadas"


    Private Sub OnRecebeSolicitacaoConferencia(ByVal numeroMesa As Integer, ByVal sender As String, ByVal receiver As String, ByVal senha As String)

    End Sub

#End Region

    Private Sub Frm_Vendas_Mesas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' In PAF mode the PAF menu is added to the bar menu and kept in cboMenuPaf.
        If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.PAF Then
            cboMenuPaf = menu1.AddMenuPaf(barMenu, bmrMenu, 6, 2)
        End If

        If Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.ECF Or Configuracoes.Config.MODO_SISTEMA = Configuracoes.ModoSistema.SAT Then
            btnMenuFiscalRelatorioComissoesECF.Caption = "Relatório de Comissões na Impressora"
        End If

        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            ' On failure, closing is allowed, the shared FrmVenda reference is cleared, the timer
            ' stops and EncerraTelaVendas is set before Close.
            If Me.PageLoad(False) = False Then
                Me.AllowClose = True
                FuncoesDados.ComCLS.FrmVenda = Nothing
                Me.Timer1.Enabled = False
                FuncoesDados.EncerraTelaVendas = True

                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            ' After the error is logged, the same teardown runs, so a load that throws also ends
            ' in Close.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
            Me.AllowClose = True
            FuncoesDados.ComCLS.FrmVenda = Nothing
            Me.Timer1.Enabled = False
            FuncoesDados.EncerraTelaVendas = True

            Me.Close()
        End Try

    End Sub

    Protected Overrides Sub OnShown(ByVal e As System.EventArgs)


        ' Painting happens before the base OnShown raises the Shown event.
        PintaTela()

        MyBase.OnShown(e)
    End Sub

End Class
