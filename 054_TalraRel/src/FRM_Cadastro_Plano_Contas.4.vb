' Forwards each toolbar item's click to one routine of the form, so each handler holds no logic of
' its own. Each handler catches and discards any exception, so a failing action shows the user no
' error. Only the previous-record button checks state before acting.
Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EVENTOS CLICK MODALIDADE"

    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            ' The move back happens only while ComGravacao is False; when it is True, the click
            ' does nothing.
            If ComGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            ' Unlike the other handlers, this one calls a helper on FuncoesDados instead of a
            ' routine of the form.
            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
