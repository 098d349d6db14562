' Records one grid row of a purchase entry as delivered. Each function takes a GridView2 row index
' and combines that row's cells with header fields on the form. PedidoEntregueInsert works out the
' row's shares of discount, surcharge, freight, insurance and taxes, keeps several of them in
' form-level fields, and passes the whole entry to a stored procedure. UpdateCusto reads those
' same fields to price the stock, so for a given row it must run after PedidoEntregueInsert.
' SubtraiEncomenado and PedidoEntregueUpdate adjust the ordered quantity in stock and the
' delivered quantity on the order line. Each function returns True only when its database command
' reports success, and shows any exception in a message box while returning False.
Imports TalraRel.FuncoesDados
Imports Util.Converte
Imports Util.Serialize
Imports TalraRel.NotaFiscalEletronica

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' ValorProduto is the base for most apportioning. ValorT and ValorBaseT are shared only among
    ''' rows marked T, against Total_Produtos_ICMS. ValorF and ValorBaseF are shared only among rows
    ''' marked F, against Total_Produtos_ICMS_ST.
    ''' </summary>
    Private Function PedidoEntregueInsert(ByVal x As Integer, ByVal ValorProduto As String, ByVal ValorBaseT As String, ByVal ValorBaseF As String, ByVal ValorT As String, ByVal ValorF As String, ByVal Total_Produtos_ICMS As String, ByVal Total_Produtos_ICMS_ST As String) As Boolean
        PedidoEntregueInsert = False
        Try
            ' itemSeguro and itemFrete are form-level fields so that UpdateCusto can fold this
            ' row's shares into the unit cost afterwards. CustoRateiaProduto receives the base
            ' total, the note-level amount and the row's Valor.
            itemSeguro = CustoRateiaProduto(ValorProduto, txtValorSeguro.Text, GridView2.GetRowCellValue(x, "Valor"))
            itemFrete = CustoRateiaProduto(ValorProduto, txtValorFrete.Text, GridView2.GetRowCellValue(x, "Valor"))

            ' The defaults "0" and "" are what the procedure receives whenever the matching grid
            ' cell is null or the row falls outside the tax mode that fills the value.
            Dim ValorItemICMS As String = "0"
            Dim BaseCalculoICMS As String = "0"
            Dim BaseCalculoICMSST As String = "0"
            Dim ItemCFOP As String = ""
            Dim ItemCST As String = ""
            Dim ItemAliquotaICMS As String = "0"
            Dim ItemAliquotaIPI As String = "0"
            Dim xAvulso As Boolean = True
            Dim xTributoCompra As String = ""
            Dim RelatorioDRE As String = txtPlano1.Text
            Dim RelatorioDRE2 As String = txtPlano2.Text
            Dim xQuantidade As String = "1"

            ' ItemQuantidade is also form-level, and UpdateCusto divides every cost component by
            ' it.
            ItemQuantidade = GridView2.GetRowCellValue(x, "Quantidade")

            'Aloco desconto e acrescimo.
            If chkAcrescimoDescontoPorItem.Checked Then
                ' In per-item mode the row's own discount and surcharge cells are used as typed.
                ' Otherwise the note-level txtDesconto and txtAcrescimo are shared out by the
                ' row's Valor.
                itemDesconto = GridView2.GetRowCellValue(x, "Valor Desconto")
                itemAcrescimo = GridView2.GetRowCellValue(x, "Valor Acrescimo")
            Else
                itemDesconto = CustoRateiaProduto(ValorProduto, txtDesconto.Text, GridView2.GetRowCellValue(x, "Valor"))
                itemAcrescimo = CustoRateiaProduto(ValorProduto, txtAcrescimo.Text, GridView2.GetRowCellValue(x, "Valor"))
            End If

            'Aloco IPI.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor IPI")) Then
                ' IPI always comes from the row's cell, whichever tax mode is checked.
                ItemIPI = GridView2.GetRowCellValue(x, "Valor IPI")
            End If

            'Aloco ICMS ST.
            If chkImpostoPorItem.Checked Then
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor ICMS ST")) Then
                    ItemICMSST = GridView2.GetRowCellValue(x, "Valor ICMS ST")
                End If
            Else
                ' Convert.ToString turns a DBNull cell into an empty string, so a row with no
                ' Tributo Compra gets no ICMS ST share, and no separate null test is needed.
                If Convert.ToString(GridView2.GetRowCellValue(x, "Tributo Compra")) = "F" Then
                    ItemICMSST = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorF, GridView2.GetRowCellValue(x, "Valor"))
                End If
            End If

            'Aloco ICMS.
            If chkImpostoPorItem.Checked Then
                'Tributo por item.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor ICMS")) Then
                    ValorItemICMS = GridView2.GetRowCellValue(x, "Valor ICMS")
                End If
            Else
                'Tributo por nota.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If GridView2.GetRowCellValue(x, "Tributo Compra") = "T" Then
                        ' Only rows marked T share the note's ICMS, and the share is taken against
                        ' Total_Produtos_ICMS rather than ValorProduto, so untaxed rows don't
                        ' dilute it.
                        ValorItemICMS = CustoRateiaProduto(Total_Produtos_ICMS, ValorT, GridView2.GetRowCellValue(x, "Valor"))
                    End If
                End If
            End If

            'Aloco base de calculo ICMS.
            If chkImpostoPorItem.Checked Then
                'Tributo por item.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Base Calculo ICMS")) Then
                    BaseCalculoICMS = GridView2.GetRowCellValue(x, "Base Calculo ICMS")
                End If
            Else
                'Tributo por nota.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If GridView2.GetRowCellValue(x, "Tributo Compra") = "T" Then
                        ' The ICMS base follows the same T-only rule and the same total as the
                        ' ICMS value above.
                        BaseCalculoICMS = CustoRateiaProduto(Total_Produtos_ICMS, ValorBaseT, GridView2.GetRowCellValue(x, "Valor"))
                    End If
                End If
            End If

            'Aloco base de calculo ICMS-ST.
            If chkImpostoPorItem.Checked Then
                'Tributo por item.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")) Then
                    BaseCalculoICMSST = GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")
                End If
            Else
                'Tributo por nota.
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If GridView2.GetRowCellValue(x, "Tributo Compra") = "F" Then
                        ' The ICMS ST base is shared only by rows marked F, against
                        ' Total_Produtos_ICMS_ST, which mirrors the ICMS ST value.
                        BaseCalculoICMSST = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorBaseF, GridView2.GetRowCellValue(x, "Valor"))
                    End If
                End If
            End If

            Dim vVencimento As String

            ' The visibility of txtDataVencimento tells a manual entry from an electronic one. In
            ' the electronic case the due date is read from the first row of dsMultiploPgto's
            ' first table, so that table must hold at least one row.
            If txtDataVencimento.Visible Then
                'Caso o pedido seja manual.
                vVencimento = txtDataVencimento.Text
            Else
                'Caso o pedido seja eletronico.
                vVencimento = dsMultiploPgto.Tables(0).Rows(0)("Data Vencimento")
            End If


            If Not IsDBNull(GridView2.GetRowCellValue(x, "CFOP")) Then
                ItemCFOP = GridView2.GetRowCellValue(x, "CFOP")
            End If
            If Not IsDBNull(GridView2.GetRowCellValue(x, "CST")) Then
                ItemCST = GridView2.GetRowCellValue(x, "CST")
            End If
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Alíquota ICMS")) Then
                ItemAliquotaICMS = GridView2.GetRowCellValue(x, "Alíquota ICMS")
            End If
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Alíquota IPI")) Then
                ItemAliquotaIPI = GridView2.GetRowCellValue(x, "Alíquota IPI")
            End If
            'Se for avulso, insiro com quantidade estoque 0.
            If RdTipoPedido.Text <> "Avulso" Then
                ' Any text other than exactly Avulso clears the flag, so the default True survives
                ' only for that option.
                xAvulso = False
            End If

            'Tributo padrao.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                xTributoCompra = GridView2.GetRowCellValue(x, "Tributo Compra")
            End If

            'Plano de contas.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Plano de Contas")) Then
                If SeVazio(GridView2.GetRowCellValue(x, "Plano de Contas")) = False Then
                    ' A non-empty cell overrides the header's txtPlano1 account for this row;
                    ' otherwise the header value is sent.
                    RelatorioDRE = GridView2.GetRowCellValue(x, "Plano de Contas")
                End If
            End If

            'Plano de contas2.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Plano de Contas2")) Then
                If SeVazio(GridView2.GetRowCellValue(x, "Plano de Contas2")) = False Then
                    RelatorioDRE2 = GridView2.GetRowCellValue(x, "Plano de Contas2")
                End If
            End If

            'Dividido Por.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Dividido por")) Then
                If SeVazio(GridView2.GetRowCellValue(x, "Dividido por")) = False Then
                    ' Dividido por defaults to "1" and is sent as the stock quantity parameter.
                    xQuantidade = GridView2.GetRowCellValue(x, "Dividido por")
                End If
            End If

            ' Arguments are positional, so each appended value must keep the order the procedure
            ' declares. The crt helpers format each value as a literal, and the literals are
            ' joined into the command text.
            Dim SQLStr As String = "Execute Pedidos_Compras_Entregues_Insert_01_30 "


            SQLStr = SQLStr & crtNumero(txtPedido.Text) 'Nº Controle.
            SQLStr = SQLStr & "," & crtData(txtDataEntrada.Text) 'Data Entregue.
            SQLStr = SQLStr & "," & crtData(txtDataPedido.Text) 'Data Pedido.
            SQLStr = SQLStr & "," & crtNumero(GridView2.GetRowCellValue(x, "Código Produto")) 'Código Produto.
            SQLStr = SQLStr & "," & crtNumero(ItemQuantidade) 'Quantidade.
            SQLStr = SQLStr & "," & crtTexto(txtFornecedor.Text) 'Nome Fornecedor.
            SQLStr = SQLStr & "," & crtNumero(GridView2.GetRowCellValue(x, "Preço")) 'Preço.
            SQLStr = SQLStr & "," & crtNumero(GridView2.GetRowCellValue(x, "Valor")) 'Valor.
            SQLStr = SQLStr & "," & crtBooleano(chkBonificado.Checked) 'Bonificado?
            ' Consumer value, Seguranca, Movimentacao Estoque and Desconto Grupo are always sent
            ' as empty or fixed values from this form.
            SQLStr = SQLStr & "," & crtNumero("") 'Valor Consumidor Final.
            SQLStr = SQLStr & "," & crtNumero(itemDesconto) 'Valor Desconto.
            SQLStr = SQLStr & "," & crtNumero(itemAcrescimo) 'Valor Acrescimo.
            SQLStr = SQLStr & "," & crtNumero(itemFrete) 'Valor Frete.
            SQLStr = SQLStr & "," & crtNumero(ValorItemICMS) 'Valor ICMS.
            SQLStr = SQLStr & "," & crtNumero(txtNumeroNotaFiscal.Text) 'Nota Fiscal.
            SQLStr = SQLStr & "," & crtNumero(UsarCLS.TerminalNumero) 'Nº Terminal.
            SQLStr = SQLStr & "," & crtNumero(txtCodigoLoja.Text) 'Código Loja.
            SQLStr = SQLStr & "," & crtNumero(0) 'Seguranca.
            SQLStr = SQLStr & "," & crtBooleano(False) 'Movimentacao Estoque.
            SQLStr = SQLStr & "," & crtNumero(0) 'Desconto Grupo.

            SQLStr = SQLStr & "," & crtTexto(GridView2.GetRowCellValue(x, "Grupo")) 'Grupo.
            SQLStr = SQLStr & "," & crtTexto(GridView2.GetRowCellValue(x, "Subgrupo")) 'Subgrupo.
            SQLStr = SQLStr & "," & crtData(vVencimento) 'Vencimento.
            SQLStr = SQLStr & "," & crtData(txtDataEmissao.Text) 'Emissao.
            ' The real entry date is the machine's current date, independent of txtDataEntrada.
            SQLStr = SQLStr & "," & crtData(Now.ToShortDateString) 'Data Entrada Real.

            SQLStr = SQLStr & "," & crtTexto(ItemCFOP) 'CFOP.
            SQLStr = SQLStr & "," & crtTexto(ItemCST) 'CST.
            SQLStr = SQLStr & "," & crtNumero(ItemAliquotaICMS) 'ALIQUOTA ICMS.
            SQLStr = SQLStr & "," & crtNumero(ItemAliquotaIPI) 'ALIQUOTA IPI.
            SQLStr = SQLStr & "," & crtNumero(ItemIPI) 'VALOR IPI.
            SQLStr = SQLStr & "," & crtNumero(txtCodigoFornecedor.Text) 'CODIGO FORNECEDOR.
            SQLStr = SQLStr & "," & crtTexto(txtCNPJFornecedor.Text) 'CNPJ FORNECEDOR.
            SQLStr = SQLStr & "," & crtTexto(txtInscricaoFornecedor.Text) 'INSCRICAO FORNECEDOR.
            SQLStr = SQLStr & "," & crtTexto(txtEstadoFornecedor.Text) 'ESTADO FORNECEDOR.
            SQLStr = SQLStr & "," & crtTexto(txtModeloNota.Text) 'MODELO NOTA FISCAL.
            SQLStr = SQLStr & "," & crtTexto(txtSerieNota.Text) 'SERIE NOTA FISCAL.
            SQLStr = SQLStr & "," & crtNumero(BaseCalculoICMS) 'BASE DE CALCULO ICMS.
            SQLStr = SQLStr & "," & crtNumero(BaseCalculoICMSST) 'BASE DE CALCULO ICMS ST.
            SQLStr = SQLStr & "," & crtNumero(ItemICMSST) 'VALOR ICMS ST.
            ' ValorProduto is passed as both the base and the amount, so the unit value is the
            ' row's share of the product total.
            SQLStr = SQLStr & "," & crtNumero(CustoRateiaProduto(ValorProduto, ValorProduto, GridView2.GetRowCellValue(x, "Valor"))) 'UNITARIO.
            ' The note total is shared out by the same proportion as the other note-level amounts.
            SQLStr = SQLStr & "," & crtNumero(CustoRateiaProduto(ValorProduto, txtTotalNota.Text, GridView2.GetRowCellValue(x, "Valor"))) 'TOTAL NOTA.
            SQLStr = SQLStr & "," & crtNumero(itemSeguro) 'Valor seguro.
            SQLStr = SQLStr & "," & crtNumero(cbFreteporConta.SelectedValue) 'Código tipo Frete.
            SQLStr = SQLStr & "," & crtTexto(txtTransportadora.Text) 'Razão Social Transportadora.
            SQLStr = SQLStr & "," & crtTexto(txtCNPJTransportadora.Text) 'CNPJ Transportadora.
            SQLStr = SQLStr & "," & crtTexto(txtEstadoTransportadora.Text) 'Estado Transportadora.
            SQLStr = SQLStr & "," & crtTexto(txtPlacaVeiculo.Text) 'Placa Veiculo.
            SQLStr = SQLStr & "," & crtBooleano(xAvulso) 'Avulso.
            SQLStr = SQLStr & "," & crtTexto(xTributoCompra) 'Tributo Compra.
            SQLStr = SQLStr & "," & crtTexto(RelatorioDRE) 'Plano de Contas.
            SQLStr = SQLStr & "," & crtTexto(RelatorioDRE2) 'Plano de Contas2.
            ' The percentage receives the raw IPI and ICMS ST grid cells, not the apportioned
            ' ItemIPI and ItemICMSST, together with this row's apportioned discount, surcharge,
            ' insurance and freight.
            SQLStr = SQLStr & "," & crtNumero(CalculaPercentualProduto(txtTotalNota.Text, GridView2.GetRowCellValue(x, "Valor"), GridView2.GetRowCellValue(x, "Valor IPI"), GridView2.GetRowCellValue(x, "Valor ICMS ST"), itemDesconto, itemAcrescimo, itemSeguro, itemFrete)) 'Valor percentual produto.
            SQLStr = SQLStr & "," & crtNumero(xQuantidade) 'Quantidade estoque.

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQLStr, UsarCLS.TemWEB) Then
                PedidoEntregueInsert = True
            Else
                PedidoEntregueInsert = False
            End If
        Catch ex As Exception
            ' The message is shown and the function keeps its initial False result.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a per-unit cost for row x from its Preço and the form-level item amounts set by
    ''' PedidoEntregueInsert. It then updates the stock row's average purchase price, quantity and
    ''' last purchase date for the product and store.
    ''' </summary>
    Private Function UpdateCusto(ByVal x As Integer) As Boolean
        UpdateCusto = False
        Dim SQL As String
        Dim xFrom As String
        Try

            Dim Custo As String = "0"
            Custo = GridView2.GetRowCellValue(x, "Preço")

            ' Each config flag defaults to "1" when absent, so a component is included unless it
            ' is switched off. Discount is subtracted and the others are added, each divided by
            ' the quantity. For example, Preço 10, quantity 4, discount 2 and freight 6 give 10 −
            ' 0.5 + 1.5 = 11.
            If CBool2(ReadConfig("Compras", "Custo Desconto", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) - (C_dblCampo(itemDesconto) / C_dblCampo(ItemQuantidade))
            End If

            If CBool2(ReadConfig("Compras", "Custo Acrescimo", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) + (C_dblCampo(itemAcrescimo) / C_dblCampo(ItemQuantidade))
            End If

            If CBool2(ReadConfig("Compras", "Custo IPI", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) + (C_dblCampo(ItemIPI) / C_dblCampo(ItemQuantidade))
            End If

            If CBool2(ReadConfig("Compras", "Custo ICMSST", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) + (C_dblCampo(ItemICMSST) / C_dblCampo(ItemQuantidade))
            End If

            If CBool2(ReadConfig("Compras", "Custo Seguro", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) + (C_dblCampo(itemSeguro) / C_dblCampo(ItemQuantidade))
            End If

            If CBool2(ReadConfig("Compras", "Custo Frete", "1", UsarCLS.arqConfig)) = True Then
                Custo = C_dblCampo(Custo) + (C_dblCampo(itemFrete) / C_dblCampo(ItemQuantidade))
            End If

            ' Current stock is converted to purchase units by dividing by Dividido Por, and its
            ' value is Preço Compra times those units. Both are read so the new cost can be
            ' averaged with them.
            xFrom = "SELECT ([Quantidade Estoque] / [Dividido Por]) 'Quantidade', ([Preço Compra] * ([Quantidade Estoque] / [Dividido Por])) 'Valor', [Dividido Por] FROM [Estoque] WHERE " & _
                      "[Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto")) & " " & _
                      "AND [Loja] = " & crtNumero(txtCodigoLoja.Text)
            ' The three requested fields come back as Retorno1, Retorno2 and Retorno3, which the
            ' UPDATE below reads in that order. If no stock row matches the product and store,
            ' nothing is updated.
            If Not UsarCLS.ProcuraCampoBD5("Quantidade", "Valor", "Dividido Por", "", "", UsarCLS.ConexaoDados, xFrom, UsarCLS.TemWEB) Then
                UpdateCusto = False
                Exit Function
            End If


            ' SQL starts as Nothing, which VB string concatenation treats as empty.
            SQL = SQL & " UPDATE "
            SQL = SQL & vbTab & "[Estoque] "
            SQL = SQL & " SET "
            ' CalculaPrecoMedio receives the existing stock value, the incoming quantity, the new
            ' unit cost and the existing quantity in purchase units.
            SQL = SQL & vbTab & "[Preço Compra] = " & crtNumero(CalculaPrecoMedio(UsarCLS.Retorno2, ItemQuantidade, Custo, UsarCLS.Retorno1))
            SQL = SQL & "    ,"
            ' Received purchase units are multiplied by Dividido Por to get stock units. For
            ' example, 3 boxes with Dividido Por 12 add 36.
            SQL = SQL & "    [Quantidade Estoque] = [Quantidade Estoque] + " & crtNumero(C_dblCampo(UsarCLS.Retorno3) * C_dblCampo(GridView2.GetRowCellValue(x, "Quantidade")))
            SQL = SQL & "    ,"
            SQL = SQL & "    [Data Última Compra] = " & crtData(txtDataEntrada.Text)
            SQL = SQL & " WHERE "
            SQL = SQL & vbTab & "[Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto"))
            SQL = SQL & " AND "
            SQL = SQL & "    [Loja] = " & crtNumero(txtCodigoLoja.Text)

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB) Then
                UpdateCusto = True
            Else
                UpdateCusto = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calls the ordered-quantity procedure for row x's product and store. It returns True only
    ''' when the call succeeds.
    ''' </summary>
    Private Function SubtraiEncomenado(ByVal x As Integer) As Boolean
        SubtraiEncomenado = False
        Try
            'Atualiza o estoque retirando a quantidade Encomendada.

            Dim SQLStr As String = "Execute Pedidos_Compras_Encomendado "


            SQLStr = SQLStr & crtNumero(GridView2.GetRowCellValue(x, "Código Produto")) 'Código Produto.
            SQLStr = SQLStr & "," & crtNumero(txtCodigoLoja.Text) 'Código Loja.
            ' The row quantity is negated, so the procedure receives a reduction of the ordered
            ' amount.
            SQLStr = SQLStr & "," & crtNumero(-GridView2.GetRowCellValue(x, "Quantidade")) 'Quantidade.

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQLStr, UsarCLS.TemWEB) Then
                SubtraiEncomenado = True
            Else
                SubtraiEncomenado = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds row x's quantity to Quantidade Entregue on the purchase order line matched by
    ''' txtNumeroPedidoEncomenda and the product code. Repeated calls keep accumulating.
    ''' </summary>
    Private Function PedidoEntregueUpdate(ByVal x As Integer) As Boolean
        PedidoEntregueUpdate = False
        Try
            'Atualiza o pedido de compra somando a quantidade entregue.
            Dim SQL As String = "UPDATE [Pedidos Compras] " _
                            & " SET [Quantidade Entregue] = [Quantidade Entregue] + " & crtNumero(GridView2.GetRowCellValue(x, "Quantidade")) _
                            & " WHERE [Nº Pedido] = " & crtNumero(txtNumeroPedidoEncomenda.Text) _
                            & " AND [Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto"))

            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQL, UsarCLS.TemWEB) Then
                PedidoEntregueUpdate = True
            Else
                PedidoEntregueUpdate = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
