' Runs the product-entry and menu side of a stock transfer form that moves quantities from a
' source stock to a destination stock. A product code typed with Enter, or picked through the F2
' lookup, goes to BuscaProduto. BuscaProduto checks the pair of stocks and the product, then fills
' the product boxes and the quantities on hand at source and destination. It then enables the
' transfer quantity box, where Enter or the Adicionar button calls Filtrar. The grid's row count
' gates closing, the cancel prompt and the exports, and the product data passes between lookups
' through the shared ComCLS.Retorno fields.
Imports ClassesDraveDex.Configuracoes
Imports MenuPaf
Imports System.Windows.Forms
Imports ClassesDraveDex
Imports System.Drawing
Imports DevExpress.XtraGrid.Columns
Imports Util.Conversoes

Partial Public Class FRM_Transferencia_Estoques
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS"

#End Region

    ''' <summary>
    ''' Enter looks up the typed code. F2 opens the lookup screen and looks up whatever code it
    ''' leaves behind. Any exception is swallowed, so a failed lookup leaves the form as it was.
    ''' </summary>
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then

                ' An empty box skips the lookup, so pressing Enter on a blank code does nothing.
                If txtCodigoProduto.Text <> "" Then
                    'Funcao de buscar produto
                    BuscaProduto()
                End If

                e.Handled = False
                Exit Sub

                'INICIO CONSULTA RAPIDA
            ElseIf e.KeyCode = System.Windows.Forms.Keys.F2 Then

                TelaCardapio(1, "Compras", True, Config.TemWEB, "", False, "", 0, False)

                ' The choice is read back from ArmazenaCodigoCardapio, and an empty value leaves
                ' the code box and the form untouched.
                If ArmazenaCodigoCardapio <> "" Then
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    'Chama Produto
                    BuscaProduto()

                End If

                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Validates the source and destination and the product, copies the product's columns into the
    ''' form, and loads the current quantity at both stocks. Each rejection shows a message and
    ''' clears the code box so the user can retype it.
    ''' </summary>
    Private Sub BuscaProduto()
        Try
            ' The stocks are compared by their displayed text, before any query runs. When both
            ' combos show the same stock, the code is cleared and focus moves to the destination
            ' combo so it can be changed.
            If cboEstoque.Text = cboEstoqueDestino.Text Then

                MontaMsgBox("Estoques origem e destino iguais, transferência inválida !", 2, paf_nome)
                txtCodigoProduto.Text = ""
                cboEstoqueDestino.Focus()
                Return
            End If

            ' The main Estoque row is looked up by product code and the configured store. A False
            ' result means no row, and the requested columns come back in order as Retorno1 to
            ' Retorno12 (Retorno1 is the code, Retorno10 the quantity, Retorno11 composite and
            ' Retorno12 processed).
            If ComCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido por", "Unidade",
                                     "Quantidade Estoque", "Produto Composto", "Processado", "", "", "", ConexaoFuncoesDados, "Select * from Estoque where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & " and Loja=" & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) = False Then
                MontaMsgBox("Produto não encontrado !", 2, paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
            Else

                ' Only a product that is composite and also not processed is refused. A plain
                ' product, or a processed composite, continues.
                If ComCLS.Retorno11 = True And ComCLS.Retorno12 = False Then

                    MontaMsgBox("O produto " & ComCLS.Retorno1 & " - " & ComCLS.Retorno2 & " é composto e não processado, transferência inválida !", 2, paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                Else

                    ' These fields are copied before the auxiliary lookups below, which return
                    ' their own result through the same ComCLS object in Retorno1.
                    txtCodigoProduto.Text = ComCLS.Retorno1
                    txtNomeProduto.Text = ComCLS.Retorno2
                    txtGrupo.Text = ComCLS.Retorno3
                    txtSubgrupo.Text = ComCLS.Retorno4
                    txtUnidadeCompra.Text = ComCLS.Retorno6
                    txtUnidadeVenda.Text = ComCLS.Retorno9
                    txtPrecoCompra.Text = FormataPreco(ComCLS.Retorno7)
                    txtFator.Text = ComCLS.Retorno8

                    ' An EditValue of 0 selects the main stock, whose quantity is already in
                    ' Retorno10. For example, a Retorno10 of "0" or "-3" is refused as having no
                    ' stock at the source.
                    If cboEstoque.EditValue = 0 Then

                        If CDblMister(ComCLS.Retorno10) <= 0 Then

                            MontaMsgBox("Sem estoque na origem para transferência !", 2, paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                            Return
                        Else

                            txtQtdeOrigem.Text = ComCLS.Retorno10

                        End If

                    Else


                        ' Any other source is an auxiliary stock, read from Estoque Auxiliar by
                        ' product, store and stock code. A missing row is treated as quantity 0,
                        ' which the check below then refuses.
                        If ComCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "Select * from [Estoque Auxiliar] where [Código Produto]=" & Formata_Numerico_Dados(txtCodigoProduto.Text) & " and Loja=" & ClasseFuncoesGerais.ConfigLoja & " and [Código Estoque]=" & Formata_Numerico_Dados(cboEstoque.EditValue), Config.TemWEB) = False Then

                            txtQtdeOrigem.Text = 0

                        Else

                            txtQtdeOrigem.Text = ComCLS.Retorno1

                        End If

                        ' The same no-stock rule as for the main stock: a source quantity of 0 or
                        ' less stops the transfer of this product.
                        If CDblMister(txtQtdeOrigem.Text) <= 0 Then


                            MontaMsgBox("Sem estoque na origem para transferência !", 2, paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                            Return

                        End If

                    End If

                    '--------------------------------------------------------------

                    If cboEstoqueDestino.EditValue = 0 Then

                        ' A destination of 0 is the main stock, so it shows the main Estoque
                        ' quantity.
                        txtQtdeDestino.Text = ComCLS.Retorno10 ' buscar Qtd. Estoque Principal

                    Else

                        ' A missing row at an auxiliary destination is not an error, because the
                        ' product may simply not be held there yet, so it shows 0.
                        If ComCLS.ProcuraCampos1("Quantidade Estoque", ConexaoFuncoesDados, "SELECT * FROM [Estoque Auxiliar] WHERE " & _
                                                 "[Código Produto] = " & Formata_Numerico_Dados(txtCodigoProduto.Text) & " AND " & _
                                                 "Loja = " & ClasseFuncoesGerais.ConfigLoja & " AND " & _
                                                 "[Código Estoque] = " & Formata_Numerico_Dados(cboEstoqueDestino.EditValue), Config.TemWEB) = False Then
                            txtQtdeDestino.Text = 0
                        Else
                            txtQtdeDestino.Text = ComCLS.Retorno1
                        End If

                    End If

                    '---- PARA ATIVAR O QUANTITATIVO DO GRID. ------------------
                    txtQtdeTransferencia.Enabled = True
                    ' The quantity box is enabled here, after every check above has passed.
                    txtQtdeTransferencia.Focus()

                End If
            End If

        Catch ex As Exception

            ' Unexpected errors are both shown to the user and recorded through MontaInsertErro.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)


        End Try
    End Sub

    ''' <summary>
    ''' Does the same as pressing Enter in the quantity box.
    ''' </summary>
    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Try
            Filtrar()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Grid totals are recalculated whenever the Calculadora control loses focus.
    ''' </summary>
    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            AtualizaTotaisGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.LostFocus
        Try


            If GridView2.DataRowCount = 0 Then
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the source stock clears the product code, so the product must be looked up again
    ''' and the source quantity re-read for the new stock.
    ''' </summary>
    Private Sub cbEstoque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEstoque.EditValueChanged
        Try


            txtCodigoProduto.Text = ""


        Catch ex As Exception

        End Try


    End Sub

    Private Sub txtQtdeTransferencia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdeTransferencia.KeyDown
        Try

            ' Enter in the quantity box hands the entered item to Filtrar, just like the Adicionar
            ' button.
            If e.KeyCode = Keys.Enter Then
                Filtrar()
                Exit Sub
            End If


        Catch ex As Exception

        End Try
    End Sub

    '(SAIDA DO FORM DE TRANSFERENCIA DE ESTOQUE)
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            ' The form cannot be closed while the grid still holds rows. The user has to save or
            ' cancel the transfer first.
            If GridView2.DataRowCount > 0 Then
                MontaMsgBox("Encerre esta transferência antes de fechar a tela !", 2, paf_nome)
                Exit Sub
            Else
                FechaTela()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub btnMenuOperacoesGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try
            ' Saving is delegated entirely to GravarTransferencia.
            GravarTransferencia(True)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuOperacoesSelecionarProduto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarProduto.ItemClick

    End Sub

    Private Sub btnMenuOperacoesSelecionarGrupos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarGrupos.ItemClick

    End Sub

    Private Sub btnMenuOperacoesSelecionarSubgrupos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarSubgrupos.ItemClick

    End Sub

    Private Sub btnMenuOperacoesSelecionarFornecedores_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarFornecedores.ItemClick

    End Sub

    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try
            ' Removing the line is delegated to RemoveRowGrid.
            RemoveRowGrid("")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick
        Try
            ' Confirmation is asked only when the grid has rows. An empty transfer is cleared
            ' without a prompt.
            If GridView2.DataRowCount > 0 Then

                ' A result of 7, the standard No answer, keeps the current transfer.
                If MontaMsgBox("Deseja cancelar a transferência atual ?", 5, paf_nome) = 7 Then
                    Exit Sub
                End If

            End If


            LimpaTransferencia()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            PrintTransferenciaEstoque(False)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' Every export first refuses an empty grid. The Excel export takes GridControl1, while
            ' the HTML and TXT exports take GridView2. All three pass the same default folder and
            ' a fixed file name.
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub

            End If

            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoque.xls", "Arquivos Excel (*.xls)|*.xls")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarHtml_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarHtml.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub

            End If

            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoque.html", "Arquivos Texto (*.html)|*.html")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuExportarTXT_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarTXT.ItemClick
        Try
            If GridView2.DataRowCount = 0 Then

                MontaMsgBox("Lista sem dados !", 2, paf_nome)
                Exit Sub

            End If

            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "TransferenciadeEstoque.txt", "Arquivos Texto (*.txt)|*.txt", "", True)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The registration menu items open their screens directly and ignore any exception.
    ''' </summary>
    Private Sub btnMenuCadastroLojas_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroLojas.ItemClick
        Try
            FuncoesDados.TelaCadastroLoja(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroEstoque_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroEstoque.ItemClick
        Try
            FuncoesDados.TelaCadastroEstoqueAuxiliar(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroProdutos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroProdutos.ItemClick
        Try
            TelaCadastroProdutos(False, Config.TemWEB, False, "", "", "", "", "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroComposicoes_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroComposicoes.ItemClick
        Try
            ' CancelaTxtComposto is called before the composition screen opens.
            CancelaTxtComposto()
            TelaCadastroComposicoes(False, Config.TemWEB)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnMenuCadastroGrupoSubgrupo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCadastroGrupoSubgrupo.ItemClick
        Try
            FuncoesDados.TelaCadastroGrupoSubgrupo(False, Config.TemWEB)
        Catch ex As Exception

        End Try


    End Sub

End Class
