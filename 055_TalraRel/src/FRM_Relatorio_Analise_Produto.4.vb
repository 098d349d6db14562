' Builds a stock analysis grid for the configured store between the two dates typed on the form.
' The first step selects the products that pass the code-range, group, subgroup and supplier
' filters. For each product it takes an opening and a closing inventory count, sums purchases,
' transfers, warehouse withdrawals and till sales between them, and derives consumption, deviation
' and their values at purchase price. With chkPeriodo unchecked it chains intervals from count to
' count across the chosen period; when it is checked it writes one row per stored count. Each
' UsarCLS.ProcuraCampoBD result is read from UsarCLS.Retorno1 and Retorno2 right after its call,
' and the rows collected in dt3 reach GridControl2 through ds3 only when at least one row was
' added.
Partial Public Class FRM_Relatorio_Analise_Produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the grid has been filled or cleared. It returns False when the period is
    ''' invalid, when PreparaDataset fails, when a code bound is missing, when any lookup fails, or
    ''' when an exception is caught, because Exit Function and a Catch without Return both leave the
    ''' Boolean at its default of False.
    ''' </summary>
    Public Function CarregaRelatorio() As Boolean
        ' The routine name is recorded in UsarCLS before any work starts.
        UsarCLS.RotinaErro = "CarregaRelatorio"
        Try
            ' An invalid period clears and focuses the start date, then falls through to the final
            ' Return False without touching the grid.
            If UsarCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
            Else
                ' Both store filters are cleared on every run, so a filter left over from an
                ' earlier run with another license state cannot remain.
                SelecaoLoja = ""
                SelecaoLojaC = ""

                ' The rest of the method fills dt3 and ds3, so it stops here when PreparaDataset
                ' reports failure and runs ConfiguraColuna only on success.
                If PreparaDataset() Then
                    ConfiguraColuna()
                Else
                    Return False
                End If

                ' Quantities and values are kept as strings and passed through CDblMister again at
                ' each use, so arithmetic always works on the converted numbers and never on the
                ' text.
                Dim QtdeCompra, Consumo, Desvio, ValorD As String
                Dim rsInv As DataSet
                Dim SqlInv As String

                Dim QtdeInventario As String
                Dim QtdeInventarioS As String

                Dim IniInv As String
                Dim UltInv As String
                ' Set to True whenever a row is added to dt3. At the end it decides between
                ' binding the grid and showing the no-records message.
                Dim ExisteRegistros As Boolean = False

                Dim I1 As Integer
                Dim I2 As Integer
                ' Counts the inventory rows skipped in period mode because they share a date with
                ' a later count. The opening-stock index is shifted back by this number.
                Dim I5 As Integer

                Dim rsInventarioGeral As New DataSet

                Dim ValorConsumo As String
                Dim QtdeVenda As String
                Dim DivididoPor As String

                ' These hold a comparison operator followed by a formatted date, for example ">= "
                ' plus the start count date, and they are spliced after a date column name to give
                ' the lower and upper bounds of each interval.
                Dim TipoDataBoleano As String
                Dim TipoDataServe As String

                Dim QuantidadeEntradaLoja As String
                Dim QuantidadeEntradaEstoque As String
                Dim QuantidadeSaidaLoja As String
                Dim QuantidadeSaidaEstoque As String
                Dim QuantidadeAlmoxarifado As String

                If Not FuncoesDados.Licenca_Multilojas Then
                    SelecaoLojaC = "(R.Loja = " & UsarCLS.ConfigLoja
                End If

                ' The store number is padded to two digits, so store 3 gives "LJ03".
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
                ' Both dates are kept in FuncoesDados for use outside this method.
                FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
                FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text
                ' Slashes are removed from both dates, giving "DT", the start digits, "a" and the
                ' end digits.
                ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

                If SelecaoLojaC <> "" Then
                    SelecaoLojaC &= ")"
                End If

                SelecaoLoja = Replace(SelecaoLojaC, "R.", "")

                ' The progress bar is shown and DoEvents lets the form repaint before the long
                ' lookups block the UI thread.
                Me.PbAguarde.Visible = True
                System.Windows.Forms.Application.DoEvents() 'Para atualizar a barra de progresso
                Me.Cursor = Cursors.Default

                rsInv = New DataSet

                'Modificado Total - 08/06/2006
                '------------------------------------
                SqlInv = "SELECT * FROM [ESTOQUE] WHERE (([Produto Composto] = 0) or ([Produto Composto] = 1 and [Processado] = 1)) And ((1 = 1)"

                ' Both bounds are required when the code range is checked. A missing bound shows a
                ' warning (48 is the exclamation icon with an OK button), focuses the empty box,
                ' and leaves the method returning False.
                If chkIntervaloCodigos.CheckState = CheckState.Checked Then
                    If txtCodigoInicio.Text <> FuncoesDados.Nullo Then
                        If txtCodigoFim.Text <> FuncoesDados.Nullo Then
                            ' The bounds go through crtTexto before being placed in the SQL.
                            SqlInv &= "And ([Código Produto] >= " & crtTexto(txtCodigoInicio.Text) & " And [Código Produto] <= " & crtTexto(txtCodigoFim.Text) & ")"
                        Else
                            MsgBox("Informe o codigo final do produto  !", 48 + 0, UsarCLS.paf_nome)
                            txtCodigoFim.Focus()
                            Exit Function
                        End If
                    Else
                        MsgBox("Informe o codigo inicial do produto !", 48 + 0, UsarCLS.paf_nome)
                        txtCodigoInicio.Focus()
                        Exit Function
                    End If
                End If

                ' Each ticked row in the group grid adds one condition. The first one is joined
                ' with " And " unless the code range is active, and every later one with " Or ".
                ' With groups A and B ticked and no code range, the group reads "((1 = 1) And
                ' [Grupo] = 'A' Or [Grupo] = 'B')".
                If chkGrupoSelect.CheckState = CheckState.Checked Then
                    Dim Primei3 As Boolean = False
                    For I1 = 0 To GridViewGrupos.DataRowCount - 1
                        If GridViewGrupos.GetRowCellValue(I1, "Marcado") = True Then
                            If (Primei3 = True Or chkIntervaloCodigos.CheckState = CheckState.Checked) Then
                                SqlInv &= " Or "
                            Else
                                SqlInv &= " And "
                            End If
                            ' Single quotes in the displayed name are doubled so they survive
                            ' inside the SQL string literal.
                            SqlInv &= "[Grupo] = '" & Replace(GridViewGrupos.GetRowCellDisplayText(I1, "Grupo"), "'", "''") & "'"
                            Primei3 = True
                        End If
                    Next
                End If

                ' The subgroup filter follows the same joining rules as the group filter, with its
                ' own first-item flag.
                If chkSubgrupoSelect.CheckState = CheckState.Checked Then
                    Dim Primei3 As Boolean = False
                    For I1 = 0 To GridViewSubgrupos.DataRowCount - 1
                        If GridViewSubgrupos.GetRowCellValue(I1, "Marcado") = True Then
                            If (Primei3 = True Or chkIntervaloCodigos.CheckState = CheckState.Checked) Then
                                SqlInv &= " Or "
                            Else
                                SqlInv &= " And "
                            End If
                            SqlInv &= "[SubGrupo] = '" & Replace(GridViewSubgrupos.GetRowCellDisplayText(I1, "Subgrupo"), "'", "''") & "'"
                            Primei3 = True
                        End If
                    Next
                End If

                ' The supplier filter follows the same joining rules again, reading the
                ' "Fornecedor" display text of each ticked row.
                If chkFornecedorSelect.CheckState = CheckState.Checked Then
                    Dim Primei3 As Boolean = False
                    For I1 = 0 To GridViewFornecedor.DataRowCount - 1
                        If GridViewFornecedor.GetRowCellValue(I1, "Marcado") = True Then
                            If (Primei3 = True Or chkIntervaloCodigos.CheckState = CheckState.Checked) Then
                                SqlInv &= " Or "
                            Else
                                SqlInv &= " And "
                            End If
                            SqlInv &= "[Fornecedor] = '" & Replace(GridViewFornecedor.GetRowCellDisplayText(I1, "Fornecedor"), "'", "''") & "'"
                            Primei3 = True
                        End If
                    Next
                End If

                ' The product group is closed here and the products are limited to the configured
                ' store.
                SqlInv &= ") And Loja = " & UsarCLS.ConfigLoja

                'end Modificado total - 08/06/2006
                '------------------------------------

                rsInv = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlInv, UsarCLS.TemWEB)

                'Faz looping
                For I1 = 0 To rsInv.Tables(0).Rows.Count - 1

                    ' Rows without a product code are skipped, since every lookup below is keyed
                    ' on it.
                    If IsDBNull(rsInv.Tables(0).Rows(I1).Item("Código Produto")) = False Then

                        ' All inventory counts of the product in this store are loaded oldest
                        ' first, and [Código Inventario] breaks ties on the same date. Rows(I2) of
                        ' this set supplies the purchase price and divisor used for the values.
                        rsInventarioGeral = New DataSet

                        'Modificado Total - 08/06/2006
                        '------------------------------------
                        rsInventarioGeral = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT * FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Data], [Código Inventario]", UsarCLS.TemWEB)
                        'end Modificado total - 08/06/2006
                        '------------------------------------

                        For I2 = 0 To rsInventarioGeral.Tables(0).Rows.Count - 1

                            ' Chained-interval mode. Setting I2 to the last index makes the For
                            ' body run once for the product, and the values are then priced from
                            ' the most recent count row.
                            If chkPeriodo.Checked = False Then

                                I2 = rsInventarioGeral.Tables(0).Rows.Count - 1

                                ' The row is started before the opening count is known. If no
                                ' usable count is found, the Continue For below drops it without
                                ' adding it.
                                LinhaDataRow = dt3.NewRow
                                LinhaDataRow("Nome Produto") = rsInv.Tables(0).Rows(I1).Item("Código Produto") & " - " & rsInv.Tables(0).Rows(I1).Item("Nome Produto")
                                LinhaDataRow("Unidade") = rsInv.Tables(0).Rows(I1).Item("Unidade")
                                LinhaDataRow("Grupo") = rsInv.Tables(0).Rows(I1).Item("Grupo")
                                LinhaDataRow("SubGrupo") = rsInv.Tables(0).Rows(I1).Item("SubGrupo")
                                LinhaDataRow("Fornecedor") = rsInv.Tables(0).Rows(I1).Item("Fornecedor")

                                'Só busca inventário com data menor ou igual a data inicial
                                If UsarCLS.ProcuraCampoBD("Data", "Inventário", UsarCLS.ConexaoDados, "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Data <= " & Formata_Data_Dados_ST(Me.txtDataInicio.Text) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Data] DESC, [Código Inventario] DESC", UsarCLS.TemWEB) = False Then
                                    Exit Function

                                    'Se não existir estoque anterior
                                ElseIf UsarCLS.Retorno1 = "" Or UsarCLS.Retorno1 = "0" Then

                                    'Só busca inventário com dada maior ou igual a data inicial
                                    If UsarCLS.ProcuraCampoBD("Data", "Inventário", UsarCLS.ConexaoDados, "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND (Data > " & Formata_Data_Dados_ST(Me.txtDataInicio.Text) & " AND Data < " & Formata_Data_Dados_ST(Me.txtDataFim.Text) & ") AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Data], [Código Inventario]", UsarCLS.TemWEB) = False Then
                                        Exit Function

                                        'Se não existir estoque anterior nem entre as datas passa para o próximo produto
                                    ElseIf UsarCLS.Retorno1 = "" Or UsarCLS.Retorno1 = "0" Then
                                        ' I2 already sits at the last index, so continuing the For
                                        ' ends it, and the product is passed over with no row.
                                        Continue For

                                    Else

                                        ' UsaDataAnterior decides which interval owns movements
                                        ' dated on a count day. When it is True the lower bound is
                                        ' exclusive (">") and the upper bound inclusive ("<=").
                                        ' When it is False the lower bound is inclusive and the
                                        ' upper one exclusive.
                                        If UsaDataAnterior Then
                                            TipoDataBoleano = "> " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                        Else
                                            TipoDataBoleano = ">= " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                        End If
                                        IniInv = UsarCLS.Retorno1
                                        QtdeInventario = UsarCLS.Retorno2

                                    End If

                                Else

                                    ' This is the same boundary choice for an opening count found
                                    ' on or before the start date.
                                    If UsaDataAnterior Then
                                        TipoDataBoleano = "> " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                    Else
                                        TipoDataBoleano = ">= " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                    End If
                                    IniInv = UsarCLS.Retorno1
                                    QtdeInventario = UsarCLS.Retorno2

                                End If

                                ' Each pass writes one row for the interval from IniInv to the
                                ' next count. The closing count of one pass becomes the opening
                                ' count of the next, until a count at or after the end date is
                                ' reached.
                                Do
                                    LinhaDataRow("Data Inicial") = IniInv

                                    'Só busca inventário com dada maior ou igual a data inicial
                                    If UsarCLS.ProcuraCampoBD("Data", "Inventário", UsarCLS.ConexaoDados, "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND (Data > " & Formata_Data_Dados_ST(IniInv) & " AND Data < " & Formata_Data_Dados_ST(Me.txtDataFim.Text) & ") AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY Data, [Código Inventario]", UsarCLS.TemWEB) = False Then
                                        Exit Function

                                        'caso não exista nenhum inventário com data maior, procura o inventário neste período
                                    ElseIf UsarCLS.Retorno1 = "" Then

                                        'Modificado Total - 08/06/2006
                                        '------------------------------------
                                        If UsarCLS.ProcuraCampoBD("Data", "Inventário", UsarCLS.ConexaoDados, "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Data >= " & Formata_Data_Dados_ST(Me.txtDataFim.Text) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY Data, [Código Inventario]", UsarCLS.TemWEB) = False Then
                                            'end Modificado total
                                            '------------------------------------
                                            Exit Function

                                        ElseIf UsarCLS.Retorno1 = "" OrElse IniInv = UsarCLS.Retorno1 Then
                                            ' With no closing count at all, or one on the same
                                            ' date as the opening, the loop ends and the row
                                            ' started for this pass is not added.
                                            Exit Do

                                        Else

                                            ' The upper bound is built from the closing count's
                                            ' date, inclusive or exclusive by UsaDataAnterior,
                                            ' mirroring the lower bound.
                                            If UsaDataAnterior Then
                                                TipoDataServe = "<= " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                            Else
                                                TipoDataServe = "< " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                            End If
                                            UltInv = UsarCLS.Retorno1
                                            QtdeInventarioS = CDblMister(UsarCLS.Retorno2)
                                        End If

                                    Else

                                        ' This is the same handling for a closing count found
                                        ' inside the period.
                                        If UsaDataAnterior Then
                                            TipoDataServe = "<= " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                        Else
                                            TipoDataServe = "< " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                        End If
                                        UltInv = UsarCLS.Retorno1
                                        QtdeInventarioS = CDblMister(UsarCLS.Retorno2)

                                    End If

                                    'Modificado Total - 08/06/2006
                                    '------------------------------------
                                    LinhaDataRow("Data Final") = UltInv
                                    ' Stock figures are shown with three decimals and money values
                                    ' with two.
                                    LinhaDataRow("Estoque Inicial") = FormatNumber(CDblMister(QtdeInventario), 3)
                                    LinhaDataRow("Estoque Final") = FormatNumber(QtdeInventarioS, 3)
                                    'end Modificado total - 08/06/2006
                                    '------------------------------------

                                    If UsarCLS.ProcuraCampoBD("Compras", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM([Quantidade Entregue]),0) 'Compras' FROM [Pedidos Compras Entregues] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Data Entrega] " & TipoDataBoleano & " AND [Data Entrega] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    ' Delivered quantities are multiplied by the product's
                                    ' "Dividido por", so 2 delivered with a divisor of 12 count as
                                    ' 24.
                                    QtdeCompra = CDblMister(UsarCLS.Retorno1) * CDblMister(rsInv.Tables(0).Rows(I1).Item("Dividido por"))

                                    LinhaDataRow("Compras") = FormatNumber(QtdeCompra, 3)

                                    ' Inbound store transfers are matched on [Loja Destino] being
                                    ' this store, unlike the other transfer sums, which filter on
                                    ' Loja.
                                    If UsarCLS.ProcuraCampoBD("Entrada Loja", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] " & TipoDataBoleano & " AND [Data] " & TipoDataServe & " AND [Loja Destino] = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QuantidadeEntradaLoja = CDblMister(UsarCLS.Retorno1)

                                    ' Internal stock transfers count as inbound here when the
                                    ' destination stock code is 0.
                                    If UsarCLS.ProcuraCampoBD("Entrada Estoque", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Destino] = 0 AND [Data] " & TipoDataBoleano & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QuantidadeEntradaEstoque = CDblMister(UsarCLS.Retorno1)

                                    ' The detailed option shows both inbound sums separately.
                                    ' Otherwise their total goes under "Entrada Loja" and "Entrada
                                    ' Estoque" shows zero.
                                    If chkEntradaDetalhada.Checked = True Then
                                        LinhaDataRow("Entrada Loja") = FormatNumber(QuantidadeEntradaLoja, 3)
                                        LinhaDataRow("Entrada Estoque") = FormatNumber(QuantidadeEntradaEstoque, 3)
                                    Else
                                        LinhaDataRow("Entrada Loja") = FormatNumber(CDblMister(QuantidadeEntradaLoja) + CDblMister(QuantidadeEntradaEstoque), 3)
                                        LinhaDataRow("Entrada Estoque") = FormatNumber(0, 3)
                                    End If

                                    ' Outbound store transfers are those flagged [Transferência
                                    ' Loja] and recorded under this store.
                                    If UsarCLS.ProcuraCampoBD("Saida Loja", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Saida Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] " & TipoDataBoleano & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QuantidadeSaidaLoja = CDblMister(UsarCLS.Retorno1)

                                    ' Internal stock transfers count as outbound when the origin
                                    ' stock code is 0.
                                    If UsarCLS.ProcuraCampoBD("Saida Estoque", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Saida Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Origem] = 0 AND [Data] " & TipoDataBoleano & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QuantidadeSaidaEstoque = CDblMister(UsarCLS.Retorno1)

                                    ' Warehouse withdrawals are transfers flagged Almoxarifado.
                                    If UsarCLS.ProcuraCampoBD("Almoxarifado", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Almoxarifado' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Almoxarifado = 1 AND [Data] " & TipoDataBoleano & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QuantidadeAlmoxarifado = CDblMister(UsarCLS.Retorno1)

                                    ' The detailed option shows the three outbound sums
                                    ' separately. Otherwise all three are summed under "Saida
                                    ' Loja" and the other two columns show zero.
                                    If chkSaidaDetalhada.Checked = True Then
                                        LinhaDataRow("Saida Loja") = FormatNumber(QuantidadeSaidaLoja, 3)
                                        LinhaDataRow("Saida Estoque") = FormatNumber(QuantidadeSaidaEstoque, 3)
                                        LinhaDataRow("Almoxarifado") = FormatNumber(QuantidadeAlmoxarifado, 3)
                                    Else
                                        LinhaDataRow("Saida Loja") = FormatNumber(CDblMister(QuantidadeSaidaLoja) + CDblMister(QuantidadeSaidaEstoque) + CDblMister(QuantidadeAlmoxarifado), 3)
                                        LinhaDataRow("Saida Estoque") = FormatNumber(0, 3)
                                        LinhaDataRow("Almoxarifado") = FormatNumber(0, 3)
                                    End If

                                    ' Consumption is opening + purchases + inbound − outbound −
                                    ' withdrawals − closing. For example, 10 + 24 + 2 − 1 + 0 − 0
                                    ' − 1 − 8 gives 26.
                                    Consumo = CDblMister(CDblMister(QtdeInventario) + CDblMister(QtdeCompra) + CDblMister(QuantidadeEntradaLoja) - CDblMister(QuantidadeSaidaLoja) + CDblMister(QuantidadeEntradaEstoque) - CDblMister(QuantidadeSaidaEstoque) - CDblMister(QuantidadeAlmoxarifado) - CDblMister(QtdeInventarioS))

                                    LinhaDataRow("Consumo") = FormatNumber(Consumo, 3)

                                    'Calcula o valor do consumo
                                    DivididoPor = CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Dividido por"))
                                    ' A zero divisor on the count row falls back to the product's
                                    ' own "Dividido Por".
                                    If CDbl(DivididoPor) = 0 Then
                                        DivididoPor = CDblMister(rsInv.Tables(0).Rows(I1).Item("Dividido Por"))
                                    End If
                                    ' Unit cost is the count row's purchase price divided by the
                                    ' divisor, times consumption. A price of 12 with a divisor of
                                    ' 12 and 26 consumed gives 26.00.
                                    ValorConsumo = CDblMister(CDblMister(CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Preço Compra")) / CDblMister(DivididoPor)) * CDblMister(Consumo))

                                    LinhaDataRow("Valor Consumo") = FormatNumber(ValorConsumo, 2)

                                    ' System consumption is the quantity sold at the till, summed
                                    ' on [Data Caixa] within the same bounds.
                                    If UsarCLS.ProcuraCampoBD("Quantidade", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Quantidade' FROM Produto WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Data Caixa] " & TipoDataBoleano & " AND [Data Caixa] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If

                                    QtdeVenda = CDblMister(UsarCLS.Retorno1)

                                    LinhaDataRow("Consumo Sistema") = FormatNumber(QtdeVenda, 3)

                                    ' Deviation is sold minus counted consumption, so 25 sold
                                    ' against 26 consumed gives −1.
                                    Desvio = CDblMister(CDblMister(QtdeVenda) - CDblMister(Consumo))

                                    LinhaDataRow("Desvio") = FormatNumber(Desvio, 3)
                                    ' The deviation is valued at the same unit cost as
                                    ' consumption.
                                    ValorD = CDblMister(CDblMister(CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Preço Compra")) / CDblMister(DivididoPor))) * CDblMister(Desvio)

                                    LinhaDataRow("Valor Desvio") = FormatNumber(ValorD, 2)

                                    ExisteRegistros = True

                                    ' A row is added only after every figure for its interval is
                                    ' filled in.
                                    dt3.Rows.Add(LinhaDataRow)

                                    'Este IF o desvio ainda não terminou, tem saldo a zero entre as datas procurando nova data inicial
                                    If CDate(UltInv) >= CDate(txtDataFim.Text) Then
                                        ' The chain stops once the closing count falls on or after
                                        ' the end date.
                                        Exit Do
                                    End If

                                    ' The closing count of this interval becomes the opening of
                                    ' the next, with the lower bound rebuilt from its date.
                                    QtdeInventario = QtdeInventarioS
                                    If UsaDataAnterior Then
                                        TipoDataBoleano = "> " & Formata_Data_Dados_ST(UltInv)
                                    Else
                                        TipoDataBoleano = ">= " & Formata_Data_Dados_ST(UltInv)
                                    End If
                                    IniInv = UltInv
                                    ' I2 is kept at the last index, so later intervals still take
                                    ' their prices from the latest count row.
                                    I2 = rsInventarioGeral.Tables(0).Rows.Count - 1

                                    ' A fresh row is started for the next interval and repeats the
                                    ' product's descriptive columns.
                                    LinhaDataRow = dt3.NewRow
                                    LinhaDataRow("Nome Produto") = rsInv.Tables(0).Rows(I1).Item("Código Produto") & " - " & rsInv.Tables(0).Rows(I1).Item("Nome Produto")
                                    LinhaDataRow("Unidade") = rsInv.Tables(0).Rows(I1).Item("Unidade")
                                    LinhaDataRow("Grupo") = rsInv.Tables(0).Rows(I1).Item("Grupo")
                                    LinhaDataRow("Subgrupo") = rsInv.Tables(0).Rows(I1).Item("Subgrupo")
                                    LinhaDataRow("Fornecedor") = rsInv.Tables(0).Rows(I1).Item("Fornecedor")

                                Loop

                            Else

                                ' Per-count mode gives one row per count row of the product, with
                                ' the code and name in separate columns and the count's date as
                                ' the starting date.
                                LinhaDataRow = dt3.NewRow
                                LinhaDataRow("Código Produto") = rsInv.Tables(0).Rows(I1).Item("Código Produto")
                                LinhaDataRow("Nome Produto") = rsInv.Tables(0).Rows(I1).Item("Nome Produto")
                                LinhaDataRow("Unidade") = rsInv.Tables(0).Rows(I1).Item("Unidade")
                                LinhaDataRow("Data Inicial") = CDate(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")).ToShortDateString

                                ' While another count exists on the same date with a higher
                                ' [Código Inventario], I2 moves forward and I5 counts the skipped
                                ' rows. Same-date counts are thereby folded into the last one, and
                                ' the For loop resumes after it.
                                While I2 <> rsInventarioGeral.Tables(0).Rows.Count - 1

                                    'Se não for o primeiro produto e se tiver inventário
                                    If UsarCLS.ProcuraCampos1("Código Inventario", UsarCLS.ConexaoDados, "SELECT [Código Inventario] FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Data = " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND Loja = " & UsarCLS.ConfigLoja & " AND [Código Inventario] > " & rsInventarioGeral.Tables(0).Rows(I2).Item("Código Inventario"), UsarCLS.TemWEB) = True Then
                                        I2 = I2 + 1
                                        I5 = I5 + 1

                                        'Para fora do loop se não achar mais inventário naquela data
                                    Else
                                        Exit While
                                    End If

                                End While

                                'Verifica se tem inventário depois da data final
                                If I2 = rsInventarioGeral.Tables(0).Rows.Count - 1 Then

                                    ' For the last count, the code checks whether any count lies
                                    ' after the end date.
                                    If UsarCLS.ProcuraCampoBD("Data", "Inventário", UsarCLS.ConexaoDados, "SELECT Data, Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Data > " & Formata_Data_Dados_ST(Me.txtDataFim.Text) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY Data, [Código Inventario]", UsarCLS.TemWEB) = False Then
                                        Exit Function

                                    ElseIf UsarCLS.Retorno1 = "" Then
                                        ' With nothing after the end date, the interval runs to
                                        ' the end date inclusive and the product's current
                                        ' "Quantidade Estoque" serves as the closing stock.
                                        TipoDataServe = "<= " & Formata_Data_Dados_ST(Me.txtDataFim.Text)
                                        'Estoque fica a mesma coisa
                                        QtdeInventarioS = CDblMister(rsInv.Tables(0).Rows(I1).Item("Quantidade Estoque"))

                                    Else
                                        ' When a later count exists, the interval stops before its
                                        ' date and the closing figure comes from row I2.
                                        TipoDataServe = "< " & Formata_Data_Dados_ST(UsarCLS.Retorno1)
                                        QtdeInventarioS = CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Inventário"))
                                    End If

                                Else
                                    ' Any other count stops before the next row's date, and the
                                    ' closing figure is read from row I2.
                                    TipoDataServe = "< " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2 + 1).Item("Data"))
                                    QtdeInventarioS = CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Inventário"))
                                End If

                                'Modificado Total - 08/06/2006
                                '------------------------------------

                                If I2 > 0 And I2 > I5 Then
                                    ' The opening stock comes from the row just before the block
                                    ' of same-date counts. For example, if I2 reached 4 after
                                    ' skipping two rows (I5 = 2), row 4 − 1 − 2 = 1 is read. The
                                    ' I2 > I5 test keeps this index from going below zero.
                                    QtdeInventario = CDblMister(rsInventarioGeral.Tables(0).Rows(I2 - 1 - I5).Item("Inventário"))
                                    LinhaDataRow("Estoque Inicial") = FormatNumber(QtdeInventario, 3)
                                Else

                                    ' When no earlier row is loaded, the latest count before the
                                    ' start date is looked up, and its quantity is read from
                                    ' Retorno1.
                                    If UsarCLS.ProcuraCampoBD("Inventário", "", UsarCLS.ConexaoDados, "SELECT Inventário FROM Inventario WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Data < " & Formata_Data_Dados_ST(Me.txtDataInicio.Text) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Data] DESC, [Código Inventario] DESC", UsarCLS.TemWEB) = False Then
                                        Exit Function
                                    End If
                                    QtdeInventario = UsarCLS.Retorno1
                                    LinhaDataRow("Estoque Inicial") = FormatNumber(CDblMister(QtdeInventario), 3)

                                End If

                                ' I5 is reset so the next count's skip count starts at zero.
                                I5 = 0

                                ' In this mode every lower bound is the count's own date,
                                ' inclusive, whatever UsaDataAnterior says. The upper bound comes
                                ' from TipoDataServe.
                                If UsarCLS.ProcuraCampoBD("Compras", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM([Quantidade Entregue]),0) 'Compras' FROM [Pedidos Compras Entregues] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Data Entrega] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data Entrega] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------

                                QtdeCompra = CDblMister(UsarCLS.Retorno1) * CDblMister(rsInv.Tables(0).Rows(I1).Item("Dividido por"))

                                ' The delivered sum is multiplied by the product divisor, as in
                                ' the chained mode.
                                LinhaDataRow("Compras") = FormatNumber(QtdeCompra, 3)

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                If UsarCLS.ProcuraCampoBD("Entrada Loja", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data] " & TipoDataServe & " AND [Loja Destino] = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    ' The inbound store sum is again matched on [Loja Destino].
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------
                                QuantidadeEntradaLoja = CDblMister(UsarCLS.Retorno1)

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                If UsarCLS.ProcuraCampoBD("Entrada Estoque", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Entrada Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Destino] = 0 AND [Data] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    ' The inbound stock sum uses destination stock code 0.
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------
                                QuantidadeEntradaEstoque = CDblMister(UsarCLS.Retorno1)

                                ' The detailed inbound option works as in the chained mode.
                                If chkEntradaDetalhada.Checked = True Then
                                    LinhaDataRow("Entrada Loja") = FormatNumber(QuantidadeEntradaLoja, 3)
                                    LinhaDataRow("Entrada Estoque") = FormatNumber(QuantidadeEntradaEstoque, 3)
                                Else
                                    LinhaDataRow("Entrada Loja") = FormatNumber(CDblMister(QuantidadeEntradaLoja) + CDblMister(QuantidadeEntradaEstoque), 3)
                                    LinhaDataRow("Entrada Estoque") = FormatNumber(0, 3)
                                End If

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                If UsarCLS.ProcuraCampoBD("Saida Loja", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Saida Loja' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Transferência Loja] = 1 AND [Data] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    ' The outbound store sum is recorded under this store.
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------
                                QuantidadeSaidaLoja = CDblMister(UsarCLS.Retorno1)

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                If UsarCLS.ProcuraCampoBD("Saida Estoque", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Saida Estoque' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Transferência = 1 AND [Código Estoque Origem] = 0 AND [Data] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    ' The outbound stock sum uses origin stock code 0.
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------

                                QuantidadeSaidaEstoque = CDblMister(UsarCLS.Retorno1)

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                If UsarCLS.ProcuraCampoBD("Almoxarifado", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Almoxarifado' FROM [Transferencia Estoques] WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND Almoxarifado = 1 AND [Data] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    ' Warehouse withdrawals use the Almoxarifado flag.
                                    Exit Function
                                End If
                                'end Modificado total
                                '------------------------------------

                                QuantidadeAlmoxarifado = CDblMister(UsarCLS.Retorno1)

                                ' The detailed outbound option works as in the chained mode.
                                If chkSaidaDetalhada.Checked = True Then
                                    LinhaDataRow("Saida Loja") = FormatNumber(QuantidadeSaidaLoja, 3)
                                    LinhaDataRow("Saida Estoque") = FormatNumber(QuantidadeSaidaEstoque, 3)
                                    LinhaDataRow("Almoxarifado") = FormatNumber(QuantidadeAlmoxarifado, 3)
                                Else
                                    LinhaDataRow("Saida Loja") = FormatNumber(CDblMister(QuantidadeSaidaLoja) + CDblMister(QuantidadeSaidaEstoque) + CDblMister(QuantidadeAlmoxarifado), 3)
                                    LinhaDataRow("Saida Estoque") = FormatNumber(0, 3)
                                    LinhaDataRow("Almoxarifado") = FormatNumber(0, 3)
                                End If

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                LinhaDataRow("Estoque Final") = FormatNumber(QtdeInventarioS, 3)
                                'end Modificado total
                                '------------------------------------

                                Consumo = CDblMister(CDblMister(QtdeInventario) + CDblMister(QtdeCompra) + CDblMister(QuantidadeEntradaLoja) - CDblMister(QuantidadeSaidaLoja) + CDblMister(QuantidadeEntradaEstoque) - CDblMister(QuantidadeSaidaEstoque) - CDblMister(QuantidadeAlmoxarifado) - CDblMister(QtdeInventarioS))
                                ' Consumption uses the same balance formula as the chained mode.
                                LinhaDataRow("Consumo") = FormatNumber(Consumo, 3)

                                'Modificado Total - 08/06/2006
                                '------------------------------------
                                DivididoPor = CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Dividido por"))
                                ' The divisor falls back to the product's own value when the count
                                ' row has 0.
                                If CDbl(DivididoPor) = 0 Then
                                    DivididoPor = CDblMister(rsInv.Tables(0).Rows(I1).Item("Dividido Por"))
                                End If
                                ' The consumption value uses the price and divisor from row I2.
                                ValorConsumo = CDblMister(CDblMister(CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Preço Compra")) / CDblMister(DivididoPor)) * CDblMister(Consumo))
                                LinhaDataRow("Valor Consumo") = FormatNumber(ValorConsumo, 2)

                                ' Till sales are summed from the count's date up to the upper
                                ' bound.
                                If UsarCLS.ProcuraCampoBD("Quantidade", "", UsarCLS.ConexaoDados, "SELECT ISNULL(SUM(Quantidade),0) 'Quantidade' FROM Produto WHERE [Código Produto] = " & rsInv.Tables(0).Rows(I1).Item("Código Produto") & " AND [Data Caixa] >= " & Formata_Data_Dados_ST(rsInventarioGeral.Tables(0).Rows(I2).Item("Data")) & " AND [Data Caixa] " & TipoDataServe & " AND Loja = " & UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                                    Exit Function
                                End If

                                QtdeVenda = CDblMister(UsarCLS.Retorno1)

                                LinhaDataRow("Consumo Sistema") = FormatNumber(QtdeVenda, 3)

                                ' Deviation is sold minus consumed, so a positive figure means the
                                ' till sold more than the counts account for.
                                Desvio = CDblMister(CDblMister(QtdeVenda) - CDblMister(Consumo))

                                LinhaDataRow("Desvio") = FormatNumber(Desvio, 3)

                                ' The deviation is valued at the same unit cost.
                                ValorD = CDblMister(CDblMister(CDblMister(rsInventarioGeral.Tables(0).Rows(I2).Item("Preço Compra")) / CDblMister(DivididoPor)) * CDblMister(Desvio))

                                LinhaDataRow("Valor Desvio") = FormatNumber(ValorD, 2)

                                ExisteRegistros = True
                                ' Each count row that reaches this point adds exactly one row.
                                dt3.Rows.Add(LinhaDataRow)

                            End If

                        Next

                    End If

                Next

                ' dt3 joins ds3 and is bound only when rows exist. Otherwise the grid is cleared
                ' and the user is told nothing matched.
                If ExisteRegistros Then
                    ds3.Tables.Add(dt3)
                    GridControl2.DataSource = ds3.Tables(0)
                Else
                    Me.GridControl2.DataSource = Nothing
                    FuncoesDados.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                End If

                ' The progress bar and cursor are reset here for the success path. Finally repeats
                ' this for every exit.
                Me.PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                Return True

            End If

            ' Reached only when the period check failed.
            Return False

        Catch ex As Exception
            ' Exceptions are shown to the user and logged through UsarCLS, and the method then
            ' returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The Finally block runs on every exit, including the early Exit Function paths, so
            ' the progress bar never stays visible.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

End Class
