' This form code builds and edits a quotation grid and manages up to four supplier selectors. On
' the first add, it rebuilds the quotation DataSet and its table. Each add resolves the target
' store from the store grid and rejects a product already listed for that store. The new row is
' filled from the parameters and the form's input boxes, then the inputs are cleared. Checking a
' supplier box fills its combo from the Fornecedores table and shows a matching grid column;
' unchecking hides the column; both paths end in AtualizaDatasetFornecedores. The
' EscolheFornecedor routines move a combo away from a supplier already chosen in another combo.
Imports ClassesDraveDex.Configuracoes
Imports Util.Conversoes

Partial Public Class FRM_Cotacao_Preco
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Importa/Adiciona Produto "
    ''' <summary>
    ''' Returns True only when a row is added. The duplicate exit and the exception path both leave
    ''' the default False. Price, unit, group and subgroup come from the parameters, while quantity,
    ''' supplier, payment and delivery are read straight from the form controls.
    ''' </summary>
    Private Function AdicionaItemListaSimples(ByVal CodigoProduto As String, ByVal NomeProduto As String, _
                                              ByVal GrupoProduto As String, ByVal SubgrupoProduto As String, _
                                              ByVal PrecoCompra As String, ByVal UnidadeCompra As String) As Boolean

        Try
            Dim LojaMarcada As Integer
            Dim i As Integer

            ' The schema is rebuilt only while GridView2 has no rows. The old tables are cleared,
            ' and new DataSet and DataTable instances replace the form-level ones, so anything
            ' left in the old table is dropped.
            If GridView2.DataRowCount = 0 Then
                DataSet_Cotacao.Tables.Clear()
                DataSet_Cotacao = New DataSet
                DataTable_Cotacao = New DataTable
                DataTable_Cotacao.TableName = "Tabela"

                ' These column names must match the keys assigned to ItemDataRow below and the
                ' names read back from GridView2. Renaming a column on one side breaks the other
                ' side.
                AdicionaColuna("Código Produto", 2)
                AdicionaColuna("Nome Produto", 2)
                AdicionaColuna("Unidade Compra", 2)
                AdicionaColuna("Preço Compra", 1)
                AdicionaColuna("Loja", 1)
                AdicionaColuna("Qtde", 1)
                AdicionaColuna("Fornecedor", 2)
                AdicionaColuna("Fornecedor1", 1)
                AdicionaColuna("Fornecedor2", 1)

                AdicionaColuna("Pagamento", 2)
                AdicionaColuna("Entrega", 3)

                AdicionaColuna("Grupo", 2)
                AdicionaColuna("Subgrupo", 2)
                AdicionaColuna("Valor", 1)

                ' The table is added to the DataSet only after its columns exist. Later code
                ' reaches it by position as Tables(0), so it must stay the first table.
                DataSet_Cotacao.Tables.Add(DataTable_Cotacao)
            End If

            ' The first checked store wins, and the check is a match on the cell's display text.
            ' If the grid has rows but none is checked, LojaMarcada keeps its initial 0.
            For i = 0 To GridView5.DataRowCount - 1
                If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                    LojaMarcada = Int(GridView5.GetRowCellDisplayText(i, "Código Loja"))
                    Exit For
                End If
            Next

            ' The configured starting store is used only when the store grid is completely empty.
            If GridView5.DataRowCount = 0 Then
                LojaMarcada = Config.NumeroLojaIni
            End If

            If GridView2.DataRowCount > 0 Then
                For i = 0 To GridView2.DataRowCount - 1
                    ' A row counts as a duplicate only when both the product code and the store
                    ' match, so the same product can be listed once per store. For example,
                    ' product 15 already listed for store 1 can still be added for store 2. The
                    ' display text is compared with numeric values, so the text is converted to a
                    ' number for the comparison.
                    If GridView2.GetRowCellDisplayText(i, "Código Produto") = Converters.CDblMister(CodigoProduto) And _
                       GridView2.GetRowCellDisplayText(i, "Loja") = Converters.CDblMister(LojaMarcada) Then
                        MontaMsgBox("Este produto já está na lista!", 2, Config.paf_nome)
                        LimpaTextos()
                        ' Leaves without adding a row, after the inputs have already been cleared.
                        Exit Function
                    End If
                Next
            End If

            ' ItemDataRow is a form-level field reused for every new row, so it only points at the
            ' most recently added row.
            ItemDataRow = DataSet_Cotacao.Tables(0).NewRow()
            ItemDataRow("Código Produto") = CodigoProduto
            ItemDataRow("Nome Produto") = NomeProduto
            ItemDataRow("Unidade Compra") = UnidadeCompra
            ItemDataRow("Preço Compra") = PrecoCompra
            ItemDataRow("Loja") = LojaMarcada
            ItemDataRow("Qtde") = CDbl2(txtQtdeCompra.Text)
            ItemDataRow("Fornecedor") = cbFornecedor1.Text
            ' The Fornecedor1 column stores the typed supplier price. The Fornecedor2 column
            ' stores the code selected in cbFornecedor1, not the second supplier.
            ItemDataRow("Fornecedor1") = CDbl2(txtPrecoForn.Text)
            ItemDataRow("Fornecedor2") = CDbl2(cbFornecedor1.SelectedValue)
            ItemDataRow("Pagamento") = txtCondPagto.Text

            ItemDataRow("Entrega") = txtDataPrazo.Text
            ItemDataRow("Grupo") = GrupoProduto
            ItemDataRow("Subgrupo") = SubgrupoProduto
            ' Line total is price times quantity, for example 2.5 × 4 = 10. It is read from the
            ' same two boxes used for the Fornecedor1 and Qtde columns.
            ItemDataRow("Valor") = CDbl2(txtPrecoForn.Text) * CDbl2(txtQtdeCompra.Text)
            DataSet_Cotacao.Tables(0).Rows.Add(ItemDataRow)

            ' Clearing the inputs and focusing the product code box readies the form for the next
            ' entry.
            LimpaTextos()

            Return True


        Catch ex As Exception
            ' After logging, the function falls through and returns the default False.
            ComCLS.cErro.GravaLogErro(ex, Me, "", True)
        End Try
    End Function


    ''' <summary>
    ''' Clears every input box, including the product code, then returns focus to the code box. Any
    ''' exception is swallowed without notice.
    ''' </summary>
    Private Sub LimpaTextos()
        Try
            txtCodigoProduto.Text = ""
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtFornecedor.Text = ""
            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
            txtQtdeCompra.Text = ""
            txtPrecoForn.Text = ""
            txtCodigoProduto.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Unlike LimpaTextos, this keeps the product code and does not move focus, so product details
    ''' can be reset while the typed code stays.
    ''' </summary>
    Private Sub LimpaProduto()
        Try
            txtNomeProduto.Text = ""
            txtGrupo.Text = ""
            txtSubgrupo.Text = ""
            txtFornecedor.Text = ""
            txtPrecoCompra.Text = ""
            txtFator.Text = ""
            txtUnidadeCompra.Text = ""
            txtQtdeCompra.Text = ""
            txtPrecoForn.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passing an empty string selects the confirmation path, which removes the focused row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            RemoveItem("")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after a row is deleted. It returns False for an empty grid, a declined
    ''' confirmation or an exception. A closed quotation also exits with the default False after its
    ''' message. A non-empty Linha is used as a row handle and deleted without asking; text that
    ''' cannot convert to a handle ends in the empty Catch.
    ''' </summary>
    Private Function RemoveItem(ByVal Linha As String) As Boolean
        Try
            If GridView2.DataRowCount = 0 Then
                RemoveItem = False
                Exit Function
            End If

            If chkEncerrada.Checked Then
                MontaMsgBox("Esta cotação já foi encerrada e não pode ser atualizada!", 1, Config.paf_nome)
                Exit Function
            End If

            If Linha = "" Then
                ' A result of 7 from MontaMsgBox cancels the removal.
                If MontaMsgBox("Deseja remover o item selecionado?", 5, Config.paf_nome) = 7 Then
                    RemoveItem = False
                    Exit Function
                End If
                GridView2.DeleteRow(GridView2.FocusedRowHandle)

            Else
                GridView2.DeleteRow(Linha)

            End If

            RemoveItem = True

        Catch ex As Exception

        End Try
    End Function

#End Region

#Region " Fornecedores "
    Private Sub chkFornecedor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor1.CheckedChanged
        Try
            HabilitaFornecedor1()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The combo shows supplier names and carries supplier codes as values, ordered by name. If
    ''' loading fails or returns no suppliers, the box is unchecked. That raises CheckedChanged
    ''' again, which runs the else branch and AtualizaDatasetFornecedores; the Exit Sub then skips
    ''' this call's own refresh.
    ''' </summary>
    Private Sub HabilitaFornecedor1()
        Try
            If chkFornecedor1.Checked Then

                If Not PreencheComboBox(cbFornecedor1, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores " & _
                " order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") Then
                    chkFornecedor1.Checked = False
                    Exit Sub
                End If

                If cbFornecedor1.Items.Count = 0 Then
                    MontaMsgBox("Nenhum fornecedor cadastrado!", 1, Config.paf_nome)
                    chkFornecedor1.Checked = False
                    Exit Sub
                End If

                cbFornecedor1.Enabled = True

                ' Only supplier 1 depends on blnCotacaoSimples. In that mode its grid column is
                ' never shown, and unchecking leaves the combo loaded and enabled.
                If Not blnCotacaoSimples Then
                    ColFornecedor1.Visible = True
                    ' Setting the index past the last visible column appends the newly enabled
                    ' supplier column at the right end of the grid.
                    ColFornecedor1.VisibleIndex = GridView2.VisibleColumns.Count + 1
                    ' The caption is read from the combo before SelectedIndex is forced to 0
                    ' below. Moving these lines changes which text becomes the column header.
                    ColFornecedor1.Caption = cbFornecedor1.Text

                    ColFornecedor1.OptionsColumn.ReadOnly = False
                    ColFornecedor1.OptionsColumn.AllowEdit = True
                End If

                cbFornecedor1.SelectedIndex = 0

            Else
                If Not blnCotacaoSimples Then
                    cbFornecedor1.DataSource = Nothing
                    cbFornecedor1.Enabled = False
                    ColFornecedor1.Visible = False
                    ColFornecedor1.Caption = "Forn 1"
                End If

            End If

            ' Runs after both checking and unchecking, so the supplier data is refreshed for every
            ' state change that reaches this point.
            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkFornecedor2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor2.CheckedChanged
        Try
            HabilitaFornecedor2()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as supplier 1 but has no simple-quotation check. The column and combo are
    ''' always shown on check and reset on uncheck.
    ''' </summary>
    Private Sub HabilitaFornecedor2()
        Try
            If chkFornecedor2.Checked = True Then

                If Not PreencheComboBox(cbFornecedor2, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores " & _
                " order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") Then
                    chkFornecedor2.Checked = False
                    Exit Sub
                End If

                If cbFornecedor2.Items.Count = 0 Then
                    MontaMsgBox("Nenhum fornecedor cadastrado!", 1, Config.paf_nome)
                    chkFornecedor2.Checked = False
                    Exit Sub
                End If

                cbFornecedor2.Enabled = True
                ColFornecedor2.Visible = True
                ColFornecedor2.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ColFornecedor2.Caption = cbFornecedor2.Text
                cbFornecedor2.SelectedIndex = 0

            Else
                cbFornecedor2.DataSource = Nothing
                cbFornecedor2.Enabled = False
                ColFornecedor2.Visible = False
                ' Every supplier column gets the caption "Forn 1" when hidden. A real caption is
                ' set again on the next check.
                ColFornecedor2.Caption = "Forn 1"

            End If
            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkFornecedor3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor3.CheckedChanged
        Try
            HabilitaFornecedor3()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as supplier 2, applied to the third combo and column.
    ''' </summary>
    Private Sub HabilitaFornecedor3()
        Try
            If chkFornecedor3.Checked = True Then

                If Not PreencheComboBox(cbFornecedor3, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores " & _
                " order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") Then
                    chkFornecedor3.Checked = False
                    Exit Sub
                End If

                If cbFornecedor3.Items.Count = 0 Then
                    MontaMsgBox("Nenhum fornecedor cadastrado!", 1, Config.paf_nome)
                    chkFornecedor3.Checked = False
                    Exit Sub
                End If
                cbFornecedor3.Enabled = True

                ColFornecedor3.Visible = True
                ColFornecedor3.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ColFornecedor3.Caption = cbFornecedor3.Text
                cbFornecedor3.SelectedIndex = 0

            Else
                cbFornecedor3.DataSource = Nothing
                cbFornecedor3.Enabled = False
                ColFornecedor3.Visible = False
                ColFornecedor3.Caption = "Forn 1"

            End If
            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkFornecedor4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFornecedor4.CheckedChanged
        Try
            HabilitaFornecedor4()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as supplier 2, applied to the fourth combo and column.
    ''' </summary>
    Private Sub HabilitaFornecedor4()
        Try
            If chkFornecedor4.Checked = True Then

                If Not PreencheComboBox(cbFornecedor4, "SELECT [Código Fornecedor], [Nome Fornecedor] FROM Fornecedores " & _
                " order by [Nome Fornecedor]", "Nome Fornecedor", "Código Fornecedor") Then
                    chkFornecedor4.Checked = False
                    Exit Sub
                End If

                If cbFornecedor4.Items.Count = 0 Then
                    MontaMsgBox("Nenhum fornecedor cadastrado!", 1, Config.paf_nome)
                    chkFornecedor4.Checked = False
                    Exit Sub
                End If

                cbFornecedor4.Enabled = True
                ColFornecedor4.Visible = True
                ColFornecedor4.VisibleIndex = GridView2.VisibleColumns.Count + 1
                ColFornecedor4.Caption = cbFornecedor4.Text
                cbFornecedor4.SelectedIndex = 0

            Else
                cbFornecedor4.DataSource = Nothing
                cbFornecedor4.Enabled = False
                ColFornecedor4.Visible = False
                ColFornecedor4.Caption = "Forn 1"

            End If
            AtualizaDatasetFornecedores()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The required item count rises with each check: more than 1 item against supplier 2, more
    ''' than 2 against supplier 3, more than 3 against supplier 4. For example, with 3 items and
    ''' index 2 clashing with supplier 2, the combo moves to (2+1) Mod 3 = 0.
    ''' </summary>
    Private Sub EscolheFornecedor1()
        Try
            ' Each clash moves this combo to the next entry, wrapping to the first after the last. Checks run against suppliers 2, 3 and
            ' 4 in turn, and a move made for one clash is not checked again against earlier ones.
            If cbFornecedor1.SelectedValue = cbFornecedor2.SelectedValue Then
                If cbFornecedor1.Items.Count > 1 Then
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, Config.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If

            ' Unchecking in an earlier clash does not stop the method, so the later comparisons
            ' still run against the combo's current selection.
            If cbFornecedor1.SelectedValue = cbFornecedor3.SelectedValue Then
                If cbFornecedor1.Items.Count > 2 Then
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If

            If cbFornecedor1.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor1.Items.Count > 3 Then
                    cbFornecedor1.SelectedIndex = (cbFornecedor1.SelectedIndex + 1) Mod cbFornecedor1.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor1.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same shift-on-clash rule as supplier 1, checking against suppliers 1, 3 and 4 in
    ''' that order.
    ''' </summary>
    Private Sub EscolheFornecedor2()
        Try
            If cbFornecedor2.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor2.Items.Count > 1 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, Config.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If

            If cbFornecedor2.SelectedValue = cbFornecedor3.SelectedValue Then
                If cbFornecedor2.Items.Count > 2 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If

            If cbFornecedor2.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor2.Items.Count > 3 Then
                    cbFornecedor2.SelectedIndex = (cbFornecedor2.SelectedIndex + 1) Mod cbFornecedor2.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor2.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same shift-on-clash rule, checking against suppliers 1, 2 and 4 in that order, with
    ''' thresholds of 1, 2 and 3 items.
    ''' </summary>
    Private Sub EscolheFornecedor3()
        Try
            If cbFornecedor3.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor3.Items.Count > 1 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, Config.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If

            If cbFornecedor3.SelectedValue = cbFornecedor2.SelectedValue Then
                If cbFornecedor3.Items.Count > 2 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If

            If cbFornecedor3.SelectedValue = cbFornecedor4.SelectedValue Then
                If cbFornecedor3.Items.Count > 3 Then
                    cbFornecedor3.SelectedIndex = (cbFornecedor3.SelectedIndex + 1) Mod cbFornecedor3.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor3.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same shift-on-clash rule, checking against suppliers 1, 2 and 3 in that order. A
    ''' move made to clear a later clash is not checked again against the earlier suppliers.
    ''' </summary>
    Private Sub EscolheFornecedor4()
        Try
            If cbFornecedor4.SelectedValue = cbFornecedor1.SelectedValue Then
                If cbFornecedor4.Items.Count > 1 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else
                    MontaMsgBox("O único fornecedor cadastrado ja está escolhido!", 2, Config.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If

            If cbFornecedor4.SelectedValue = cbFornecedor2.SelectedValue Then
                If cbFornecedor4.Items.Count > 2 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If

            If cbFornecedor4.SelectedValue = cbFornecedor3.SelectedValue Then
                If cbFornecedor4.Items.Count > 3 Then
                    cbFornecedor4.SelectedIndex = (cbFornecedor4.SelectedIndex + 1) Mod cbFornecedor4.Items.Count
                Else
                    MontaMsgBox("Os fornecedores cadastrados ja estão escolhidos!", 2, Config.paf_nome)
                    chkFornecedor4.Checked = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
