' Applies the rows of a purchase entry in GridView2 to stock and to purchase orders, one grid row
' index x per call. UpdateCusto works out a per-unit landed cost for the row and reads the current
' stock row. It then writes a new average purchase price, the increased quantity and the
' supplier's ST data, and logs a stock movement. SubtraiEncomenado and PedidoEntregueUpdate adjust
' the on-order figure and the delivered quantity of the order in txtNumeroPedidoEncomenda. Each
' returns True only when its SQL write reports success, and returns False on a failed write or on
' a caught exception, which is shown in a MsgBox.
#Region "Bibliotecas"
Imports System.Data.SqlClient
Imports ClassesDraveDex
Imports ClassesDraveDex.Objetos
#End Region

Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"
#End Region

#Region "Atualiza Custo Médio"
    ''' <summary>
    ''' ValorF and ValorBaseF are the amounts prorated across rows, while the two Total_Produtos
    ''' strings are the product totals they are prorated against. itemDesconto, ItemQuantidade and
    ''' the other item fields come from form state, not from row x, so the caller must load them for
    ''' that row first.
    ''' </summary>
    Private Function UpdateCusto(ByVal x As Integer, ByVal ValorBaseF As String, ByVal ValorF As String, ByVal Total_Produtos_ICMS As String, ByVal Total_Produtos_ICMS_ST As String, Optional ByVal clsExecute As ClassesDraveDex.claConnection = Nothing, Optional ByVal ExisteTributoF As Boolean = False, Optional ByVal ValorProduto As String = "") As Boolean
        If IsNothing(clsExecute) Then
            clsExecute = New ClassesDraveDex.claConnection(Configuracoes.Config.ConexaoDados)
        End If

        Dim sqlUpdate As String

        UpdateCusto = False

        Try

            Dim ValorBaseSTF As String = "0"
            Dim ValorSTF As String = "0"
            Dim ValorCustoF As String = "0"

            ' In per-item mode the row's own ICMS ST value is used. Otherwise CustoRateiaProduto
            ' prorates it by the row's "Valor". When ExisteTributoF is set, only rows whose
            ' Tributo Compra is "F" get a share of the ST total and all other rows get 0. Without
            ' it, every row shares the ST and ICMS totals combined.
            If chkImpostoPorItem.Checked = True Then
                If IsDBNull(GridView2.GetRowCellValue(x, "Valor ICMS ST")) = False Then
                    ValorSTF = GridView2.GetRowCellValue(x, "Valor ICMS ST")
                End If
            Else

                If ExisteTributoF = True Then
                    If IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) = False AndAlso GridView2.GetRowCellValue(x, "Tributo Compra") = "F" Then

                        ValorSTF = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorF, GridView2.GetRowCellValue(x, "Valor"))

                    Else
                        ValorSTF = 0
                    End If
                Else
                    ValorSTF = CustoRateiaProduto(CStr(C_dblCampo(Total_Produtos_ICMS_ST) + C_dblCampo(Total_Produtos_ICMS)), ValorF, GridView2.GetRowCellValue(x, "Valor"))
                End If
            End If

            ValorCustoF = GridView2.GetRowCellValue(x, "Preço")

            ' Each ini switch adds or removes a per-unit share of an item charge. For example,
            ' with price 10, quantity 4, discount 2 and freight 6, the cost is 10 - 2/4 + 6/4 = 11
            ' when only those two switches are on.
            If CBool2(ReadConfig("Compras", "Custo Desconto", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) - C_dblCampo(itemDesconto) / C_dblCampo(ItemQuantidade)
            End If
            If CBool2(ReadConfig("Compras", "Custo Acrescimo", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) + C_dblCampo(itemAcrescimo) / C_dblCampo(ItemQuantidade)
            End If
            If CBool2(ReadConfig("Compras", "Custo IPI", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) + C_dblCampo(ItemIPI) / C_dblCampo(ItemQuantidade)
            End If
            ' The ST amount enters the cost only through this switch. It is still stored in
            ' Valor_ICMSST_Entrada either way.
            If CBool2(ReadConfig("Compras", "Custo ICMSST", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) + C_dblCampo(ValorSTF) / C_dblCampo(ItemQuantidade)
            End If
            If CBool2(ReadConfig("Compras", "Custo Seguro", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) + C_dblCampo(itemSeguro) / C_dblCampo(ItemQuantidade)
            End If
            If CBool2(ReadConfig("Compras", "Custo Frete", "1", "C:\ms\dravedex\dravedex.ini")) Then
                ValorCustoF = C_dblCampo(ValorCustoF) + C_dblCampo(itemFrete) / C_dblCampo(ItemQuantidade)
            End If

            If chkImpostoPorItem.Checked = True Then
                If IsDBNull(GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")) = False Then
                    ValorBaseSTF = GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")
                End If
            Else
                ' Unlike the value branch above, a null Tributo Compra leaves the ST base at "0"
                ' even when ExisteTributoF is off.
                If IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) = False Then
                    If ExisteTributoF = True Then
                        If GridView2.GetRowCellValue(x, "Tributo Compra") = "F" Then
                            ValorBaseSTF = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorBaseF, GridView2.GetRowCellValue(x, "Valor"))
                        End If
                    Else
                        ValorBaseSTF = CustoRateiaProduto(CStr(C_dblCampo(Total_Produtos_ICMS_ST) + C_dblCampo(Total_Produtos_ICMS)), ValorBaseF, GridView2.GetRowCellValue(x, "Valor"))
                    End If


                End If
            End If

            ' Quantity and value are expressed per "Dividido Por" unit, and value is priced at the
            ' current purchase price. ProcuraCampoBD5 exposes the three columns as Retorno1,
            ' Retorno2 and Retorno3, which the lines below rely on.
            Dim strSqlE As String = "SELECT ([Quantidade Estoque] / [Dividido Por]) 'Quantidade', ([Preço Compra] * ([Quantidade Estoque] / [Dividido Por])) 'Valor', [Dividido Por] FROM [Estoque] (nolock) WHERE [Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto")) & " AND [Loja] = " & crtNumero(txtCodigoLoja.Text)

            ' If there is no stock row for this product and store, nothing is written and the row
            ' is reported as failed.
            If ComCLS.ProcuraCampoBD5("Quantidade", "Valor", "Dividido Por", "", "", Configuracoes.Config.ConexaoDados, strSqlE, Configuracoes.Config.TemWEB) = False Then

                Return False
            End If

            Dim quantidadeAtualEstoque As String

            ' The quantity is taken before the UPDATE, so the history entry records the level
            ' prior to this entry.
            quantidadeAtualEstoque = FuncoesDados.ComCLS.GetQuantidadeAtualEstoque(ConexaoFuncoesDados, GridView2.GetRowCellValue(x, "Código Produto").ToString, txtCodigoLoja.Text, False, "")

            Dim quantidadeProduto As String

            ' The row quantity is multiplied by Dividido Por to convert it to stock units. For
            ' example, 2 with a divisor of 12 adds 24. The same product is used in the UPDATE and
            ' in the history entry.
            quantidadeProduto = crtNumero(FuncoesDados.C_dblCampo(ComCLS.Retorno3) * C_dblCampo(GridView2.GetRowCellValue(x, "Quantidade")))

            ' sqlUpdate starts unassigned, and VB concatenation treats it as an empty string here.
            sqlUpdate = sqlUpdate & " UPDATE "
            sqlUpdate = sqlUpdate & "	[Estoque] "
            sqlUpdate = sqlUpdate & " SET "
            ' CalculaPrecoMedio gets the current stock value, the entered quantity, the unit cost
            ' built above and the current quantity, in that order.
            sqlUpdate = sqlUpdate & "	[Preço Compra] = " & crtNumero(CalculaPrecoMedio(ComCLS.Retorno2, ItemQuantidade, ValorCustoF, ComCLS.Retorno1))
            sqlUpdate = sqlUpdate & "    ,[Quantidade Estoque] = [Quantidade Estoque] + " & crtNumero(C_dblCampo(ComCLS.Retorno3) * C_dblCampo(GridView2.GetRowCellValue(x, "Quantidade")))
            sqlUpdate = sqlUpdate & "    ,[Data Última Compra] = " & crtData(txtDataEntrada.Text)
            sqlUpdate = sqlUpdate & "    ,[BC_ICMSST_Entrada] = " & crtNumero(ValorBaseSTF)
            sqlUpdate = sqlUpdate & "    ,[Valor_ICMSST_Entrada] = " & crtNumero(ValorSTF)
            sqlUpdate = sqlUpdate & "    ,[Cod_Fornecedor_ST] = " & crtNumero(txtCodigoFornecedor.Text)
            sqlUpdate = sqlUpdate & "    ,[NF_Fornec_ST] = " & crtNumero(txtNumeroNotaFiscal.Text)
            sqlUpdate = sqlUpdate & "    ,[Serie_NF_ST] = " & crtTexto(txtSerieNota.Text)
            sqlUpdate = sqlUpdate & "    ,[Fornecedor] = " & crtTexto(txtFornecedor.Text)
            sqlUpdate = sqlUpdate & " WHERE "
            sqlUpdate = sqlUpdate & "	[Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto"))
            sqlUpdate = sqlUpdate & " AND "
            sqlUpdate = sqlUpdate & "    [Loja] = " & crtNumero(txtCodigoLoja.Text)

            ' The movement history is written only after the stock UPDATE reports success.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sqlUpdate, Configuracoes.Config.TemWEB) Then

                'História da Movimentação de Estoque
                ComCLS.GravarHistoricoMovimentacaoEstoque(ConexaoFuncoesDados, GridView2.GetRowCellValue(x, "Código Produto").ToString, quantidadeAtualEstoque, quantidadeProduto, "ENTRADA", "ENTRADA DE MERCADORIA - COMPRAS", txtCodigoLoja.Text, False, "")

                Return True
            Else

                Return False
            End If

        Catch ex As Exception

            ' After the message, the function returns the False assigned before the Try.
            MsgBox(ex.Message)

        End Try

    End Function
#End Region

#Region "Atualiza Estoque Quando Retira Produto do Grid"
    ''' <summary>
    ''' Sends the row's quantity to the Pedidos_Compras_Encomendado procedure as a negative number.
    ''' </summary>
    Private Function SubtraiEncomenado(ByVal x As Integer, Optional ByVal clsExecute As ClassesDraveDex.claConnection = Nothing) As Boolean

        If IsNothing(clsExecute) Then
            clsExecute = New ClassesDraveDex.claConnection(Configuracoes.Config.ConexaoDados)
        End If

        Dim sqlUpdate As String

        SubtraiEncomenado = False
        Try

            sqlUpdate = "Execute Pedidos_Compras_Encomendado "
            sqlUpdate = sqlUpdate & crtNumero(GridView2.GetRowCellValue(x, "Código Produto"))
            sqlUpdate = sqlUpdate & "," & crtNumero(txtCodigoLoja.Text)
            ' Negating the grid quantity makes the procedure reduce, rather than raise, the
            ' encomendado figure for this product and store.
            sqlUpdate = sqlUpdate & "," & crtNumero(-GridView2.GetRowCellValue(x, "Quantidade"))

            If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sqlUpdate, Configuracoes.Config.TemWEB) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

#Region "Atualiza Pedidos Compras"
    ''' <summary>
    ''' Records the row quantity as delivered against the order number typed in
    ''' txtNumeroPedidoEncomenda.
    ''' </summary>
    Private Function PedidoEntregueUpdate(ByVal x As Integer, Optional ByVal clsExecute As ClassesDraveDex.claConnection = Nothing) As Boolean
        If IsNothing(clsExecute) Then
            clsExecute = New ClassesDraveDex.claConnection(Configuracoes.Config.ConexaoDados)
        End If
        Dim sqlUpdate As String
        PedidoEntregueUpdate = False
        Try

            sqlUpdate = "UPDATE [Pedidos Compras] "
            ' The quantity is added to the stored delivered amount rather than replacing it.
            ' Calling this twice for the same row counts the delivery twice.
            sqlUpdate = sqlUpdate & " SET [Quantidade Entregue] = [Quantidade Entregue] + " & crtNumero(GridView2.GetRowCellValue(x, "Quantidade"))
            sqlUpdate = sqlUpdate & " WHERE [Nº Pedido] = " & crtNumero(txtNumeroPedidoEncomenda.Text)
            ' Only the order line matching both the order number and this row's product is
            ' changed. If no line matches, the result depends on what InserirAtualizaRegistro
            ' reports for zero affected rows.
            sqlUpdate = sqlUpdate & " AND [Código Produto] = " & crtNumero(GridView2.GetRowCellValue(x, "Código Produto"))

            If ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sqlUpdate, Configuracoes.Config.TemWEB) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function
#End Region

End Class
