' Handles four menu-bar clicks on the form: the commissions item shows the commissions screen only
' after ValidaEmDigitacao(False) passes, and the three touch items hand off straight to the form's
' own screen routines.
Imports System.Drawing.Printing
Imports DevExpress.XtraBars
Imports EmissorEletronico
Imports TorneVan
Imports TaldaviaMisterChefSkindefault
Imports System.Data.SqlClient
Imports BellaTo
Imports DevExpress.XtraEditors
Imports MisterChefCalendarioCaixa

Partial Public Class FRM_Vendas_Balcao
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub btnMenuControleComissoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuControleComissoes.ItemClick


        Try
            ' A failed entry check returns focus to txtInputDado and leaves the commissions screen
            ' closed.
            If Not ValidaEmDigitacao(False) Then
                txtInputDado.Focus()
                Exit Sub
            End If
            TelaVisualizaComissoes(True)
            LimpaeFoco(txtInputDado, False)
        Catch ex As Exception
            ' Any error is shown in a message box, and the input box is still reset and refocused.
            MsgBox(ex.Message)
            LimpaeFoco(txtInputDado, False)
        End Try

    End Sub

    Private Sub btnMenuTelaBalcaoTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaBalcaoTouch.ItemClick

        ClickTelaBalcaoTouch()

    End Sub

    Private Sub btnMenuTelaMesaTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaMesaTouch.ItemClick

        ' The mesa and cartao touch items both pass True, while the balcao item takes no argument.
        ClickTelaMesa(True)

    End Sub

    Private Sub btnMenuTelaCartaoTouch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuTelaCartaoTouch.ItemClick

        ClickTelaCartao(True)

    End Sub

End Class
