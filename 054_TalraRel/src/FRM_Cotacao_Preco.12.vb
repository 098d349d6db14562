' Opens the product, composition and group/subgroup registration screens from this form's menu,
' passing Config.TemWEB to each, and makes Escape run the finish button's handler.
Imports RenroNex.Extensions
Imports Controles
Imports RenroNex
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Grid
Imports ClassesDraveDex.Configuracoes
Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Menu Cadastro"

    Private Sub btnMenuCadastroProdutos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
        Try
            ' The screen is opened with every flag off except Config.TemWEB and every text
            ' argument blank. Any exception it raises is caught and dropped here.
            TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception
        End Try
    End Sub

#End Region

    'Cadastro - Composições
    Private Sub btnMenuCadastroComposicoes_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        Try
            ' CompostoProdutoLOAD is reset to VazioTxt before the composition screen opens.
            CompostoProdutoLOAD = VazioTxt
            TelaCadastroComposicoes(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
        Try
            TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FRM_Cotacao_Preco_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Null sender and args are passed, so btnFim_ItemClick must not rely on either.
            btnFim_ItemClick(Nothing, Nothing)
        End If
    End Sub

End Class
