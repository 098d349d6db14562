' Builds and maintains the inventory count list in GridControl1/GridView2. ProdutoADD either hands
' one typed product to CoditoProdutoADD or builds a SQL query over Estoque (or Estoque Auxiliar
' for a chosen stock) for the configured store, narrowed by optional criteria, and binds the
' result. LinhaInventarioADD creates a table with the same column layout when the grid is empty
' and appends one row, rejecting duplicate codes. The shared dataset dsI, the chkPorUNDCompra
' checkbox and the Dividido Por factor decide whether quantities and prices are in purchase or
' sale units. CalculaLinha recomputes difference and value after edits, and loading or adding rows
' disables the stock and reason selectors.
Imports System.Data
Imports System.Math
Imports ClassesSelleRioNet.SegurancaCls
Imports ClassesSelleRioNet
Imports FuncoesDados = TalraRel.FuncoesDados
Imports System.Drawing
Imports DevExpress.XtraEditors

Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm


#Region " TxtBox"

    ''' <summary>
    ''' Adds the product currently shown in the text boxes as one inventory row. If the grid is
    ''' empty, the row is added to a fresh table, which is then bound to the grid.
    ''' </summary>
    Private Sub CoditoProdutoADD()
        UsarCLS.RotinaErro = "CoditoProdutoADD"
        Try

            ' DataRowCount is an Integer used as a Boolean here, so any nonzero count takes this
            ' branch.
            If (GridView2.DataRowCount) Then
                ' The difference passed is current minus counted. With pendente False,
                ' LinhaInventarioADD ignores it and recomputes counted minus current itself.
                Call LinhaInventarioADD(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, _
                                        txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQuantidadeContada.Text, txtQuantidadeAtual.Text, _
                                        CStr(UsarCLS.CDbl2(txtQuantidadeAtual.Text) - UsarCLS.CDbl2(txtQuantidadeContada.Text)), txtFornecedor.Text, txtFator.Text, "", "", _
                                         chkPorUNDCompra.Checked, False)
            Else
                dsI = New DataSet
                Call LinhaInventarioADD(txtCodigoProduto.Text, txtNomeProduto.Text, txtGrupo.Text, txtSubgrupo.Text, txtPrecoCompra.Text, _
                                        txtUnidadeCompra.Text, txtUnidadeVenda.Text, txtQuantidadeContada.Text, txtQuantidadeAtual.Text, _
                                        CStr(CDbl2(txtQuantidadeAtual.Text) - CDbl2(txtQuantidadeContada.Text)), txtFornecedor.Text, txtFator.Text, "", "", _
                                         chkPorUNDCompra.Checked, False)

                ' LinhaInventarioADD builds dsI's table but does not bind it, so the first
                ' manually added row only appears after this assignment.
                GridControl1.DataSource = dsI.Tables(0)
            End If
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a whole product list from the database into the grid. When a product code is typed, it
    ''' instead adds that single product and skips the query.
    ''' </summary>
    Private Function ProdutoADD() As Boolean
        ProdutoADD = False
        Dim Comando As String
        Dim criterios As Boolean = False

        Try

            If (txtCodigoProduto.Text <> "") Then
                Call CoditoProdutoADD()
                Exit Function
            End If

            If GridView2.DataRowCount Then
                ' Reloading replaces the current list, so an existing list is only discarded after
                ' a Yes. No is the default button.
                If MsgBox("Existe um inventário aberto, deseja cancelar e carregar esta novo ?", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbNo Then Exit Function
            End If

            ' Locked while the query is built so the unit mode cannot change mid-load. The Finally
            ' block re-enables it on every exit path, including the early ones above.
            chkPorUNDCompra.Enabled = False

            ' SelectedValue 0 reads the main Estoque table. Any other value reads Estoque Auxiliar
            ' rows for that stock code, joined to Estoque by product code and store.
            If cbEstoque.SelectedValue = 0 Then 'CONSULTA SEM ESTOQUE
                ' Purchase-unit mode divides stock by Dividido Por and keeps Preço Compra as the
                ' unit price. For example, stock 24, factor 6 and price 30 give quantity 4 at 30.
                ' In sale-unit mode the same product shows 24 at 5.
                If chkPorUNDCompra.Checked Then
                    Comando = ""
                    Comando &= "SELECT "
                    Comando &= "    E.[Código Produto], "
                    Comando &= "    E.[Nome Produto], "
                    Comando &= "   (E.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Atual', "
                    Comando &= "    E.[Preço Compra] As 'Preço Unitário', "
                    Comando &= "    E.[Preço Compra], "
                    Comando &= "    E.[Dividido Por], "
                    Comando &= "    E.[Grupo], "
                    Comando &= "    E.[Subgrupo], "
                    Comando &= "    E.[Fornecedor], "
                    Comando &= "    E.[Unidade] as [Unidade 2], "
                    Comando &= "    E.[Unidade Compra] as [Unidade Venda], "
                    ' Counted quantity starts equal to the current quantity, so Diferença and
                    ' Valor start at zero until the user edits the count.
                    Comando &= "   (E.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Contada', "
                    Comando &= "   (E.[Quantidade Estoque] / E.[Dividido Por]) - (E.[Quantidade Estoque] / E.[Dividido Por]) As Diferença, "
                    Comando &= "   (E.[Quantidade Estoque] - E.[Quantidade Estoque]) * 0 As Valor, "
                    Comando &= "    CAST(1 As bit) 'Por Unidade Compra' "
                    Comando &= "FROM "
                    Comando &= "   [Estoque] E "
                    Comando &= "WHERE "
                    ' Keeps non-composite products, and composite products only when Processado is
                    ' 1. The query is limited to the configured store, and the trailing space lets
                    ' the optional AND clauses append cleanly.
                    Comando &= "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND E.[Loja] = " & UsarCLS.ConfigLoja & Space(1)
                Else
                    Comando = ""
                    Comando &= "SELECT "
                    Comando &= "    E.[Código Produto], "
                    Comando &= "    E.[Nome Produto], "
                    Comando &= "    E.[Quantidade Estoque] As 'Quantidade Atual', "
                    Comando &= "    E.[Preço Compra] / E.[Dividido Por] As 'Preço Unitário', "
                    Comando &= "    E.[Preço Compra], "
                    Comando &= "    E.[Dividido Por], "
                    Comando &= "    E.[Grupo], "
                    Comando &= "    E.[Subgrupo], "
                    Comando &= "    E.[Fornecedor], "
                    Comando &= "    E.[Unidade] as [Unidade 2], "
                    Comando &= "    E.[Unidade] as [Unidade Venda], "
                    Comando &= "    E.[Quantidade Estoque] As 'Quantidade Contada', "
                    Comando &= "    E.[Quantidade Estoque] - E.[Quantidade Estoque] As Diferença, "
                    Comando &= "   (E.[Quantidade Estoque] - E.[Quantidade Estoque]) * 0 As Valor, "
                    Comando &= "    CAST(0 As bit) 'Por Unidade Compra' "
                    Comando &= "FROM "
                    Comando &= "   [Estoque] E "
                    Comando &= "WHERE "
                    Comando &= "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND E.[Loja] = " & UsarCLS.ConfigLoja & Space(1)
                End If
            Else 'CONSULTA COM ESTOQUE
                If chkPorUNDCompra.Checked Then
                    Comando = ""
                    Comando &= "SELECT "
                    Comando &= "    EA.[Código Produto], "
                    Comando &= "    E.[Nome Produto], "
                    Comando &= "   (EA.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Atual', "
                    Comando &= "    E.[Preço Compra] As 'Preço Unitário', "
                    Comando &= "    E.[Preço Compra], "
                    Comando &= "    E.[Dividido Por], "
                    Comando &= "    E.[Grupo], "
                    Comando &= "    E.[Subgrupo], "
                    Comando &= "    E.[Fornecedor], "
                    Comando &= "    E.[Unidade] as [Unidade 2], "
                    Comando &= "    E.[Unidade Compra] as [Unidade Venda], "
                    Comando &= "   (EA.[Quantidade Estoque] / E.[Dividido Por]) As 'Quantidade Contada', "
                    Comando &= "   (EA.[Quantidade Estoque] / E.[Dividido Por]) - (EA.[Quantidade Estoque] / E.[Dividido Por]) As Diferença, "
                    Comando &= "   (EA.[Quantidade Estoque] - EA.[Quantidade Estoque]) * 0 As Valor, "
                    Comando &= "    CAST(1 As bit) 'Por Unidade Compra' "
                    Comando &= "FROM "
                    Comando &= "   [Estoque Auxiliar] EA INNER JOIN [Estoque] E ON EA.[Código Produto] = E.[Código Produto] AND EA.Loja = E.Loja "
                    Comando &= "WHERE "
                    ' The chosen stock code from the combo box is concatenated directly into the
                    ' WHERE clause.
                    Comando += "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND EA.[Código Estoque] = " & cbEstoque.SelectedValue & " AND EA.[Loja] = " & UsarCLS.ConfigLoja & Space(1)
                Else
                    Comando = ""
                    Comando &= "SELECT "
                    Comando &= "    EA.[Código Produto], "
                    Comando &= "    E.[Nome Produto], "
                    Comando &= "    EA.[Quantidade Estoque] As 'Quantidade Atual', "
                    Comando &= "    E.[Preço Compra] / E.[Dividido Por] As 'Preço Unitário', "
                    Comando &= "    E.[Preço Compra], "
                    Comando &= "    E.[Dividido Por], "
                    Comando &= "    E.[Grupo], "
                    Comando &= "    E.[Subgrupo], "
                    Comando &= "    E.[Fornecedor], "
                    Comando &= "    E.[Unidade] as [Unidade 2], "
                    Comando &= "    E.[Unidade] as [Unidade Venda], "
                    Comando &= "    EA.[Quantidade Estoque] As 'Quantidade Contada', "
                    Comando &= "    EA.[Quantidade Estoque] - EA.[Quantidade Estoque] As Diferença, "
                    Comando &= "   (EA.[Quantidade Estoque] - EA.[Quantidade Estoque]) * 0 As Valor, "
                    Comando &= "    CAST(0 As bit) 'Por Unidade Compra' "
                    Comando &= "FROM "
                    Comando &= "   [Estoque Auxiliar] EA INNER JOIN [Estoque] E ON EA.[Código Produto] = E.[Código Produto] AND EA.Loja = E.Loja "
                    Comando &= "WHERE "
                    Comando += "   (E.[Produto Composto] = 0 OR (E.[Produto Composto] = 1 AND E.[Processado] = 1)) AND EA.[Código Estoque] = " & cbEstoque.SelectedValue & " AND EA.[Loja] = " & UsarCLS.ConfigLoja & Space(1)
                End If
            End If

            'GRUPO
            If txtGrupo.Text <> "" Then
                criterios = True
                ' Each filled criterion adds an AND clause using the value returned by crtTexto,
                ' and marks that at least one filter was chosen.
                Comando &= " AND E.[Grupo] = " & crtTexto(txtGrupo.Text).ToString
            End If

            'SUBGRUPO
            If txtSubgrupo.Text <> "" Then
                criterios = True
                Comando &= " AND E.[Subgrupo] = " & crtTexto(txtSubgrupo.Text).ToString
            End If

            'FORNECEDOR
            If txtFornecedor.Text <> "" Then
                criterios = True
                Comando &= " AND E.[Fornecedor] = " & crtTexto(txtFornecedor.Text).ToString
            End If

            'PERIODICIDADE
            If txtPeriodicidade.Text <> "" Then
                criterios = True
                Comando &= " AND E.[Periodicidade Inventario] = " & crtTexto(txtPeriodicidade.Text).ToString
            End If

            ' With no group, subgroup, supplier or periodicity filter, every product of the store
            ' would be loaded, so the user must confirm.
            If criterios = False Then
                If MsgBox("Nenhum critério escolhido, carregar todos os produtos ?", _
                          vbYesNo + vbQuestion, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    ProdutoADD = False
                    Exit Function
                End If
            End If

            ' Writes the final query text to a file before running it. The result of the write is
            ' not acted on.
            If Not UsarCLS.WriteFileIO("C:\Ms\Sellerionet\Comando.txt", Comando, True) Then
            End If

            dsI = New DataSet
            ' Replaces any list already in dsI with the query result. Rows built earlier by
            ' LinhaInventarioADD are discarded.
            dsI = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)
            ' Clearing the data source first makes the grid rebuild against the new table.
            GridControl1.DataSource = Nothing
            GridControl1.DataSource = dsI.Tables(0)

            ' On an empty result, the function exits before the selectors are locked, so the user
            ' can change them and retry.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro encontrado !", vbInformation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The stock and reason selectors are frozen once a list is loaded.
            cbEstoque.Enabled = False
            cbMotivoInventario.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            chkPorUNDCompra.Enabled = True
        End Try
    End Function

    ''' <summary>
    ''' Runs the list load and discards any exception it throws.
    ''' </summary>
    Private Sub StiButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Call ProdutoADD()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " DataSet "

    ''' <summary>
    ''' Adds a typed column to DTable. Tipo codes: 1 Decimal, 2 String, 3 DateTime, 4 Boolean. Any
    ''' other code leaves DataColumn's default String type. A duplicate column name throws and is
    ''' reported, and the function returns False.
    ''' </summary>
    Private Function ColunaDatasetADD(ByVal DTable As DataTable, ByVal Coluna As String, ByVal Tipo As Int32) As Boolean
        ColunaDatasetADD = False
        Try
            Dim Coluna1 As New DataColumn
            Coluna1.ColumnName = Coluna
            Select Case Tipo
                Case 1
                    Coluna1.DataType = System.Type.GetType("System.Decimal")
                Case 2
                    Coluna1.DataType = System.Type.GetType("System.String")
                Case 3
                    Coluna1.DataType = System.Type.GetType("System.DateTime")
                Case 4
                    Coluna1.DataType = System.Type.GetType("System.Boolean")
            End Select

            DTable.Columns.Add(Coluna1)
            ColunaDatasetADD = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends one stock option to dsE's first table. That table must already exist with the Código
    ''' Estoque and Nome Estoque columns.
    ''' </summary>
    Private Function LinhaEstoqueADD(ByVal Codigo As String, ByVal Estoque As String) As Boolean
        ' Records the routine name in UsarCLS before the error helpers can run.
        UsarCLS.RotinaErro = "LinhaEstoqueADD"
        LinhaEstoqueADD = False
        Try
            dr = dsE.Tables(0).NewRow()
            dr("Código Estoque") = Codigo
            dr("Nome Estoque") = Estoque
            dsE.Tables(0).Rows.Add(dr)
            LinhaEstoqueADD = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Appends one product row to dsI and returns True on success. It returns False on a duplicate
    ''' code or an error. All values arrive as text and go through CDbl2, except where noted per
    ''' branch.
    ''' </summary>
    Private Function LinhaInventarioADD(ByVal Codigo As String, ByVal Produto As String, ByVal Grupo As String, _
                                        ByVal Subgrupo As String, ByVal Preco As String, ByVal CompraUND As String, _
                                        ByVal VendaUND As String, ByVal ContadaQTDE As String, ByVal AtualQTDE As String, _
                                        ByVal Diferenca As String, ByVal Fornecedor As String, ByVal Fator As String, _
                                        ByVal Valor As String, ByVal PrecoUn As String, ByVal chkCompraUND As Boolean, _
                                        ByVal pendente As Boolean) As Boolean
        UsarCLS.RotinaErro = "LinhaInventarioADD"
        LinhaInventarioADD = False
        Try

            ' An empty grid means there is no list yet. A new table is built with the same 15
            ' column names the load query returns, so manual and loaded rows share one layout.
            If GridView2.DataRowCount = 0 Then
                dsI = New DataSet
                dtI = New DataTable
                dsI.Tables.Clear()

                dtI.TableName = "Tabela"
                Call ColunaDatasetADD(dtI, "Código Produto", 2)
                Call ColunaDatasetADD(dtI, "Nome Produto", 2)
                Call ColunaDatasetADD(dtI, "Unidade Venda", 2)
                Call ColunaDatasetADD(dtI, "Unidade 2", 2)
                Call ColunaDatasetADD(dtI, "Preço Unitário", 1)
                Call ColunaDatasetADD(dtI, "Quantidade Contada", 1)
                Call ColunaDatasetADD(dtI, "Quantidade Atual", 1)
                Call ColunaDatasetADD(dtI, "Diferença", 1)
                Call ColunaDatasetADD(dtI, "Fornecedor", 2)
                Call ColunaDatasetADD(dtI, "Grupo", 2)
                Call ColunaDatasetADD(dtI, "Subgrupo", 2)
                Call ColunaDatasetADD(dtI, "Valor", 1)
                Call ColunaDatasetADD(dtI, "Preço Compra", 1)
                Call ColunaDatasetADD(dtI, "Dividido Por", 1)
                Call ColunaDatasetADD(dtI, "Por Unidade Compra", 4)
                dsI.Tables.Add(dtI)
            End If

            If GridView2.DataRowCount Then
                Dim i As Integer
                For i = 0 To GridView2.DataRowCount - 1
                    ' Codes are compared numerically, so 007 and 7 count as the same product. A
                    ' non-numeric grid code makes CDbl throw, and the error is reported by the
                    ' Catch block.
                    If CDbl(GridView2.GetRowCellDisplayText(i, "Código Produto")) = CDbl2(Codigo) Then
                        MsgBox("Este produto já está na lista !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        Call LimpaeFoco(txtCodigoProduto, True)
                        Exit Function
                    End If
                Next
            End If

            ' Pending rows store the caller's difference, value and unit price as given, with no
            ' recalculation. Counted quantity is assigned as raw text and converted by the Decimal
            ' column.
            If pendente Then
                dr = dsI.Tables(0).NewRow()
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
            ElseIf chkCompraUND = False Then
                dr = dsI.Tables(0).NewRow()
                dr("Código Produto") = Codigo
                dr("Nome Produto") = Produto
                dr("Unidade 2") = VendaUND
                ' Both unit columns get the sale unit here, while the purchase-unit branch below
                ' puts the purchase unit in Unidade Venda.
                dr("Unidade Venda") = VendaUND
                dr("Quantidade Contada") = CDbl2(ContadaQTDE)
                dr("Quantidade Atual") = CDbl2(AtualQTDE)
                dr("Diferença") = CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)
                dr("Fornecedor") = Fornecedor
                dr("Valor") = CDbl2((CDbl2(ContadaQTDE) - CDbl2(AtualQTDE)) * CDbl2(Preco)) / CDbl2(Fator) 'PREÇO UNITÁRIO X DIFERENCA
                dr("Preço Unitário") = CDbl2(Preco) / CDbl2(Fator)
                dr("Grupo") = Grupo
                dr("Subgrupo") = Subgrupo
                dr("Preço Compra") = CDbl2(Preco)
                dr("Dividido Por") = CDbl2(Fator)
                dr("Por Unidade Compra") = CBool2(chkCompraUND)
                dsI.Tables(0).Rows.Add(dr)
            Else
                dr = dsI.Tables(0).NewRow()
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

            ' Adding any row freezes the stock and reason selectors, the same as a database load.
            cbEstoque.Enabled = False
            cbMotivoInventario.Enabled = False

            LinhaInventarioADD = True
            ' The code box is cleared only after a successful add. On a duplicate, LimpaeFoco
            ' handles it instead.
            txtCodigoProduto.Text = VazioTxt
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Resets the product and filter fields, unchecks chkEncerrada and re-enables the unit-mode
    ''' checkbox, then hands the code box to LimpaeFoco. Errors are ignored.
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
            Call LimpaeFoco(txtCodigoProduto, False)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' An empty Linha makes CancelaRowLista ask for confirmation and delete the focused
            ' row.
            Call CancelaRowLista(VazioTxt)
        Catch ex As Exception
        End Try
    End Sub

#Region " Lista "

    ''' <summary>
    ''' Deletes one grid row and returns True when a row was removed. An empty grid returns False
    ''' immediately.
    ''' </summary>
    Private Function CancelaRowLista(ByVal Linha As String) As Boolean
        UsarCLS.RotinaErro = "CancelaRowLista"
        CancelaRowLista = False
        Try
            If GridView2.DataRowCount = 0 Then
                CancelaRowLista = False
                Exit Function
            End If

            ' A non-empty Linha is parsed as a row handle and deleted without asking. An empty
            ' Linha targets the focused row after a Yes, with No as the default button.
            If Linha <> "" Then
                GridView2.DeleteRow(CInt(Linha))
            Else
                If MsgBox("Deseja remover o item selecionado ?", vbYesNo + vbQuestion + vbDefaultButton2, UsarCLS.paf_nome) = vbYes Then
                    GridView2.DeleteRow(GridView2.FocusedRowHandle)
                Else
                    CancelaRowLista = False
                    Exit Function
                End If
            End If

            CancelaRowLista = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Recomputes Diferença as counted minus current, then Valor as Diferença times Preço Unitário.
    ''' Valor reads the Diferença just written, so the order matters. For example, counted 3,
    ''' current 5 and unit price 2.5 give -2 and -5.
    ''' </summary>
    Private Sub CalculaLinha(ByVal Linha As Integer)
        UsarCLS.RotinaErro = "CalculaLinha"
        Try
            GridView2.SetRowCellValue(Linha, "Diferença", CDbl2(CStr(GridView2.GetRowCellValue(Linha, "Quantidade Contada"))) - CDbl2(CStr(GridView2.GetRowCellValue(Linha, "Quantidade Atual"))))
            GridView2.SetRowCellValue(Linha, "Valor", CDbl2(CStr(GridView2.GetRowCellValue(Linha, "Diferença"))) * CDbl2(CStr(GridView2.GetRowCellValue(Linha, "Preço Unitário"))))
            ' Posts the active editor value and commits the row so the new values reach the bound
            ' table.
            Me.GridView2.PostEditor()
            GridView2.UpdateCurrentRow()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the grid's summaries so totals reflect edited rows. Failures are ignored.
    ''' </summary>
    Private Sub AtualizaTotalLista()
        Try
            Me.GridView2.UpdateSummary()
            Me.GridView2.UpdateGroupSummary()
            Me.GridView2.UpdateTotalSummary()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Leaving the grid recalculates only the focused row, so an edited count updates its
    ''' difference and value there.
    ''' </summary>
    Private Sub GridView2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.LostFocus
        Try
            If GridView2.DataRowCount = 0 Then Exit Sub
            Call CalculaLinha(GridView2.FocusedRowHandle)
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
