' Connects the cash-book form's toolbar buttons to the form's record routines: navigation, new,
' cancel, save, delete, compensation of entries, printing, exports and the related registration
' screens. Each handler is a thin wrapper that makes one main call inside a Try block, so any
' state is shared through the routines it calls rather than held here. Navigation checks the
' VariavelGravacao flag first. The payment-method and chart-of-accounts buttons must pass
' VerificaDigitacao before opening anything. Save, delete, both compensation buttons and the Excel
' export send the exception message to both MontaMsgErro and MontaInsertErro.
Imports ClassesMisterChefNet.Configuracoes
Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Botoes Item "
    Private Sub btnProximo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            ' While VariavelGravacao is True, ProximoRegistro is not called, so the current record
            ' stays on screen.
            If VariavelGravacao = True Then
                Exit Sub
            End If

            ProximoRegistro()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnAnterior_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try

            ' This is the same guard as the next-record button: when VariavelGravacao is True,
            ' AnteriorRegistro is never reached.
            If VariavelGravacao = True Then
                Exit Sub
            End If

            AnteriorRegistro()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            BotaoInserir()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try

            BotaoCancela()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try

            BtGravaRegistro(False)

        Catch ex As Exception
            ' The message goes to both helpers, MontaMsgErro with True and then MontaInsertErro,
            ' which is the same pair used by the delete, compensation and Excel export handlers.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try

            BotaoExcluir()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick

        Try

            ' Focus goes to the quick search box when it is shown and otherwise to txtDataBusca1,
            ' so the shortcut lands on whichever search field is in use.
            If txtBuscaRapida.Visible Then
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
            Else
                FuncoesDados.LimpaeFoco(txtDataBusca1, False)
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCompensaUm.ItemClick

        Try

            ' One routine serves two buttons: this one passes True, and the undo-compensation
            ' button below passes False to CompensaRegistroUM.
            CompensaRegistroUM(True)

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub
    Private Sub BarButtonItem1_ItemClick_1(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCompensaTodos.ItemClick

        Try

            ' This button works through CompensaRegistroMultiplo instead of the single-record
            ' routine and reports errors the same way.
            CompensaRegistroMultiplo()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    Private Sub btnMenuDescompensar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuDescompensar.ItemClick
        Try

            CompensaRegistroUM(False)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuImprimirLista_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimirLista.ItemClick

        Try

            ' If ImprimeGrade returns False, the handler stops here and does not move focus.
            If Not ImprimeGrade(False, "Movimentação Financeira") Then
                Exit Sub
            End If

            ' DoEvents lets queued window messages be processed before focus is moved back to the
            ' quick search box.
            System.Windows.Forms.Application.DoEvents()

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuMovimentacao_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuMovimentacao.ItemClick

        Try

            RelatorioMovimentacao()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick

        Try

            ' All three export buttons share this guard. When DataRowCount is 0, an information
            ' box titled with Config.paf_nome is shown and no export call is made.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            ' The Excel export receives GridControl1, while the HTML and text exports receive
            ' GridView2. Each export gets a folder, a default file name and a file-type filter in
            ' the standard dialog filter format.
            FuncoesDados.ExportaRelatoriosExcel(GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub
    Private Sub btnExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick

        Try

            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            FuncoesDados.ExportaRelatoriosHTML(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnExportaTxt_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTxt.ItemClick

        Try

            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Sub
            End If

            ' The text export takes two more arguments than the others: an empty string and True.
            FuncoesDados.ExportaRelatoriosTXT(GridView2, "C:\Ms\MisterChefNet\Relatorios\", "RelatoriosGradeLivroCaixa.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuCadastroFormaPgto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroFormaPgto.ItemClick

        Try

            ' VerificaDigitacao must return True before the payment-method screen opens. Otherwise
            ' the click does nothing.
            If Not VerificaDigitacao() Then
                Exit Sub
            End If

            FuncoesDados.TelaCadastroFormasPagto(False, Config.TemWEB)

            ' After the registration screen call returns, focus is put back on txtDataEmissao.
            txtDataEmissao.Focus()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuCadastroPlanoContas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroPlanoContas.ItemClick

        Try

            ' This button uses the same VerificaDigitacao gate, here for the chart-of-accounts
            ' screen, and also returns focus to txtDataEmissao afterward.
            If Not VerificaDigitacao() Then
                Exit Sub
            End If

            FuncoesDados.TelaCadastroPlanoContas(False, Config.TemWEB)

            txtDataEmissao.Focus()

        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnMenuCadastroContasFinanceiras_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroContasFinanceiras.ItemClick

        Try
            ' Unlike the two registration buttons above, this one calls CadastroNovaConta without
            ' a VerificaDigitacao check and does not move focus afterward.
            CadastroNovaConta()

        Catch ex As Exception

        End Try

    End Sub

#End Region


End Class
