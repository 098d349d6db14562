' Loads the production list for a chosen date and the current store, and drives the form's
' toolbar: save, cancel, print, export and opening the registration screens. The typed date is
' checked against a seven-day-back limit and a no-future-day limit, then a stored procedure result
' is bound to GridControl1 and kept in DataSet_Producao for the other methods. A successful load
' locks the date and operation fields. Most toolbar handlers catch exceptions and discard them
' silently.
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class FRM_Producao_Compostos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when every check passes and the grid loads. Each early exit and any
    ''' exception leave the result False. Limpa is only passed on to LimpaeFoco for the product code
    ''' field.
    ''' </summary>
    Private Function CarregaProcessamentoData(ByVal Limpa As Boolean) As Boolean
        Dim Sql As String

        ' Set to False first so that every Exit Function below reports failure without assigning
        ' it again.
        CarregaProcessamentoData = False

        Try

            ' An empty date box defaults to today's short date, so that case never fails the
            ' IsDate check.
            If txtData.Text = "" Then txtData.Text = Now.ToShortDateString()
            If Not IsDate(txtData.Text) Then
                MsgBox("Digite uma data válida !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtData.Focus()
                Exit Function
            End If
            ' The day count runs from the typed date to now, so a date 7 days ago gives 7 and 8
            ' days ago gives 8, and both trigger the check. The user needs the "PRODUÇÃO ANTES DE
            ' 7 DIAS" access right and must then confirm; that prompt defaults to No.
            If DateDiff(DateInterval.Day, CDate(txtData.Text), Now()) >= 7 Then
                If Not ComCLS.ChecaDireitoAcesso("PRODUÇÃO ANTES DE 7 DIAS", Config.ConfigUsuarioCodigo, Config.ConfigGuidUsuario, "0", "0", "0", "1") Then
                    MsgBox("Acesso negado para datas anteriores a 7 dias !", MsgBoxStyle.Critical, Config.paf_nome)
                    txtData.Focus()
                    Exit Function
                Else
                    If MsgBox("Data digitada anterior a 7 dias, deseja continuar ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                        txtData.Focus()
                        Exit Function
                    End If
                End If
            End If
            ' Counts day boundaries from now to the typed date. Today gives 0 and passes, while
            ' tomorrow gives 1 and is rejected, as is any later day.
            If DateDiff(DateInterval.Day, Now(), CDate(txtData.Text)) > 0 Then
                MsgBox("Data digitada maior que a atual, só são aceitos lançamentos para no máximo do dia seguinte !", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtData.Focus()
                Exit Function
            End If

            'carrega grid produção de acordo com a data e a operação selecionada
            Sql = "Execute Producao_Select "
            ' The date and store code are formatted by crtData and crtNumero and joined into the
            ' procedure call as literal arguments.
            Sql &= crtData(txtData.Text)
            Sql &= "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)

            ' The result is kept in the form-level DataSet_Producao, and its first table becomes
            ' the grid's data source.
            DataSet_Producao = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)
            GridControl1.DataSource = DataSet_Producao.Tables(0)

            ' Only the first row's "Código Transferencia" is copied. If there are no rows or that
            ' value is null, txtCodigoInventario keeps its previous text.
            If DataSet_Producao.Tables(0).Rows.Count > 0 Then
                If IsDBNull(DataSet_Producao.Tables(0).Rows(0).Item("Código Transferencia")) = False Then
                    txtCodigoInventario.Text = DataSet_Producao.Tables(0).Rows(0).Item("Código Transferencia")
                End If
            End If

            ' Locking the date and operation keeps the loaded grid tied to the date it was queried
            ' for.
            txtData.Enabled = False
            cboOperacao.Enabled = False

            LimpaeFoco(txtCodigoProduto, Limpa)

            CarregaProcessamentoData = True
        Catch ex As Exception
            ' Errors are shown and also recorded, and the function returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


    End Function
#Region "ScreenLayout"
#End Region
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' The close confirmation defaults to No, so pressing Enter keeps the screen open.
            If MsgBox("Deseja encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, _
            Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

        Try

            ' The user is asked to confirm only when the grid has rows. With an empty grid, the
            ' code goes straight on to the checks and the save.
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Gravar produção ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If

            ' VerificaInventarioSPED always runs before GravaBD. The success message appears only
            ' when GravaBD returns True.
            VerificaInventarioSPED()

            If GravaBD() = True Then
                MsgBox("Produção salva com sucesso !", MsgBoxStyle.Information, Config.paf_nome)
            End If

        Catch ex As Exception
            ' Unlike the other handlers, save errors are shown to the user as a raw message.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try
            ' The empty-string argument is passed unchanged to RemoveRowGrid. Any failure is
            ' ignored.
            RemoveRowGrid("")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick

        Try
            ' The confirmation appears only when rows exist and defaults to No. LimpaTransferencia
            ' runs whenever the user does not decline, including on an empty grid.
            If GridView2.DataRowCount > 0 Then
                If MsgBox("Deseja cancelar a produção atual ? " & vbCrLf & _
                "Apenas produtos (NÃO FINALIZADOS) serão cancelados.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Exit Sub
            End If
            LimpaTransferencia()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintProducaoProduto(False)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' Each export is blocked when the view has no rows. Excel exports from GridControl1,
            ' while HTML and TXT export from GridView2, each with a fixed default folder and file
            ' name.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                ExportaRelatoriosExcel(Me.GridControl1, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                ExportaRelatoriosHTML(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.html", "Arquivos Texto (*.html)|*.html")
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MsgBox("Lista sem dados !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                ExportaRelatoriosTXT(Me.GridView2, "C:\Ms\MisterChefNet\Relatorios\", "ProducaoProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuCadastroLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
        Try
            ' The registration screens are opened with False and the current Config.TemWEB
            ' setting.
            TelaCadastroLoja(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuCadastroEstoque_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        Try
            TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
        Try
            TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroComposicoes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        Try
            ' CancelaTxtComposto runs before the compositions screen opens.
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
        Try
            TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub
End Class
