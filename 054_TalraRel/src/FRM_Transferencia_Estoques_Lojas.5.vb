' Handles the payment and menu side of the store-to-store stock transfer screen. Payables for a
' transfer are staged as rows of a one-table DataSet, dsMultiploPgto, which PreparaDataset builds
' and AdicionaItemLista_2 fills. LancarContasPagar then posts each row as an accounts-payable
' entry. Whether txtDataVencimento or the DtVencimentoVarios lookup is visible decides between
' single-payment and multiple-installment mode, and VariosPagamentos switches back to the single
' date field when the installment table ends up empty. The menu handlers refuse to close or export
' when the grid's state forbids it, and open related registration screens.
Imports RenbeTia
Imports ClassesDraveDex
Imports RalreTix.Models

Partial Public Class FRM_Transferencia_Estoques_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "MULTI PAGAMENTOS"
    ''' <summary>
    ''' Rebuilds dsMultiploPgto from scratch and returns True only when the table ends with at least
    ''' one row. With PerguntarQtdePagtos False no rows are added, so it returns False; in that mode
    ''' callers use it only to get an empty, correctly shaped table.
    ''' </summary>
    Private Function PreparaDataset(ByVal PerguntarQtdePagtos As Boolean) As Boolean
        PreparaDataset = False
        Try
            Dim DataVencItem As DateTime

            Dim txtQtde As String

            Dim VariosPag As FRM_Varios_Pagamentos
            Dim SomaValor As String

            ' In the non-asking path the answer is forced to 1 so RespostaInputBox holds a value,
            ' though the installment loop below runs only when asking.
            If PerguntarQtdePagtos Then
                If Not ComCLS.TelaInputBoxPadrao("Quantos pagamentos?", "Vários Pagamentos", "2", 60) Then
                    Exit Function
                End If
            Else
                ComCLS.RespostaInputBox = 1
            End If

            ' New instances on each call, so installments from a previous run are dropped and the
            ' lookup bound later sees a new table.
            dsMultiploPgto = New DataSet
            DataTABLE_Pedido = New DataTable

            dsMultiploPgto.Tables.Clear()

            DataTABLE_Pedido.TableName = "Pedido"

            ' These column names must match the keys used by AdicionaItemLista_2, by
            ' LancarContasPagar and by the Histórico comparison there.
            AdicionaColuna(DataTABLE_Pedido, "Data Vencimento", 3)
            AdicionaColuna(DataTABLE_Pedido, "", 2)
            AdicionaColuna(DataTABLE_Pedido, "Valor", 1)
            AdicionaColuna(DataTABLE_Pedido, "Documento", 2)
            AdicionaColuna(DataTABLE_Pedido, "Histórico", 2)

            dsMultiploPgto.Tables.Add(DataTABLE_Pedido)

            ' The first installment is due today.
            DataVencItem = Now

            If PerguntarQtdePagtos Then

                ' Example: answering 3 on a transfer coded 12 from store 5 gives rows due today,
                ' +30 and +60 days, each with value zero and a history ending "PARC. 1/3", "PARC.
                ' 2/3" and "PARC. 3/3". If the code field is still empty, the history gets two
                ' spaces after the colon, and LancarContasPagar later patches it.
                For contr As Integer = 1 To CInt(ComCLS.RespostaInputBox)

                    AdicionaItemLista_2(DataVencItem, FormatNumber(0, 2), "", "REF. TRANSFERENCIA DE ESTOQUE: " & txtCodigoTransferencia.Text & " DA LOJA " & txtLojaOrigem.Text & " PARC. " & contr & "/" & ComCLS.RespostaInputBox)

                    DataVencItem = DateAdd(DateInterval.Day, 30, DataVencItem)

                Next

                VariosPag = New FRM_Varios_Pagamentos

                ' The grid's summary total is passed to the installments dialog, and the verify
                ' flag is set only when that total is positive.
                SomaValor = CDblMister(ColValor.SummaryText)

                If CDblMister(SomaValor) > 0 Then
                    VariosPag.ArmazenaVerifica = True
                End If

                VariosPag.ArmazenaValor = FormatNumber(SomaValor, 2)

                ' The dialog is modal, so the row count checked below reflects the table after the
                ' dialog closes.
                VariosPag.ShowDialog()
                VariosPag.Dispose()

            End If

            ' An empty table means nothing to post, so the False default is returned.
            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then
                Exit Function
            End If

            If PerguntarQtdePagtos Then
                DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)
            End If

            Return True

        Catch ex As Exception

            ' On any error the message is shown and logged, and False is returned.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Appends one row to the first table of dsMultiploPgto, so PreparaDataset must have built that
    ''' table first. The arguments are strings, and the DateTime passed by PreparaDataset is
    ''' converted implicitly. Returns True on success, or False after showing and logging an error.
    ''' </summary>
    Private Function AdicionaItemLista_2(ByVal DataVencimento As String, ByVal Valor As String, ByVal Documento As String, ByVal Historico As String) As Boolean
        Try

            ' ItemDataRow is a form-level field that is reused for each new row.
            ItemDataRow = dsMultiploPgto.Tables(0).NewRow

            ItemDataRow.Item("Data Vencimento") = DataVencimento
            ItemDataRow.Item("Valor") = Valor
            ItemDataRow.Item("Documento") = Documento
            ItemDataRow.Item("Histórico") = Historico

            dsMultiploPgto.Tables(0).Rows.Add(ItemDataRow)

            Return True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Posts every staged row as an accounts-payable entry and returns True only if every insert
    ''' succeeds.
    ''' </summary>
    Private Function LancarContasPagar() As Boolean
        Try

            Dim Contador As Integer
            Dim Qtde As Integer

            ' A visible single date field means single-payment mode: the table is rebuilt empty
            ' and gets one row due on that date for the full grid total.
            If txtDataVencimento.Visible = True Then

                ' The return value is ignored; in this mode it is False because no rows are added,
                ' and only the empty table is needed.
                PreparaDataset(False)
                Qtde = dsMultiploPgto.Tables(0).Rows.Count

                If Not AdicionaItemLista_2(txtDataVencimento.Text, ColValor.SummaryText, "", "REF. TRANSFERENCIA DE ESTOQUE: " & txtCodigoTransferencia.Text & " DA LOJA " & txtLojaOrigem.Text) Then
                    Exit Function
                End If

            Else
                ' Multiple mode: rows created before the transfer code existed carry a history
                ' with an empty code. Example: row index 1 of 3 reading "ESTOQUE:  DA LOJA 5 PARC.
                ' 2/3" becomes "ESTOQUE: 12 DA LOJA 5 PARC. 2/3". Matching uses the row position
                ' and the current row count, so edited or renumbered histories are left as they
                ' are.
                For contr As Integer = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                    If dsMultiploPgto.Tables(0).Rows(contr)("Histórico") = "REF. TRANSFERENCIA DE ESTOQUE:  DA LOJA " & txtLojaOrigem.Text & " PARC. " & contr + 1 & "/" & dsMultiploPgto.Tables(0).Rows.Count Then
                        dsMultiploPgto.Tables(0).Rows(contr)("Histórico") = "REF. TRANSFERENCIA DE ESTOQUE: " & txtCodigoTransferencia.Text & " DA LOJA " & txtLojaOrigem.Text & " PARC. " & contr + 1 & "/" & dsMultiploPgto.Tables(0).Rows.Count
                    End If
                Next

            End If

            ' The origin store, destination store, plan fields and transfer date come from the
            ' form; each row supplies its own due date, amount, document and history.
            For Contador = 0 To dsMultiploPgto.Tables(0).Rows.Count - 1
                If Not ComCLS.ContaPagarInsert(Config.ConexaoDados, Config.ConfigUsuarioNome, txtDataTransferencia.Text, dsMultiploPgto.Tables(0).Rows(Contador)("Data Vencimento"), txtLojaOrigem.Text, dsMultiploPgto.Tables(0).Rows(Contador)("Valor"), Nullo, dsMultiploPgto.Tables(0).Rows(Contador)("Documento"), False, Nullo, txtPlano1.Text, txtPlano2.Text, dsMultiploPgto.Tables(0).Rows(Contador)("Histórico"), txtLojaDestino.Text, False, 0, Config.TemWEB, False, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, Nullo, "", Nothing, False) Then
                    ' The loop stops at the first failed insert; rows posted in earlier iterations
                    ' are not reversed by this method.
                    Return False

                Else
                    ' Retorno1 holds the control number of the entry just inserted, and it is
                    ' shown once per row.
                    MsgBox("Gerado nº controle: " & ComCLS.Retorno1, vbInformation, Config.paf_nome)

                End If
            Next

            Return True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Enter moves focus as Tab would, and the multiply key or Print reopens the installments
    ''' dialog. Errors are ignored.
    ''' </summary>
    Private Sub DtVencimentoVarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtVencimentoVarios.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Multiply Or e.KeyCode = Keys.Print Then

                VariosPagamentos()

                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reopens the installments dialog for the current grid total, then either refreshes the lookup
    ''' from the table or falls back to single-payment mode.
    ''' </summary>
    Private Sub VariosPagamentos()
        Try

            Dim VariosPag As FRM_Varios_Pagamentos
            Dim SomaValor As String


            ' The lookup popup is closed first so it is not left open behind the modal dialog.
            DtVencimentoVarios.ClosePopup()

            VariosPag = New FRM_Varios_Pagamentos

            SomaValor = CDblMister(ColValor.SummaryText)

            If CDblMister(SomaValor) > 0 Then
                VariosPag.ArmazenaVerifica = True
            End If

            ' Unlike PreparaDataset, the total is passed here without FormatNumber.
            VariosPag.ArmazenaValor = SomaValor

            VariosPag.ShowDialog()
            VariosPag.Dispose()

            ' With no installments left, the lookup is hidden and unbound and the single date
            ' field is shown, which also sends LancarContasPagar into its single-payment branch.
            If dsMultiploPgto.Tables(0).Rows.Count = 0 Then

                DtVencimentoVarios.Visible = False

                DtVencimentoVarios.Properties.DataSource = Nothing

                txtDataVencimento.Visible = True

                txtDataVencimento.Focus()

                Exit Sub
            End If

            ' Rebinding makes the lookup show the rows as they stand after the dialog.
            DtVencimentoVarios.Properties.DataSource = dsMultiploPgto.Tables(0)

        Catch ex As Exception

        End Try

    End Sub
#End Region


#Region "MENU"

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            ' Closing is refused while products are still listed in the grid, and the confirm
            ' prompt defaults to No.
            If GridView2.DataRowCount > 0 Then
                MontaMsgBox("Encerre esta transferência antes de fechar a tela!", 2, Config.paf_nome)
                Exit Sub
            End If

            Dim resultado As MsgBoxResult = MsgBox("Deseja encerrar esta tela ?", vbYesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, Config.paf_nome)
            If resultado = vbNo Then
                Exit Sub
            End If

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try

            ' Saving is delegated to VerificaInsertUpdate.
            VerificaInsertUpdate(True)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarProduto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarProduto.ItemClick
        Try


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesSelecionarGrupos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarGrupos.ItemClick

    End Sub

    Private Sub btnMenuOperacoesSelecionarSubgrupos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarSubgrupos.ItemClick

    End Sub

    Private Sub btnMenuOperacoesSelecionarFornecedores_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarFornecedores.ItemClick

    End Sub

    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try

            ' An empty argument is passed to RemoveItem.
            RemoveItem("")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick
        Try
            ' Confirmation is asked only when the grid has rows; 7 is the value of
            ' MsgBoxResult.No. An empty grid is cleared without asking.
            If GridView2.DataRowCount > 0 Then
                If CDbl(MontaMsgBox("Deseja cancelar a transferência atual?", 5, Config.paf_nome)) = 7 Then
                    Exit Sub
                End If
            End If

            LimpaCampos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try

            ImprimeProdutos(False, "Transferência Estoque Lojas: " & txtNomeOrigem.Text & " para " & txtNomeDestino.Text)

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' Each export refuses an empty grid and shows a wait cursor, and Finally restores the
            ' default cursor even when the export throws. The Excel export uses GridControl1,
            ' while the HTML and TXT exports use GridView2.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, Config.paf_nome)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoqueLojas.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, Config.paf_nome)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoqueLojas.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Não existem dados!", 2, Config.paf_nome)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            ' The TXT export takes an empty string and True as extra arguments, which the other
            ' two formats do not use.
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoqueLojas.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btnMenuCadastroLojas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
        Try

            ' The registration screens are all opened with False and Config.TemWEB.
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
            ' CompostoProdutoLOAD is reset to VazioTxt before the compositions screen opens, so no
            ' value from an earlier use remains in it.
            CompostoProdutoLOAD = VazioTxt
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

#End Region

End Class
