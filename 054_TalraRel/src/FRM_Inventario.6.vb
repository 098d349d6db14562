' Runs the inventory form's product entry and menu actions. It loads a pending inventory by period
' into the grid, looks up one product by code with its stock quantity, and routes keyboard
' shortcuts and bar-menu clicks to helpers in the rest of the partial class. A product lookup
' fills the entry fields and moves focus to the counted quantity, and the add button then passes
' the entry to ProdutoADD. The row count of GridView2 is the shared state that decides whether
' closing, cancelling, loading another pending inventory or exporting may go ahead. Every event
' handler here that has a Try block discards its exceptions without a message.
#Region "Imports"
Imports DevExpress.XtraGrid

Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.VariaveisGlobais
Imports ClassesDraveDex.ClasseFuncoesGerais

Imports FuncoesDados.cFuncoesDados

Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
#End Region

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Cardapio"
    ''' <summary>
    ''' Fills the inventory grid with the pending inventory rows whose stock record has the given
    ''' Periodicidade Inventario. It also restores the reason and stock location saved with them.
    ''' Returns True only when at least one row was loaded.
    ''' </summary>
    Private Function CarregaInventarioPeriodo(ByVal Periodo As String) As Boolean
        Try
            ' The result is set to False first, so an exception caught below also makes the
            ' function return False after its message box.
            CarregaInventarioPeriodo = False
            Dim SQL As String = "SELECT "
            SQL += "E.[Grupo], "
            SQL += "E.[Subgrupo], "
            SQL += "I.[Código Produto], "
            SQL += "I.[Nome Produto], "
            SQL += "I.[Inventário] as [Quantidade Contada], "
            SQL += "E.[Quantidade Estoque] as [Quantidade Atual], "
            SQL += "I.[Preço Compra] as [Preço Unitário], "
            SQL += "E.[Fornecedor], "
            SQL += "I.[Valor], "
            SQL += "I.[Unidade], "
            SQL += "I.[Diferença], "
            SQL += "I.[Preço Compra], "
            SQL += "I.[Dividido Por], "
            SQL += "I.[Un Compra] as [Por Unidade Compra], "
            SQL += "I.[Motivo], "
            SQL += "I.[Código Estoque] "
            SQL += "FROM "
            SQL += "[Inventario Pendente] I "
            SQL += "INNER JOIN [Estoque] E On E.[CÓDIGO PRODUTO] = I.[CÓDIGO PRODUTO] "
            ' Single quotes in the period are doubled before it goes into the literal, so a period
            ' of a'b becomes 'a''b' in the WHERE clause.
            SQL += "Where E.[Periodicidade Inventario] = '" & Replace(Periodo, "'", "''") & "'"
            Dim DS As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, Config.TemWEB, True)
            ' An empty result gives an information message and returns False. Nothing is added to
            ' the grid and the reason and stock fields are left alone.
            If DS.Tables(0).Rows.Count = 0 Then
                MsgBox("Nenhum Produto Encontrado para este inventário", MsgBoxStyle.Information, Config.paf_nome)
                Return False
            End If
            For a As Integer = 0 To DS.Tables(0).Rows.Count - 1
                ' Each row is passed field by field to LinhaInventarioADD. The Unidade column is
                ' passed for two separate arguments, and Por Unidade Compra goes through CBool, so
                ' that column must convert to Boolean.
                LinhaInventarioADD(DS.Tables(0).Rows(a).Item("Código Produto"), _
                                   DS.Tables(0).Rows(a).Item("Nome Produto"), _
                                   DS.Tables(0).Rows(a).Item("Grupo"), _
                                   DS.Tables(0).Rows(a).Item("SubGrupo"), _
                                   DS.Tables(0).Rows(a).Item("Preço Compra"), _
                                   DS.Tables(0).Rows(a).Item("Unidade"), _
                                   DS.Tables(0).Rows(a).Item("Unidade"), _
                                   DS.Tables(0).Rows(a).Item("Quantidade Contada"), _
                                   DS.Tables(0).Rows(a).Item("Quantidade Atual"), _
                                   DS.Tables(0).Rows(a).Item("Diferença"), _
                                   DS.Tables(0).Rows(a).Item("Fornecedor"), _
                                   DS.Tables(0).Rows(a).Item("Dividido Por"), _
                                   DS.Tables(0).Rows(a).Item("Valor"), _
                                   DS.Tables(0).Rows(a).Item("Preço Unitário"), _
                                   CBool(DS.Tables(0).Rows(a).Item("Por Unidade Compra")), True)
                ' The grid is bound to the form's dsI table once, after the first row has been
                ' handed to LinhaInventarioADD. Later rows reach the grid through that same table,
                ' not through a new binding.
                If a = 0 Then
                    GridControl1.DataSource = dsI.Tables(0)
                End If
            Next
            ' The reason and stock location come from the first row only. Every row of one pending
            ' inventory is assumed to share them.
            cboMotivoInventario.Text = DS.Tables(0).Rows(0).Item("Motivo")
            ' A stock code of zero means the central stock. Any other code is looked up in Estoque
            ' Cadastro, and cboEstoque is changed only when that lookup finds a non-empty name.
            If DS.Tables(0).Rows(0).Item("Código Estoque") <> 0 Then
                If ComCLS.ProcuraCampoBD1("Nome Estoque", Config.ConexaoDados, "Select * from [Estoque Cadastro] where [Código Estoque]=" & DS.Tables(0).Rows(0).Item("Código Estoque"), Config.TemWEB, True) Then
                    If ComCLS.Retorno1 <> "" Then
                        cboEstoque.Text = ComCLS.Retorno1
                    End If
                End If
            Else
                cboEstoque.Text = "ESTOQUE CENTRAL"
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Config.paf_nome)
        End Try
    End Function
    Private Sub txtGrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrupo.KeyDown
    End Sub
    Private Sub txtFornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornecedor.KeyDown
        Try
            ' F2 opens the supplier picker for txtFornecedor, and Delete or Backspace clears the
            ' field through EmBranco. Handled stays False, so the key still reaches the editor.
            If e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Fornecedor", txtFornecedor, "", True, "", "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtFornecedor)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown

    End Sub
    Private Sub txtPeriodicidade_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPeriodicidade.KeyDown
        Try
            ' F2 selects an inventory by periodicity and shows an error when that selection
            ' returns False. Delete or Backspace clears the field. Enter on a non-empty field
            ' moves focus to btnAdicionar.
            If e.KeyCode = Keys.F2 Then
                If SelecionaInventarioPorPeriodicidade() Then
                    e.Handled = False
                Else
                    MsgBox("Erro ao selecionar inventario por periodo !", MsgBoxStyle.Critical, Config.paf_nome)
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Then
                EmBranco(txtPeriodicidade)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Return And txtPeriodicidade.Text <> "" Then
                LimpaeFoco(btnAdicionar, False)
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This one handler serves both the reason combo and the purchase-unit checkbox. Enter is
    ''' turned into a Tab so focus moves to the next control.
    ''' </summary>
    Private Sub cboMotivoInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMotivoInventario.KeyDown, chkPorUNDCompra.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                SendKeys.Send("{Tab}")
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Any change to the product code resets the entry through CancelaTxt. This includes the
    ''' programmatic assignments in the F2 branch below and in cboEstoque_SelectedIndexChanged.
    ''' </summary>
    Private Sub txtCodigoProduto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoProduto.TextChanged
        Try
            Call CancelaTxt()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtCodigoProduto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoProduto.KeyDown
        Try
            ' Enter on an empty code does nothing. Otherwise the typed code is looked up.
            If e.KeyCode = Keys.Return Then
                If txtCodigoProduto.Text = "" Then
                    e.Handled = False
                Else
                    Click_Procura_Codigo()
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 opens the product picker. The chosen code is read back from
                ' ArmazenaCodigoCardapio, and an empty value means nothing was chosen.
                TelaCardapio(1, "Inventario", True, Config.TemWEB, "", False, "", 0, False)
                If ArmazenaCodigoCardapio = "" Then
                    e.Handled = False
                Else
                    ' Setting the text fires TextChanged, which runs CancelaTxt, before the lookup
                    ' fills the fields again.
                    txtCodigoProduto.Text = ArmazenaCodigoCardapio
                    Click_Procura_Codigo()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Looks up the code in txtCodigoProduto in Estoque for the current store and fills the entry
    ''' fields from the result. Results are read from Retorno1 to Retorno13 in the order the field
    ''' names are passed. Returns True only when the fields were filled and focus moved to the
    ''' counted quantity. Any other path clears and refocuses the code field, or logs an exception,
    ''' and returns False.
    ''' </summary>
    Private Function Click_Procura_Codigo() As Boolean
        Click_Procura_Codigo = False
        Try
            If Not ComCLS.ProcuraCampos15("Código Produto", "Nome Produto", "Grupo", "Subgrupo", "Fornecedor", "Unidade Compra", "Preço Compra", "Dividido Por", "Unidade", "Quantidade Estoque", "Produto Composto", "Processado", "Periodicidade Inventario", "", "", Config.ConexaoDados, "SELECT * FROM [Estoque] WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & crtNumero(ConfigLoja), Config.TemWEB) Then
                MsgBox("Produto não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoProduto, True)
                Exit Try
            Else
                ' A composite product (field 11 true) that is not processed (field 12 false) is
                ' refused, so it cannot be counted.
                If CBool2(ComCLS.Retorno11) = True And CBool2(ComCLS.Retorno12) = False Then
                    MsgBox("Este produto é composto e não é processado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    LimpaeFoco(txtCodigoProduto, True)
                    Exit Try
                Else
                    txtCodigoProduto.Text = ComCLS.Retorno1
                    txtNomeProduto.Text = ComCLS.Retorno2
                    txtGrupo.Text = ComCLS.Retorno3
                    txtSubgrupo.Text = ComCLS.Retorno4
                    txtFornecedor.Text = ComCLS.Retorno5
                    txtUnidadeCompra.Text = ComCLS.Retorno6
                    txtUnidadeVenda.Text = ComCLS.Retorno9
                    txtPrecoCompra.Text = FormataPreco(ComCLS.Retorno7)
                    txtFator.Text = ComCLS.Retorno8
                    txtPeriodicidade.Text = ComCLS.Retorno13
                    ' The purchase-unit checkbox is locked once a product is loaded, so it cannot
                    ' be toggled after the quantities below have been worked out in that unit.
                    chkPorUNDCompra.Enabled = False
                    ' EditValue 0 selects the main Estoque record for the quantity. Any other
                    ' stock location reads Quantidade Estoque from Estoque Auxiliar for the same
                    ' product, store and location instead.
                    If cboEstoque.EditValue = 0 Then
                        If chkPorUNDCompra.Checked = True Then
                            ' In purchase units the stock quantity is divided by the Dividido Por
                            ' factor. For example, 24 in stock with a factor of 12 shows 2. The
                            ' counted quantity starts equal to the current quantity, so the user
                            ' only edits it where it differs.
                            txtQuantidadeAtual.Text = FormataQTDE3(CDbl2(ComCLS.Retorno10) / CDbl2(ComCLS.Retorno8))
                            txtQuantidadeContada.Text = FormataQTDE3(CDbl2(ComCLS.Retorno10) / CDbl2(ComCLS.Retorno8))
                        Else
                            txtQuantidadeAtual.Text = FormataQTDE3(ComCLS.Retorno10)
                            txtQuantidadeContada.Text = FormataQTDE3(ComCLS.Retorno10)
                        End If
                    Else
                        ' A product missing from the selected auxiliary stock is refused with that
                        ' stock's name in the message.
                        If Not ComCLS.ProcuraCampos1("Quantidade Estoque", Config.ConexaoDados, "SELECT * FROM [Estoque Auxiliar] WHERE [Código Produto] = " & crtNumero(txtCodigoProduto.Text) & " AND Loja = " & crtNumero(ConfigLoja) & " AND [Código Estoque] = " & crtNumero(cboEstoque.EditValue), Config.TemWEB) Then
                            MsgBox("Produto não encontrado no " & cboEstoque.Text & " !", MsgBoxStyle.Exclamation, Config.paf_nome)
                            LimpaeFoco(txtCodigoProduto, True)
                            Exit Try
                        Else
                            If chkPorUNDCompra.Checked = False Then
                                txtQuantidadeAtual.Text = FormataQTDE3(ComCLS.Retorno1)
                                txtQuantidadeContada.Text = FormataQTDE3(ComCLS.Retorno1)
                            Else
                                txtQuantidadeAtual.Text = FormataQTDE3(CDbl2(ComCLS.Retorno1) / CDbl2(ComCLS.Retorno8))
                                txtQuantidadeContada.Text = FormataQTDE3(CDbl2(ComCLS.Retorno1) / CDbl2(ComCLS.Retorno8))
                            End If
                        End If
                    End If
                    LimpaeFoco(txtQuantidadeContada, False)
                    Return True
                End If
            End If
        Catch ex As Exception
            ' An exception leaves the function at False and is both shown and recorded through the
            ' error helpers.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub btnAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdicionar.Click
        Try
            ProdutoADD()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Calculadora_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calculadora.Leave
        Try
            ' Leaving the calculator recalculates the list totals.
            AtualizaTotalLista()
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
    Private Sub cboEstoque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEstoque.EditValueChanged
        Try
            ' Changing the stock location clears the product code. That fires TextChanged and
            ' resets the entry, so quantities read for the previous location are not kept.
            txtCodigoProduto.Text = VazioTxt
        Catch ex As Exception

        End Try
    End Sub
    Private Sub chkDataOntem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDataOntem.CheckedChanged
        Try
            ' Unchecked sets the date to today. Checked sets it to one day before now.
            If Not chkDataOntem.Checked Then
                txtDataCotacao.Text = Now.ToShortDateString
            Else
                txtDataCotacao.Text = DateAdd(DateInterval.Day, -1, Now).ToShortDateString
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' The form cannot be closed while the grid still has rows. When it is empty, closing
            ' needs a Yes answer, and No is the default button.
            If GridView2.DataRowCount > 0 Then
                MsgBox("Encerre o inventário antes de fechar a tela !", MsgBoxStyle.Exclamation, Config.paf_nome)
            Else
                If MsgBox("Deseja encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then Exit Try
                CloseFRM()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSalvar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSalvar.ItemClick
        Try
            ' Saving and recording go to two different routines, Click_Salvar_Inventario and
            ' Click_Inventario, each called with True.
            Click_Salvar_Inventario(True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesGravar.ItemClick
        Try
            Click_Inventario(True)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSelecionarProduto_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
    End Sub
    Private Sub btnMenuOperacoesSelecionarGrupos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarGrupos.ItemClick
        Try
            TelaEscolheItem("Grupo", txtGrupo, "", True, "", "")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSelecionarSubgrupos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarSubgrupos.ItemClick
        Try
            TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSelecionarFornecedores_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarFornecedores.ItemClick
        Try
            TelaEscolheItem("Fornecedor", txtFornecedor, "", True, "", "")
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSelecionarPeriodicidade_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionarPeriodicidade.ItemClick
        Try
            ' Does the same as F2 in the periodicity field, but without a key event.
            If SelecionaInventarioPorPeriodicidade() Then
            Else
                MsgBox("Erro ao selecionar inventario por periodo !", MsgBoxStyle.Critical, Config.paf_nome)
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesCancelamentoLinha_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoLinha.ItemClick
        Try
            ' Removes the current grid row through CancelaRowLista.
            CancelaRowLista(VazioTxt)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesCancelamentoTotal_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesCancelamentoTotal.ItemClick
        Try
            ' With an empty grid the entry is reset without asking. With rows present the user
            ' must confirm, and No is the default button.
            If GridView2.DataRowCount <= 0 Then
                Call CancelaTxtInventario()
            Else
                If MsgBox("Deseja cancelar o inventário atual ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.Yes Then
                    CancelaTxtInventario()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuOperacoesSelecionaInventarioPendente_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuOperacoesSelecionaInventarioPendente.ItemClick
        Try
            ' A pending inventory can only be loaded into an empty grid. After the picker returns
            ' True, InventarioSelecionado and DataInventarioSelecionado are passed to
            ' CarregaInventarioPendente, and focus goes to the product code once loading succeeds.
            If GridView2.DataRowCount <= 0 Then
                If TelaEscolheInventario("InventarioPendente", "") Then
                    If CarregaInventarioPendente(InventarioSelecionado, DataInventarioSelecionado) Then
                        LimpaeFoco(txtCodigoProduto, False)
                    End If
                Else
                    Exit Try
                End If
            Else
                MsgBox("Salve ou cancele o inventário atual, antes de fazer uma nova consulta !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuImprimeProdutos_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimeProdutos.ItemClick
        Try
            ' The flag is True only while PrintInventario runs and is reset afterwards. An
            ' exception from the print call skips the reset and leaves the flag True.
            Pergunta_Imp_Exp_Contagem = True
            Call PrintInventario(False, True)
            Pergunta_Imp_Exp_Contagem = False
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExportarExcel_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportarExcel.ItemClick
        Try
            ' Exports only when the grid has rows. The export runs whether the user answers Yes or
            ' No to the counting-layout question.
            If GridView2.DataRowCount <> 0 Then
                Dim Feito As Boolean = False
                If MsgBox("Deseja exportar o relatório para contagem de inventário? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    ' On Yes the grid is switched to the INVENTARIO layout before exporting. Feito
                    ' records that the switch succeeded.
                    If Not Dimensiona_Tela("INVENTARIO") Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Else
                        Feito = True
                    End If
                End If
                ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "Inventario.xls", "Arquivos Excel (*.xls)|*.xls")
                ' The grid returns to the CONTAGEM layout only if the INVENTARIO switch succeeded.
                If Feito = True Then
                    If Not Dimensiona_Tela("CONTAGEM") Then
                        MsgBox("Erro ao dimensionar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Else
                        Feito = False
                    End If
                End If
            Else
                MsgBox("Não há dados na lista para exportar !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Try
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
End Class
