' Builds and edits the stock-count list shown in GridControl1 through GridView2. ProdutoADD
' queries either the main stock table or a secondary stock joined to it, and binds the result as
' the form-level dsI. LinhaInventarioADD appends single rows, creating the same column layout by
' hand when the grid is empty. Once rows are loaded, the stock and reason selectors are disabled.
' Grid events call CalculaLinha to keep each row's Diferença and Valor in step with the counted
' quantity, and the shared fields dsI, dtI and dr are reused across these methods.
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Novas Funções"

    ''' <summary>
    ''' Returns True only when a query result with at least one row is bound to the grid. A filled
    ''' product-code box sends the work to CoditoProdutoADD, and the function then returns False.
    ''' </summary>
    Private Function ProdutoADD() As Boolean
        Dim SQL As String
        Dim Retorno As Boolean = False
        ProdutoADD = Retorno
        Dim Pesquisa As Boolean = False
        Try
            If txtCodigoProduto.Text <> "" Then
                CoditoProdutoADD()
                Exit Function
            End If

            ' A non-empty grid means a list is already loaded, so the user must confirm before it
            ' is replaced; answering No keeps the current list.
            If GridView2.DataRowCount <> 0 Then
                If MsgBox("Existe um inventário aberto, deseja cancelar e carregar esta novo ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Config.paf_nome) = MsgBoxResult.No Then
                    Exit Function
                End If
            End If
            ' The unit-mode checkbox is locked while the query is built and run. The Finally block
            ' unlocks it on every exit path, including early exits and errors.
            chkPorUNDCompra.Enabled = False

            ' Stock code 0 selects the main Estoque table. Any other value reads quantities from
            ' Estoque Auxiliar for that stock code, while name, prices and divisor still come from
            ' Estoque.
            If cboEstoque.EditValue = 0 Then
                ' In purchase-unit mode, quantities are divided by Dividido Por and the purchase
                ' price is the unit price. With Dividido Por 12, stock 24 and Preço Compra 36,
                ' this gives Quantidade Atual 2 and Preço Unitário 36.
                If chkPorUNDCompra.Checked = True Then
                    ' Quantidade Contada starts equal to Quantidade Atual, so Diferença and Valor
                    ' are computed as zero. Every row therefore starts with no discrepancy until
                    ' the user types a count.
                    SQL = SQL & "SELECT "
                    SQL = SQL & "    E.[Código Produto], "
                    SQL = SQL & "    E.[Nome Produto], "
                    SQL = SQL & "   (E.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Atual', "
                    SQL = SQL & "    E.[Preço Compra] As 'Preço Unitário', "
                    SQL = SQL & "    E.[Preço Compra], "
                    SQL = SQL & "    E.[Dividido Por], "
                    SQL = SQL & "    E.[Grupo], "
                    SQL = SQL & "    E.[Subgrupo], "
                    SQL = SQL & "    E.[Fornecedor], "
                    SQL = SQL & "    E.[Unidade] as [Unidade 2], "
                    SQL = SQL & "    E.[Unidade Compra] as [Unidade Venda], "
                    SQL = SQL & "   (E.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Contada', "
                    SQL = SQL & "   (E.[Quantidade Estoque] / E.[Dividido Por]) - (E.[Quantidade Estoque] / E.[Dividido Por]) As Diferença, "
                    SQL = SQL & "   (E.[Quantidade Estoque] - E.[Quantidade Estoque]) * 0 As Valor, "
                    SQL = SQL & "    CAST(1 As bit) 'Por Unidade Compra' "
                    SQL = SQL & "FROM "
                    SQL = SQL & "   [Estoque] E "
                    SQL = SQL & "WHERE "
                    ' Only plain products, or composite products already marked as processed,
                    ' belong to the store configured in ConfigLoja.
                    SQL = SQL & "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND E.[Loja] = " & ConfigLoja & Space(1)
                Else
                    ' In sale-unit mode, quantity stays in stock units and the price is divided
                    ' instead. With the same numbers, this gives Quantidade Atual 24 and Preço
                    ' Unitário 3.
                    SQL = SQL & "SELECT "
                    SQL = SQL & "    E.[Código Produto], "
                    SQL = SQL & "    E.[Nome Produto], "
                    SQL = SQL & "    E.[Quantidade Estoque] As 'Quantidade Atual', "
                    SQL = SQL & "    E.[Preço Compra] / E.[Dividido Por] As 'Preço Unitário', "
                    SQL = SQL & "    E.[Preço Compra], "
                    SQL = SQL & "    E.[Dividido Por], "
                    SQL = SQL & "    E.[Grupo], "
                    SQL = SQL & "    E.[Subgrupo], "
                    SQL = SQL & "    E.[Fornecedor], "
                    SQL = SQL & "    E.[Unidade] as [Unidade 2], "
                    SQL = SQL & "    E.[Unidade] as [Unidade Venda], "
                    SQL = SQL & "    E.[Quantidade Estoque] As 'Quantidade Contada', "
                    SQL = SQL & "    E.[Quantidade Estoque] - E.[Quantidade Estoque] As Diferença, "
                    SQL = SQL & "   (E.[Quantidade Estoque] - E.[Quantidade Estoque]) * 0 As Valor, "
                    SQL = SQL & "    CAST(0 As bit) 'Por Unidade Compra' "
                    SQL = SQL & "FROM "
                    SQL = SQL & "   [Estoque] E "
                    SQL = SQL & "WHERE "
                    SQL = SQL & "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND E.[Loja] = " & ConfigLoja & Space(1)
                End If
            Else
                If chkPorUNDCompra.Checked = True Then
                    SQL = SQL & "SELECT "
                    SQL = SQL & "    EA.[Código Produto], "
                    SQL = SQL & "    E.[Nome Produto], "
                    SQL = SQL & "   (EA.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Atual', "
                    SQL = SQL & "    E.[Preço Compra] As 'Preço Unitário', "
                    SQL = SQL & "    E.[Preço Compra], "
                    SQL = SQL & "    E.[Dividido Por], "
                    SQL = SQL & "    E.[Grupo], "
                    SQL = SQL & "    E.[Subgrupo], "
                    SQL = SQL & "    E.[Fornecedor], "
                    SQL = SQL & "    E.[Unidade] as [Unidade 2], "
                    SQL = SQL & "    E.[Unidade Compra] as [Unidade Venda], "
                    SQL = SQL & "   (EA.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Contada', "
                    SQL = SQL & "   (EA.[Quantidade Estoque] / E.[Dividido Por]) - (EA.[Quantidade Estoque] / E.[Dividido Por]) As Diferença, "
                    SQL = SQL & "   (EA.[Quantidade Estoque] - EA.[Quantidade Estoque]) * 0 As Valor, "
                    SQL = SQL & "    CAST(1 As bit) 'Por Unidade Compra' "
                    SQL = SQL & "FROM "
                    ' The join matches both product code and store, so an auxiliary row only picks
                    ' up the master data of the same store.
                    SQL = SQL & "   [Estoque Auxiliar] EA INNER JOIN [Estoque] E ON EA.[Código Produto] = E.[Código Produto] AND EA.Loja = E.Loja "
                    SQL = SQL & "WHERE "
                    SQL = SQL & "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND EA.[Código Estoque] = " & cboEstoque.EditValue & " AND EA.[Loja] = " & ConfigLoja & Space(1)
                Else
                    SQL = SQL & "SELECT "
                    SQL = SQL & "    EA.[Código Produto], "
                    SQL = SQL & "    E.[Nome Produto], "
                    SQL = SQL & "    EA.[Quantidade Estoque] As 'Quantidade Atual', "
                    SQL = SQL & "    E.[Preço Compra] / E.[Dividido Por] As 'Preço Unitário', "
                    SQL = SQL & "    E.[Preço Compra], "
                    SQL = SQL & "    E.[Dividido Por], "
                    SQL = SQL & "    E.[Grupo], "
                    SQL = SQL & "    E.[Subgrupo], "
                    SQL = SQL & "    E.[Fornecedor], "
                    SQL = SQL & "    E.[Unidade] as [Unidade 2], "
                    SQL = SQL & "    E.[Unidade] as [Unidade Venda], "
                    SQL = SQL & "    EA.[Quantidade Estoque] As 'Quantidade Contada', "
                    SQL = SQL & "    EA.[Quantidade Estoque] - EA.[Quantidade Estoque] As Diferença, "
                    SQL = SQL & "   (EA.[Quantidade Estoque] - EA.[Quantidade Estoque]) * 0 As Valor, "
                    SQL = SQL & "    CAST(0 As bit) 'Por Unidade Compra' "
                    SQL = SQL & "FROM "
                    SQL = SQL & "   [Estoque Auxiliar] EA INNER JOIN [Estoque] E ON EA.[Código Produto] = E.[Código Produto] AND EA.Loja = E.Loja "
                    SQL = SQL & "WHERE "
                    SQL = SQL & "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND EA.[Código Estoque] = " & cboEstoque.EditValue & " AND EA.[Loja] = " & ConfigLoja & Space(1)
                End If
            End If
            ' Each non-empty filter box appends one more AND condition and records that a
            ' criterion was chosen. The conditions combine, so group plus supplier narrows to
            ' products that match both.
            If txtGrupo.Text <> "" Then
                Pesquisa = True
                SQL = SQL & " AND E.[Grupo] = " & crtTexto(txtGrupo.Text)
            End If
            If txtSubgrupo.Text <> "" Then
                Pesquisa = True
                SQL = SQL & " AND E.[Subgrupo] = " & crtTexto(txtSubgrupo.Text)
            End If
            If txtFornecedor.Text <> "" Then
                Pesquisa = True
                SQL = SQL & " AND E.[Fornecedor] = " & crtTexto(txtFornecedor.Text)
            End If
            If txtPeriodicidade.Text <> "" Then
                Pesquisa = True
                SQL = SQL & " AND E.[Periodicidade Inventario] = " & crtTexto(txtPeriodicidade.Text)
            End If

            ' With no filter at all the query would load every eligible product of the store, so
            ' the user confirms first. Answering No returns False.
            If Pesquisa = False Then
                If MsgBox("Nenhum critério escolhido, carregar todos os produtos ?", vbQuestion + vbYesNo, Config.paf_nome) = vbNo Then
                    ProdutoADD = False
                    Exit Function
                End If
            End If
            ' The final SQL text is written to a file through ComCLS before it is executed.
            ComCLS.WriteFileIO("C:\Ms\Misterchefnet\Comando.txt", SQL, True)
            dsI = New DataSet

            dsI = ComCLS.RetornaDataSet(Config.ConexaoDados, SQL, Config.TemWEB, True)

            ' The grid is detached and then bound to the first table of the new result set,
            ' replacing any previous list.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dsI.Tables(0)
            ' An empty result leaves the selectors enabled and returns False, so the user can
            ' change the criteria and try again.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
                Exit Function
            End If
            ' Locking the stock and reason selectors keeps the loaded quantities tied to the stock
            ' they were read from.
            cboEstoque.Enabled = False
            cboMotivoInventario.Enabled = False
            ProdutoADD = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            chkPorUNDCompra.Enabled = True
        End Try
    End Function
    ''' <summary>
    ''' Runs ProdutoADD and ignores its result; any exception that escapes is swallowed.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If ProdutoADD() Then

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds a column named Coluna to DTable. Tipo 1 is Decimal, 2 String, 3 DateTime and 4 Boolean;
    ''' any other value leaves the DataColumn default type, String. A duplicate name makes Add
    ''' throw, which is reported and logged, and the function returns False.
    ''' </summary>
    Private Function ColunaDatasetADD(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Integer) As Boolean
        Dim Retorno As Boolean = False
        ColunaDatasetADD = Retorno
        Try
            Dim Colunas As DataColumn
            Colunas = New DataColumn()
            Colunas.ColumnName = Coluna

            Select Case Tipo
                Case 1 : Colunas.DataType = System.Type.GetType("System.Decimal")
                Case 2 : Colunas.DataType = System.Type.GetType("System.String")
                Case 3 : Colunas.DataType = System.Type.GetType("System.DateTime")
                Case 4 : Colunas.DataType = System.Type.GetType("System.Boolean")

            End Select


            DTable.Columns.Add(Colunas)
            Retorno = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Appends one row to the first table of dsE through the shared dr field. dsE must already hold
    ''' a table with Código Estoque and Nome Estoque columns, or the error is logged and False is
    ''' returned.
    ''' </summary>
    Private Function LinhaEstoqueADD(ByVal Codigo As String, ByVal Estoque As String) As Boolean

        Dim Retorno As Boolean = False
        LinhaEstoqueADD = Retorno
        Try
            dr = dsE.Tables(0).NewRow
            dr("Código Estoque") = Codigo
            dr("Nome Estoque") = Estoque
            dsE.Tables(0).Rows.Add(dr)

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Adds one product row to the inventory list held in dsI. Returns False when the product is
    ''' already listed or an error occurs; otherwise it returns True and clears the product-code
    ''' box.
    ''' </summary>
    Private Function LinhaInventarioADD(ByVal Codigo As String, ByVal Produto As String, ByVal Grupo As String, ByVal Subgrupo As String, ByVal Preco As String, ByVal CompraUND As String, ByVal VendaUND As String, ByVal ContadaQTDE As String, ByVal AtualQTDE As String,
                                       ByVal Diferenca As String, ByVal Fornecedor As String, ByVal Fator As String, ByVal Valor As String, ByVal PrecoUn As String, ByVal chkCompraUND As Boolean, ByVal pendente As Boolean) As Boolean
        Dim Retorno As Boolean = False
        Dim Item As Integer

        LinhaInventarioADD = Retorno
        Try
            ' With an empty grid, dsI is replaced by a new dataset holding one table. Its 15
            ' columns carry the same names the query in ProdutoADD returns, so grid columns bind
            ' the same way for either source.
            If GridView2.DataRowCount = 0 Then
                dsI = New DataSet
                dtI = New DataTable
                dsI.Tables.Clear()
                dtI.TableName = "Tabela"
                ColunaDatasetADD(dtI, "Código Produto", 2)
                ColunaDatasetADD(dtI, "Nome Produto", 2)
                ColunaDatasetADD(dtI, "Unidade Venda", 2)
                ColunaDatasetADD(dtI, "Unidade 2", 2)
                ColunaDatasetADD(dtI, "Preço Unitário", 1)
                ColunaDatasetADD(dtI, "Quantidade Contada", 1)
                ColunaDatasetADD(dtI, "Quantidade Atual", 1)
                ColunaDatasetADD(dtI, "Diferença", 1)
                ColunaDatasetADD(dtI, "Fornecedor", 2)
                ColunaDatasetADD(dtI, "Grupo", 2)
                ColunaDatasetADD(dtI, "Subgrupo", 2)
                ColunaDatasetADD(dtI, "Valor", 1)
                ColunaDatasetADD(dtI, "Preço Compra", 1)
                ColunaDatasetADD(dtI, "Dividido Por", 1)
                ColunaDatasetADD(dtI, "Por Unidade Compra", 4)
                dsI.Tables.Add(dtI)
            End If

            If GridView2.DataRowCount <> 0 Then
                ' Scans the grid's displayed product codes; a match stops the add, warns the user
                ' and clears and refocuses the code box.
                For Item = 0 To GridView2.DataRowCount - 1
                    If GridView2.GetRowCellDisplayText(Item, "Código Produto") = CDbl2(Codigo) Then
                        MsgBox("Este produto já está na lista !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        LimpaeFoco(txtCodigoProduto, True)
                        Exit Function

                    End If
                Next
            End If
            ' A pending row is stored with the values as given. Quantidade Contada is stored
            ' uncast, and Unidade Venda takes the purchase unit whatever the mode; nothing is
            ' recalculated here.
            If pendente = True Then
                dr = dsI.Tables(0).NewRow
                dr("Código Produto") = Codigo
                dr("Nome Produto") = Produto
                dr("Unidade 2") = VendaUND
                dr("Unidade Venda") = CompraUND
                dr("Quantidade Contada") = ContadaQTDE
                dr("Quantidade Atual") = CDbl2(AtualQTDE)
                dr("Diferença") = CDbl2(Diferenca)
                dr("Fornecedor") = Fornecedor
                dr("Valor") = CDbl2(Valor)
                dr("Preço Unitário") = CDbl2(PrecoUn)
                dr("Grupo") = Grupo
                dr("Subgrupo") = Subgrupo
                dr("Preço Compra") = CDbl2(Preco)
                dr("Dividido Por") = CDbl2(Fator)
                dr("Por Unidade Compra") = CBool2(chkCompraUND)
                dsI.Tables(0).Rows.Add(dr)


            Else
                ' Sale-unit mode derives the unit price as Preco / Fator. With Contada 20, Atual
                ' 24, Preco 36 and Fator 12, Diferença is -4, Valor is (-4 × 36) / 12 = -12 and
                ' Preço Unitário is 3.
                If chkCompraUND = False Then
                    dr = dsI.Tables(0).NewRow
                    dr("Código Produto") = Codigo
                    dr("Nome Produto") = Produto
                    dr("Unidade 2") = VendaUND
                    dr("Unidade Venda") = VendaUND
                    dr("Quantidade Contada") = CDbl2(ContadaQTDE)
                    dr("Quantidade Atual") = CDbl2(AtualQTDE)
                    dr("Diferença") = CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)
                    dr("Fornecedor") = Fornecedor
                    ' A Fator of zero makes this division fail or produce a non-finite value,
                    ' depending on what CDbl2 returns.
                    dr("Valor") = CDbl2((CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)) * CDbl2(Preco)) / CDbl2(Fator)
                    dr("Preço Unitário") = CDbl2(Preco) / CDbl2(Fator)
                    dr("Grupo") = Grupo
                    dr("Subgrupo") = Subgrupo
                    dr("Preço Compra") = CDbl2(Preco)
                    dr("Dividido Por") = CDbl2(Fator)
                    dr("Por Unidade Compra") = CBool2(chkCompraUND)
                    dsI.Tables(0).Rows.Add(dr)
                Else
                    dr = dsI.Tables(0).NewRow
                    dr("Código Produto") = Codigo
                    dr("Nome Produto") = Produto
                    dr("Unidade 2") = VendaUND
                    dr("Unidade Venda") = CompraUND
                    dr("Quantidade Contada") = CDbl2(ContadaQTDE)
                    dr("Quantidade Atual") = CDbl2(AtualQTDE)
                    dr("Diferença") = CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)
                    dr("Fornecedor") = Fornecedor
                    dr("Valor") = CDbl2((CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)) * CDbl2(Preco))
                    dr("Preço Unitário") = CDbl2(Preco)
                    dr("Grupo") = Grupo
                    dr("Subgrupo") = Subgrupo
                    dr("Preço Compra") = CDbl2(Preco)
                    dr("Dividido Por") = CDbl2(Fator)
                    dr("Por Unidade Compra") = CBool2(chkCompraUND)
                    dsI.Tables(0).Rows.Add(dr)
                End If


            End If
            ' Adding any row locks the stock and reason selectors, as a bulk load does.
            cboEstoque.Enabled = False
            cboMotivoInventario.Enabled = False
            Retorno = True
            txtCodigoProduto.Text = VazioTxt
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function

    ''' <summary>
    ''' Resets the filter and product-detail boxes, unchecks the closed flag and re-enables the
    ''' unit-mode checkbox. LimpaeFoco is called with False on the code box, unlike the duplicate
    ''' case, which passes True.
    ''' </summary>
    Private Sub CancelaTxt()
        Try
            chkPorUNDCompra.Enabled = True
            chkEncerrada.Checked = False
            txtNomeProduto.Text = VazioTxt
            txtGrupo.Text = VazioTxt
            txtSubgrupo.Text = VazioTxt
            txtFornecedor.Text = VazioTxt
            txtPrecoCompra.Text = VazioTxt
            txtFator.Text = VazioTxt
            txtUnidadeCompra.Text = VazioTxt
            txtQuantidadeAtual.Text = VazioTxt
            txtQuantidadeContada.Text = VazioTxt
            txtUnidadeVenda.Text = VazioTxt
            txtPeriodicidade.Text = VazioTxt
            LimpaeFoco(txtCodigoProduto, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Passes an empty row argument, so the removal always goes through the confirmation prompt for
    ''' the focused row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If CancelaRowLista(VazioTxt) = True Then
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Deletes a grid row. A non-empty Linha is parsed as a row handle and deleted without asking;
    ''' an empty one asks before deleting the focused row. Returns False for an empty grid or when
    ''' the user declines.
    ''' </summary>
    Private Function CancelaRowLista(ByVal Linha As String) As Boolean
        Dim Retorno As Boolean = False
        CancelaRowLista = Retorno
        Try
            If GridView2.DataRowCount = 0 Then
                CancelaRowLista = False
                Exit Function
            End If

            If Linha <> "" Then
                ' A non-numeric Linha makes CInt throw, which is reported and logged, and the
                ' function returns False.
                GridView2.DeleteRow(CInt(Linha))
            ElseIf MsgBox("Deseja remover o item selecionado ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                GridView2.DeleteRow(GridView2.FocusedRowHandle)
            Else
                CancelaRowLista = False
                Exit Function
            End If

            Retorno = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        Return Retorno
    End Function
    ''' <summary>
    ''' Recomputes one row from its own cells: Diferença is Contada minus Atual, and Valor is
    ''' Diferença times Preço Unitário. With Contada 30, Atual 24 and unit price 3, Diferença is 6
    ''' and Valor is 18.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        Try
            ' Commits the pending edit so the calculation reads the value being typed.
            GridView2.PostEditor()
            GridView2.SetRowCellValue(Linha, "Diferença", CDbl2(GridView2.GetRowCellValue(Linha, "Quantidade Contada")) - CDbl2(GridView2.GetRowCellValue(Linha, "Quantidade Atual")))
            ' Valor reads Diferença back from the row, so it must be set after Diferença;
            ' reversing the two lines would price the old difference.
            GridView2.SetRowCellValue(Linha, "Valor", CDbl2(GridView2.GetRowCellValue(Linha, "Diferença")) * CDbl2(GridView2.GetRowCellValue(Linha, "Preço Unitário")))
            ' Commits the focused row to the bound table.
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Forces the grid's summaries, group summaries and total summaries to recompute after rows
    ''' change; any error is ignored.
    ''' </summary>
    Private Sub AtualizaTotalLista()
        Try

            GridView2.UpdateSummary()
            GridView2.UpdateGroupSummary()
            GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Leaving the grid recalculates the focused row, so a count typed without pressing Enter still
    ''' updates Diferença and Valor. An empty grid is skipped.
    ''' </summary>
    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.LostFocus
        Try
            If GridView2.DataRowCount <> 0 Then

            Else
                Exit Sub
            End If
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter recalculates the focused row. Handled stays False, so the grid still processes the key
    ''' normally.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If e.KeyCode = Keys.Enter Then
                CalculaLinha(GridView2.FocusedRowHandle)
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates on every character typed, so the row figures follow the edit as it is entered.
    ''' </summary>
    Private Sub GridView2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView2.KeyPress
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Also recalculates on key down, including navigation keys; each call posts the editor first,
    ''' so the row left by the keystroke is computed from its committed value.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
        End Try
    End Sub

End Class
