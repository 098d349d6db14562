' Builds a product analysis grid. It takes each stock product in the configured store that passes
' the form's code-range, group, subgroup and supplier filters, and splits its history into
' intervals bounded by inventory counts. For each interval it sums purchases, transfers in and
' out, and warehouse issues from separate tables. Expected consumption is the opening count plus
' inputs minus outputs minus the closing count. It is compared with the quantity recorded in the
' Produto table and both are valued from an inventory row's purchase price. CarregaRelatorio fills
' the form-level table dt3 through LinhaDataRow, walking intervals when chkPeriodo is unchecked
' and inventory dates when it is checked, and binds GridControl2 only if a row was produced.
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config

Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the grid has been bound or cleared. An invalid period, a missing code
    ''' bound, a failed PreparaDataset, a failed lookup or an exception all end with False, because
    ''' Exit Function and the Catch path return the Boolean default. The Finally block restores the
    ''' wait label and cursor on every exit path.
    ''' </summary>
    Public Function CarregaRelatorio() As Boolean
        Dim i, II As Integer
        ' Quantities and values are held in String variables. Each arithmetic step wraps them in
        ' CDblMister and assigns the result back, so between steps they are stored as text.
        Dim QtdeInventario, QtdeConsumoSistema, QtdConsumoDesvio, valorConsumoDesvio As String
        Dim QtdeConsumoTotal, QtdeFinalInventario, valorConsumoSistema, dataini, DataFim, compara_data_inventario, compara_data_fim As String
        Dim QtdeCompras, QtdeEntradaLoja, QtdeEntradaEstoque, QtdeSaidaLoja, QtdeSaidaEstoque, QtdeSaidaAlmoxarifado As String
        Dim Uni_Divide As String
        Dim LinhasCons As Integer

        Try
            ' Stops before touching any report state when the start and end dates do not form a
            ' valid period, and puts focus back on the start date box.
            If ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Both store filters are rebuilt on every run so a previous report's selection does
            ' not carry over.
            SelecaoLoja = ""
            SelecaoLojaC = ""

            ' ConfiguraColuna runs only after PreparaDataset reports success. A False there aborts
            ' the report with no grid change.
            If PreparaDataset() Then


                ConfiguraColuna()
            Else
                Return False
            End If

            Dim ds As DataSet
            Dim TemRegistro As Boolean = False
            Dim Selecao As String

            ' Without the multi-store licence the filter is pinned to the configured store. The
            ' opening parenthesis is closed a few lines below, giving for example "(R.Loja = 3)".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(R.Loja = " & ConfigLoja
            End If

            ' Store number padded to two digits for the export label, so store 3 gives "LJ03".
            ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")

            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Both dates have their slashes stripped and are joined by "a", so a period dd/mm/yyyy
            ' to dd/mm/yyyy becomes "DTddmmyyyyaddmmyyyy".
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' Only a non-empty filter gets its closing parenthesis; an empty one stays empty.
            If SelecaoLojaC = "" Then
            Else
                SelecaoLojaC = SelecaoLojaC & ")"
            End If

            ' Same filter without the "R." alias, so "(R.Loja = 3)" becomes "(Loja = 3)".
            SelecaoLoja = Replace(SelecaoLojaC, "R.", "")

            ' DoEvents lets the wait label paint before the long run of queries blocks the UI
            ' thread.
            lblAguarde.Visible = True
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor

            ds = New DataSet

            ' Keeps plain products plus composite products already processed. The group "((1 = 1)"
            ' is left open so each optional filter can be appended with a connector, and it is
            ' closed before the store condition is added.
            Selecao = "SELECT * FROM [ESTOQUE] WHERE (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) And ((1 = 1)"

            ' The code range needs both bounds. A missing one shows a message, focuses that box
            ' and returns False without querying.
            If chkIntervaloCodigos.CheckState = CheckState.Checked Then
                If txtCodigoInicio.Text <> Nullo Then
                    If txtCodigoFim.Text <> Nullo Then
                        Selecao = Selecao & "And ([Código Produto] >= " & _
                                  crtTexto(txtCodigoInicio.Text) & _
                                  " And [Código Produto] <= " & crtTexto(txtCodigoFim.Text) & ")"
                    Else
                        MsgBox("Informe o codigo final do produto  !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        txtCodigoFim.Focus()
                        Exit Function
                    End If
                Else
                    MsgBox("Informe o codigo inicial do produto !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    txtCodigoInicio.Focus()
                    Exit Function
                End If

            End If

            ' Each marked grid row adds one equality test. The first one is joined with And unless
            ' the code range is active; in that case it is joined with Or, and every later one is
            ' always joined with Or. For example, groups A and B with no code range append " And
            ' [Grupo] = 'A' Or [Grupo] = 'B'". Single quotes in names are doubled for the SQL
            ' literal.
            If chkGrupoSelect.CheckState = CheckState.Checked Then
                Dim GrupoTem As Boolean = False

                For i = 0 To GridViewGrupos.DataRowCount - 1
                    If GridViewGrupos.GetRowCellValue(i, "Marcado") = True Then
                        If GrupoTem Or chkIntervaloCodigos.CheckState = CheckState.Checked Then
                            Selecao = Selecao & " Or "
                        Else
                            Selecao = Selecao & " And "
                        End If
                        Selecao = Selecao & "[Grupo] = '" & Replace(GridViewGrupos.GetRowCellDisplayText(i, "Grupo"), "'", "''") & "'"
                        GrupoTem = True
                    End If
                Next
            End If

            ' Subgroups follow the same connector rule with their own flag. With the code range
            ' off, the first marked subgroup starts with And again, whatever groups were already
            ' added.
            If chkSubgrupoSelect.CheckState = CheckState.Checked Then
                Dim subGrupoTem As Boolean = False

                For i = 0 To GridViewSubgrupos.DataRowCount - 1
                    If GridViewSubgrupos.GetRowCellValue(i, "Marcado") = True Then
                        If subGrupoTem Or chkIntervaloCodigos.CheckState = CheckState.Checked Then
                            Selecao = Selecao & " Or "
                        Else
                            Selecao = Selecao & " And "
                        End If
                        Selecao = Selecao & "[SubGrupo] = '" & Replace(GridViewSubgrupos.GetRowCellDisplayText(i, "Subgrupo"), "'", "''") & "'"
                        subGrupoTem = True
                    End If
                Next
            End If

            ' Suppliers use the same connector rule as groups and subgroups, with their own flag.
            If chkFornecedorSelect.CheckState = CheckState.Checked Then
                Dim FornecTem As Boolean = False

                For i = 0 To GridViewFornecedor.DataRowCount - 1
                    If GridViewFornecedor.GetRowCellValue(i, "Marcado") = True Then
                        If FornecTem Or chkIntervaloCodigos.CheckState = CheckState.Checked Then
                            Selecao = Selecao & " Or "
                        Else
                            Selecao = Selecao & " And "
                        End If
                        Selecao = Selecao & "[Fornecedor] = '" & Replace(GridViewFornecedor.GetRowCellDisplayText(i, "Fornecedor"), "'", "''") & "'"
                        FornecTem = True
                    End If
                Next
            End If

            ' Closes the parenthesis opened with "(1 = 1)" and restricts the products to the
            ' configured store.
            Selecao = Selecao & ") And Loja = " & ConfigLoja

            ds = ComCLS.RetornaDataSet(ConexaoDados, Selecao, Config.TemWEB, True)

            ' Rows with a null product code are skipped. Every other product gets its inventory
            ' history loaded and processed in one of the two modes below.
            For i = 0 To ds.Tables(0).Rows.Count - 1

                If Not IsDBNull(ds.Tables(0).Rows(i).Item("Código Produto")) Then

                    Dim ds1 As New DataSet
                    ' Loads all inventory counts of the product in this store, oldest first, with
                    ' Código Inventario breaking ties on the same date. The per-date mode walks
                    ' this list by index, and both modes read the purchase price and divisor from
                    ' it.
                    Selecao = "SELECT * FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Loja = " & ConfigLoja & " ORDER BY [Data], [Código Inventario]"

                    ds1 = ComCLS.RetornaDataSet(ConexaoDados, Selecao, Config.TemWEB, True)

                    ' With no inventory rows the loop body never runs, so a product with no counts
                    ' produces no row. In the per-date mode the body can advance II itself, so the
                    ' For skips rows already consumed.
                    For II = 0 To ds1.Tables(0).Rows.Count - 1
                        ' When chkPeriodo is unchecked, II jumps to the last row so the For body
                        ' runs once per product. The row used for price and divisor in this mode
                        ' is therefore the latest inventory.
                        If chkPeriodo.Checked = False Then
                            II = ds1.Tables(0).Rows.Count - 1
                            LinhaDataRow = dt3.NewRow

                            LinhaDataRow("Nome Produto") = ds.Tables(0).Rows(i).Item("Código Produto") & " - " & ds.Tables(0).Rows(i).Item("Nome Produto")
                            LinhaDataRow("Unidade") = ds.Tables(0).Rows(i).Item("Unidade")
                            LinhaDataRow("Grupo") = ds.Tables(0).Rows(i).Item("Grupo")
                            LinhaDataRow("SubGrupo") = ds.Tables(0).Rows(i).Item("SubGrupo")
                            LinhaDataRow("Fornecedor") = ds.Tables(0).Rows(i).Item("Fornecedor")

                            ' Finds the opening count: the latest inventory on or before the start
                            ' date, picked by the DESC order. The code reads Retorno1 as its Data
                            ' and Retorno2 as its Inventário, and a False from the lookup aborts
                            ' the whole report.
                            Selecao = "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Data <= " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & " AND Loja = " & ConfigLoja & " ORDER BY [Data] DESC, [Código Inventario] DESC"

                            If Not ComCLS.ProcuraCampoBD("Data", "Inventário", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            ' An empty or "0" date means no count exists up to the start date, so
                            ' the first count strictly inside the period becomes the opening one
                            ' instead.
                            If ComCLS.Retorno1 = "" Or ComCLS.Retorno1 = "0" Then

                                Selecao = "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND (Data > " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & " AND Data < " & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & ") AND Loja = " & ConfigLoja & " ORDER BY [Data], [Código Inventario]"

                                If Not ComCLS.ProcuraCampoBD("Data", "Inventário", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                ' With no count before or inside the period the product gets no
                                ' row; Continue For ends its single pass.
                                If ComCLS.Retorno1 = "" Or ComCLS.Retorno1 = "0" Then
                                    Continue For
                                Else
                                    ' UsaDataAnterior decides which interval owns movements dated
                                    ' on an inventory day. With it, the start bound is exclusive
                                    ' (">") and the end bound inclusive ("<="), so such movements
                                    ' fall in the earlier interval. Without it, the start is
                                    ' inclusive and the end exclusive, so they fall in the later
                                    ' one.
                                    If UsaDataAnterior Then
                                        compara_data_inventario = "> " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                    Else
                                        compara_data_inventario = ">= " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                    End If

                                    dataini = ComCLS.Retorno1
                                    QtdeInventario = ComCLS.Retorno2
                                End If
                            Else
                                If UsaDataAnterior Then
                                    compara_data_inventario = "> " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                Else
                                    compara_data_inventario = ">= " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                End If

                                dataini = ComCLS.Retorno1
                                QtdeInventario = ComCLS.Retorno2
                            End If


                            ' Each pass emits one row for the interval from dataini to the next
                            ' count, then rolls the closing count into the next opening. It ends
                            ' when no later count exists or the closing date reaches the end date.
                            While True

                                LinhaDataRow("Data Inicial") = dataini

                                ' Looks for the next count strictly after dataini and before the
                                ' end date.
                                Selecao = "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND (Data > " & Formata_Data_Dados_ST(dataini, "-", False) & " AND Data < " & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & ") AND Loja = " & ConfigLoja & " ORDER BY Data, [Código Inventario]"

                                If Not ComCLS.ProcuraCampoBD("Data", "Inventário", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                If ComCLS.Retorno1 = "" Then
                                    ' With no count left inside the period, the closing count
                                    ' becomes the first one on or after the end date. If there is
                                    ' none, the loop ends and the row prepared for this pass is
                                    ' not added.
                                    Selecao = "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Data >= " & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & " AND Loja = " & ConfigLoja & " ORDER BY Data, [Código Inventario]"

                                    If Not ComCLS.ProcuraCampoBD("Data", "Inventário", ConexaoDados, Selecao, Config.TemWEB) Then
                                        Return False
                                    End If

                                    If ComCLS.Retorno1 = "" Then
                                        Exit While
                                    Else
                                        ' A closing count on the same date as the opening one
                                        ' would make an empty interval, so the loop stops instead.
                                        If dataini = ComCLS.Retorno1 Then
                                            Exit While
                                        Else
                                            If UsaDataAnterior Then
                                                compara_data_fim = "<= " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                            Else
                                                compara_data_fim = "< " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                            End If

                                            DataFim = ComCLS.Retorno1
                                            QtdeFinalInventario = CDblMister(ComCLS.Retorno2)
                                        End If
                                    End If
                                Else
                                    If UsaDataAnterior Then
                                        compara_data_fim = "<= " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                    Else
                                        compara_data_fim = "< " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                    End If

                                    DataFim = ComCLS.Retorno1
                                    QtdeFinalInventario = CDblMister(ComCLS.Retorno2)

                                End If

                                ' Opening and closing counts are shown with three decimals. The
                                ' movement sums below all use the window compara_data_inventario
                                ' to compara_data_fim.
                                LinhaDataRow("Data Final") = DataFim
                                LinhaDataRow("Estoque Inicial") = FormatNumber(CDblMister(QtdeInventario), 3)
                                LinhaDataRow("Estoque Final") = FormatNumber(QtdeFinalInventario, 3)

                                ' ISNULL makes each sum 0 when no movement matches, so an empty
                                ' window yields 0 rather than NULL.
                                Selecao = "SELECT ISNULL(SUM([Quantidade Entregue]),0) 'Compras' FROM [Pedidos Compras Entregues] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Data Entrega] " & compara_data_inventario & " AND [Data Entrega] " & compara_data_fim & " AND Loja = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Compras", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                ' The delivered quantity is multiplied by the product's Dividido
                                ' por, so 2 delivered with Dividido por 12 gives 24.000. The
                                ' transfer sums below are used as they are.
                                QtdeCompras = CDblMister(ComCLS.Retorno1) * CDblMister(ds.Tables(0).Rows(i).Item("Dividido por"))
                                LinhaDataRow("Compras") = FormatNumber(QtdeCompras, 3)

                                ' Store-to-store transfers arriving here are matched on Loja
                                ' Destino. Outgoing store transfers, further down, use the same
                                ' flag but match on Loja.
                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] " & compara_data_inventario & " AND [Data] " & compara_data_fim & " AND [Loja Destino] = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Entrada Loja", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeEntradaLoja = CDblMister(ComCLS.Retorno1)

                                ' Internal transfers whose destination stock code is 0 count as
                                ' stock entries.
                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Destino] = 0 AND [Data] " & compara_data_inventario & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Entrada Estoque", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeEntradaEstoque = CDblMister(ComCLS.Retorno1)
                                ' Detailed mode shows each entry source in its own column.
                                ' Otherwise both are summed into Entrada Loja and Entrada Estoque
                                ' shows 0, so the row total is the same either way.
                                If chkEntradaDetalhada.Checked = True Then
                                    LinhaDataRow("Entrada Loja") = FormatNumber(QtdeEntradaLoja, 3)
                                    LinhaDataRow("Entrada Estoque") = FormatNumber(QtdeEntradaEstoque, 3)
                                Else
                                    LinhaDataRow("Entrada Loja") = FormatNumber(CDblMister(QtdeEntradaLoja) + CDblMister(QtdeEntradaEstoque), 3)
                                    LinhaDataRow("Entrada Estoque") = FormatNumber(0, 3)
                                End If

                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Saida Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] " & compara_data_inventario & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Saida Loja", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeSaidaLoja = CDblMister(ComCLS.Retorno1)

                                ' Internal transfers whose origin stock code is 0 count as stock
                                ' exits.
                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Saida Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Origem] = 0 AND [Data] " & compara_data_inventario & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Saida Estoque", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeSaidaEstoque = CDblMister(ComCLS.Retorno1)

                                ' Movements flagged Almoxarifado are a third outgoing quantity.
                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Almoxarifado' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND Almoxarifado = 1 AND [Data] " & compara_data_inventario & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                                If Not ComCLS.ProcuraCampoBD("Almoxarifado", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeSaidaAlmoxarifado = CDblMister(ComCLS.Retorno1)

                                ' As with entries, summary mode folds all three outputs into Saida
                                ' Loja and zeroes the other two columns.
                                If chkSaidaDetalhada.Checked = True Then
                                    LinhaDataRow("Saida Loja") = FormatNumber(QtdeSaidaLoja, 3)
                                    LinhaDataRow("Saida Estoque") = FormatNumber(QtdeSaidaEstoque, 3)
                                    LinhaDataRow("Almoxarifado") = FormatNumber(QtdeSaidaAlmoxarifado, 3)
                                Else
                                    LinhaDataRow("Saida Loja") = FormatNumber(CDblMister(QtdeSaidaLoja) + CDblMister(QtdeSaidaEstoque) + CDblMister(QtdeSaidaAlmoxarifado), 3)
                                    LinhaDataRow("Saida Estoque") = FormatNumber(0, 3)
                                    LinhaDataRow("Almoxarifado") = FormatNumber(0, 3)
                                End If

                                ' Expected consumption = opening + purchases + store entries −
                                ' store exits + stock entries − stock exits − warehouse issues −
                                ' closing. For example, 10 + 24 + 2 − 1 + 0 − 0 − 3 − 20 = 12.
                                QtdeConsumoTotal = CDblMister(CDblMister(QtdeInventario) + CDblMister(QtdeCompras) + CDblMister(QtdeEntradaLoja) - CDblMister(QtdeSaidaLoja) + CDblMister(QtdeEntradaEstoque) - CDblMister(QtdeSaidaEstoque) - CDblMister(QtdeSaidaAlmoxarifado) - CDblMister(QtdeFinalInventario))

                                LinhaDataRow("Consumo") = FormatNumber(QtdeConsumoTotal, 3)

                                ' The divisor for the unit price comes from the inventory row; a 0
                                ' there falls back to the product's Dividido Por.
                                Uni_Divide = CDblMister(ds1.Tables(0).Rows(II).Item("Dividido por"))
                                If CDbl(Uni_Divide) = 0 Then
                                    Uni_Divide = CDblMister(ds.Tables(0).Rows(i).Item("Dividido Por"))
                                End If

                                ' Consumption value = purchase price / divisor × consumption. For
                                ' example, a price of 36 over 12 is 3 per unit, and 3 × 12 =
                                ' 36.00, shown with two decimals.
                                valorConsumoSistema = CDblMister(CDblMister(CDblMister(ds1.Tables(0).Rows(II).Item("Preço Compra")) / CDblMister(Uni_Divide)) * CDblMister(QtdeConsumoTotal))
                                LinhaDataRow("Valor Consumo") = FormatNumber(valorConsumoSistema, 2)

                                ' Quantity recorded in the Produto table by Data Caixa over the
                                ' same window, used as the comparison figure.
                                Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Quantidade' FROM Produto WHERE [Código Produto] = " & _
                                          ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Data Caixa] " & compara_data_inventario & " AND [Data Caixa] " & compara_data_fim & " AND Loja = " & ConfigLoja


                                If Not ComCLS.ProcuraCampoBD("Quantidade", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeConsumoSistema = CDblMister(ComCLS.Retorno1)
                                LinhaDataRow("Consumo Sistema") = FormatNumber(QtdeConsumoSistema, 3)
                                ' Deviation = recorded quantity − expected consumption, for
                                ' example 15 − 12 = 3. It is valued with the same unit price
                                ' below, giving 3 × 3 = 9.00.
                                QtdConsumoDesvio = CDblMister(CDblMister(QtdeConsumoSistema) - CDblMister(QtdeConsumoTotal))

                                LinhaDataRow("Desvio") = FormatNumber(QtdConsumoDesvio, 3)

                                valorConsumoDesvio = CDblMister(CDblMister(CDblMister(ds1.Tables(0).Rows(II).Item("Preço Compra")) / CDblMister(Uni_Divide))) * CDblMister(QtdConsumoDesvio)
                                LinhaDataRow("Valor Desvio") = FormatNumber(valorConsumoDesvio, 2)

                                ' Marks that the grid will be bound at the end.
                                TemRegistro = True

                                dt3.Rows.Add(LinhaDataRow)

                                ' The product is finished once the closing count falls on or after
                                ' the end date.
                                If CDate(DataFim) >= CDate(txtDataFim.Text) Then
                                    Exit While
                                End If

                                ' The closing count becomes the next interval's opening, and the
                                ' start bound moves to its date under the same UsaDataAnterior
                                ' rule.
                                QtdeInventario = QtdeFinalInventario

                                If UsaDataAnterior Then
                                    compara_data_inventario = "> " & Formata_Data_Dados_ST(DataFim, "-", False)
                                Else
                                    compara_data_inventario = ">= " & Formata_Data_Dados_ST(DataFim, "-", False)
                                End If

                                dataini = DataFim

                                ' II is kept at the last index so the For ends after this product.
                                II = ds1.Tables(0).Rows.Count - 1

                                ' A fresh row for the next interval gets the product fields now.
                                ' Its dates are set at the top of the next pass.
                                LinhaDataRow = dt3.NewRow

                                LinhaDataRow("Nome Produto") = ds.Tables(0).Rows(i).Item("Código Produto") & " - " & ds.Tables(0).Rows(i).Item("Nome Produto")
                                LinhaDataRow("Unidade") = ds.Tables(0).Rows(i).Item("Unidade")
                                LinhaDataRow("Grupo") = ds.Tables(0).Rows(i).Item("Grupo")
                                LinhaDataRow("Subgrupo") = ds.Tables(0).Rows(i).Item("Subgrupo")
                                LinhaDataRow("Fornecedor") = ds.Tables(0).Rows(i).Item("Fornecedor")
                            End While
                        Else

                            ' Per-date mode makes one row per inventory date, starting at row II,
                            ' with code and name in separate columns.
                            LinhaDataRow = dt3.NewRow
                            LinhaDataRow("Código Produto") = ds.Tables(0).Rows(i).Item("Código Produto")
                            LinhaDataRow("Nome Produto") = ds.Tables(0).Rows(i).Item("Nome Produto")
                            LinhaDataRow("Unidade") = ds.Tables(0).Rows(i).Item("Unidade")
                            LinhaDataRow("Data Inicial") = CDate(ds1.Tables(0).Rows(II).Item("Data")).ToShortDateString


                            While True

                                ' Advances II over counts that share a date, so they collapse into
                                ' one row, and decides the closing bound and quantity.
                                If II = ds1.Tables(0).Rows.Count - 1 Then

                                    ' At the last count the window ends, exclusively, at the next
                                    ' count after the end date if one exists. Otherwise it ends
                                    ' inclusively at the end date, with the product's Quantidade
                                    ' Estoque as the closing figure.
                                    Selecao = "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Data > " & Formata_Data_Dados_ST(txtDataFim.Text, "-", False) & " AND Loja = " & ConfigLoja & " ORDER BY Data, [Código Inventario]"
                                    If Not ComCLS.ProcuraCampoBD("Data", "Inventário", ConexaoDados, Selecao, Config.TemWEB) Then
                                        Return False
                                    End If

                                    If ComCLS.Retorno1 = "" Then
                                        compara_data_fim = "<= " & Formata_Data_Dados_ST(txtDataFim.Text, "-", False)
                                        QtdeFinalInventario = CDblMister(ds.Tables(0).Rows(i).Item("Quantidade Estoque"))
                                    Else
                                        compara_data_fim = "< " & Formata_Data_Dados_ST(ComCLS.Retorno1, "-", False)
                                        QtdeFinalInventario = CDblMister(ds1.Tables(0).Rows(II).Item("Inventário"))
                                    End If

                                    Exit While

                                Else

                                    ' Checks for another count on the same date with a higher
                                    ' Código Inventario. When ProcuraCampos1 returns False, the
                                    ' window ends before the next row's date and this count is the
                                    ' closing figure. Otherwise II and LinhasCons step forward to
                                    ' the next same-date row.
                                    Selecao = "SELECT [Código Inventario] FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Data = " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND Loja = " & ConfigLoja & " AND [Código Inventario] > " & ds1.Tables(0).Rows(II).Item("Código Inventario")

                                    If Not ComCLS.ProcuraCampos1("Código Inventario", ConexaoDados, Selecao, Config.TemWEB) Then
                                        compara_data_fim = "< " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II + 1).Item("Data"), "-", False)
                                        QtdeFinalInventario = CDblMister(ds1.Tables(0).Rows(II).Item("Inventário"))
                                        Exit While
                                    End If
                                End If

                                II = II + 1
                                LinhasCons = LinhasCons + 1
                            End While

                            ' The opening figure is the count just before the first row of the
                            ' same-date group: II minus the skipped rows minus one, so II = 3
                            ' after skipping 1 row gives row 1. For the first group, the latest
                            ' count before the start date is read from the database instead.
                            If II > 0 And II > LinhasCons Then
                                QtdeInventario = CDblMister(ds1.Tables(0).Rows(II - 1 - LinhasCons).Item("Inventário"))
                                LinhaDataRow("Estoque Inicial") = FormatNumber(QtdeInventario, 3)
                            Else

                                Selecao = "SELECT Inventário FROM Inventario WHERE [Código Produto] = " & ds.Tables(0).Rows(i).Item("Código Produto") & " AND Data < " & Formata_Data_Dados_ST(txtDataInicio.Text, "-", False) & " AND Loja = " & ConfigLoja & " ORDER BY [Data] DESC, [Código Inventario] DESC"

                                If Not ComCLS.ProcuraCampoBD("Inventário", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                    Return False
                                End If

                                QtdeInventario = ComCLS.Retorno1
                                LinhaDataRow("Estoque Inicial") = FormatNumber(CDblMister(QtdeInventario), 3)
                            End If

                            ' LinhasCons must go back to 0 before the next For pass, which
                            ' continues after the rows consumed here.
                            LinhasCons = 0
                            ' In this mode the movement sums run from the row's own date, always
                            ' inclusive, up to compara_data_fim. UsaDataAnterior does not affect
                            ' the start bound here.
                            Selecao = "SELECT ISNULL(SUM([Quantidade Entregue]),0) 'Compras' FROM [Pedidos Compras Entregues] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Data Entrega] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data Entrega] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Compras", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            ' Same Dividido por scaling of purchases as in the interval mode.
                            QtdeCompras = CDblMister(ComCLS.Retorno1) * CDblMister(ds.Tables(0).Rows(i).Item("Dividido por"))
                            LinhaDataRow("Compras") = FormatNumber(QtdeCompras, 3)

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data] " & compara_data_fim & " AND [Loja Destino] = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Entrada Loja", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeEntradaLoja = CDblMister(ComCLS.Retorno1)

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Destino] = 0 AND [Data] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Entrada Estoque", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeEntradaEstoque = CDblMister(ComCLS.Retorno1)

                            ' Detailed versus summed entry columns, as in the interval mode.
                            If chkEntradaDetalhada.Checked = True Then
                                LinhaDataRow("Entrada Loja") = FormatNumber(QtdeEntradaLoja, 3)
                                LinhaDataRow("Entrada Estoque") = FormatNumber(QtdeEntradaEstoque, 3)
                            Else
                                LinhaDataRow("Entrada Loja") = FormatNumber(CDblMister(QtdeEntradaLoja) + CDblMister(QtdeEntradaEstoque), 3)
                                LinhaDataRow("Entrada Estoque") = FormatNumber(0, 3)
                            End If

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Saida Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Saida Loja", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeSaidaLoja = CDblMister(ComCLS.Retorno1)

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Saida Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Origem] = 0 AND [Data] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Saida Estoque", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeSaidaEstoque = CDblMister(ComCLS.Retorno1)

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Almoxarifado' FROM [Transferencia Estoques] WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND Almoxarifado = 1 AND [Data] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Almoxarifado", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeSaidaAlmoxarifado = CDblMister(ComCLS.Retorno1)

                            If chkSaidaDetalhada.Checked = True Then
                                LinhaDataRow("Saida Loja") = FormatNumber(QtdeSaidaLoja, 3)
                                LinhaDataRow("Saida Estoque") = FormatNumber(QtdeSaidaEstoque, 3)
                                LinhaDataRow("Almoxarifado") = FormatNumber(QtdeSaidaAlmoxarifado, 3)
                            Else
                                LinhaDataRow("Saida Loja") = FormatNumber(CDblMister(QtdeSaidaLoja) + CDblMister(QtdeSaidaEstoque) + CDblMister(QtdeSaidaAlmoxarifado), 3)
                                LinhaDataRow("Saida Estoque") = FormatNumber(0, 3)
                                LinhaDataRow("Almoxarifado") = FormatNumber(0, 3)
                            End If

                            LinhaDataRow("Estoque Final") = FormatNumber(QtdeFinalInventario, 3)
                            ' Same consumption formula as above. Price and divisor come from row
                            ' II, the last count of this date group.
                            QtdeConsumoTotal = CDblMister(CDblMister(QtdeInventario) + CDblMister(QtdeCompras) + CDblMister(QtdeEntradaLoja) - CDblMister(QtdeSaidaLoja) + CDblMister(QtdeEntradaEstoque) - CDblMister(QtdeSaidaEstoque) - CDblMister(QtdeSaidaAlmoxarifado) - CDblMister(QtdeFinalInventario))
                            LinhaDataRow("Consumo") = FormatNumber(QtdeConsumoTotal, 3)
                            Uni_Divide = CDblMister(ds1.Tables(0).Rows(II).Item("Dividido por"))
                            If CDbl(Uni_Divide) = 0 Then
                                Uni_Divide = CDblMister(ds.Tables(0).Rows(i).Item("Dividido Por"))
                            End If
                            valorConsumoSistema = CDblMister(CDblMister(CDblMister(ds1.Tables(0).Rows(II).Item("Preço Compra")) / CDblMister(Uni_Divide)) * CDblMister(QtdeConsumoTotal))
                            LinhaDataRow("Valor Consumo") = FormatNumber(valorConsumoSistema, 2)

                            Selecao = "SELECT ISNULL(SUM(Quantidade),0) 'Quantidade' FROM Produto WHERE [Código Produto] = " & _
                                      ds.Tables(0).Rows(i).Item("Código Produto") & " AND [Data Caixa] >= " & Formata_Data_Dados_ST(ds1.Tables(0).Rows(II).Item("Data"), "-", False) & " AND [Data Caixa] " & compara_data_fim & " AND Loja = " & ConfigLoja

                            If Not ComCLS.ProcuraCampoBD("Quantidade", "", ConexaoDados, Selecao, Config.TemWEB) Then
                                Return False
                            End If

                            QtdeConsumoSistema = CDblMister(ComCLS.Retorno1)
                            LinhaDataRow("Consumo Sistema") = FormatNumber(QtdeConsumoSistema, 3)

                            QtdConsumoDesvio = CDblMister(CDblMister(QtdeConsumoSistema) - CDblMister(QtdeConsumoTotal))
                            LinhaDataRow("Desvio") = FormatNumber(QtdConsumoDesvio, 3)

                            valorConsumoDesvio = (CDblMister(CDblMister(CDblMister(ds1.Tables(0).Rows(II).Item("Preço Compra")) / CDblMister(Uni_Divide)) * CDblMister(QtdConsumoDesvio)))
                            LinhaDataRow("Valor Desvio") = FormatNumber(valorConsumoDesvio, 2)

                            TemRegistro = True

                            dt3.Rows.Add(LinhaDataRow)

                        End If
                    Next
                End If
            Next

            ' dt3 is attached to ds3 and bound only when a row was added. Otherwise the grid is
            ' cleared and the user is told nothing matched.
            If TemRegistro = True Then
                ds3.Tables.Add(dt3)
                GridControl2.DataSource = ds3.Tables(0)
            Else
                GridControl2.DataSource = Nothing
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, Config.paf_nome)
            End If
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

            Return True

        Catch ex As Exception
            ' The error is shown and also recorded, and the function then returns False.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Restores the UI whether the run finished, exited early or failed.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try


    End Function

End Class
