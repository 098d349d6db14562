' Builds and runs, for one row of the purchase item grid GridView2, a positional call to the
' stored procedure Pedidos_Compras_Entregues_Insert_01_30 that records a delivered purchase item.
' Each item value is read straight from a grid column when the form's per-item check boxes are on.
' Otherwise it comes from CustoRateiaProduto applied to the note-level totals typed on the form.
' Intermediate results go into class-level fields such as itemFrete, itemSeguro, ItemIPI and
' ItemICMSST, which this partial class shares with its other parts, and are then read back into
' the SQL text. The caller supplies the row index, the note totals and the
' ExisteProdutoF/ExisteProdutoT flags, and the Boolean result tells whether the insert was
' accepted.
Imports DevExpress.XtraGrid.Columns
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util
Imports Util.Conversoes
Imports Util.ToNFeNamespace
Imports Util.EntidadesNFe


Partial Public Class FRM_Entrada_Compras
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"

#Region "Métodos Privados"

    ''' <summary>
    ''' Returns True only when InserirAtualizaRegistro accepts the statement; an exception shows a
    ''' message box and returns False. ValorProduto is the base for most shares. ValorBaseT/ValorT
    ''' feed the ICMS base and value, and ValorBaseF/ValorF feed the ICMS ST base and value.
    ''' Total_Produtos_ICMS and Total_Produtos_ICMS_ST replace ValorProduto as the base when
    ''' ExisteProdutoT or ExisteProdutoF is set.
    ''' </summary>
    Private Function PedidoEntregueInsert(ByVal x As Integer, _
                                      ByVal ValorProduto As String, _
                                      ByVal ValorBaseT As String, _
                                      ByVal ValorBaseF As String, _
                                      ByVal ValorT As String, _
                                      ByVal ValorF As String, _
                                      ByVal Total_Produtos_ICMS As String, _
                                      ByVal Total_Produtos_ICMS_ST As String, _
                                      Optional ByVal clsExecute As claConnection = Nothing, _
                                      Optional ByVal ExisteProdutoF As Boolean = False, _
                                      Optional ByVal ExisteProdutoT As Boolean = False) As Boolean
        ' clsExecute is optional; when the caller passes none, a new claConnection is built from
        ' Config.ConexaoDados.
        If IsNothing(clsExecute) Then clsExecute = New claConnection(Config.ConexaoDados)

        Dim sqlPedido As String = ""
        ' Set before the Try so the result stays False if anything below throws.
        PedidoEntregueInsert = False
        Try


            ' Insurance and freight are always taken from the form totals, even when discounts and
            ' surcharges are per item. Each call passes the products total, the form amount and
            ' this row's Valor.
            itemSeguro = CustoRateiaProduto(ValorProduto, txtValorSeguro.Text, GridView2.GetRowCellValue(x, "Valor"))


            itemFrete = CustoRateiaProduto(ValorProduto, txtValorFrete.Text, GridView2.GetRowCellValue(x, "Valor"))


            Dim ValorBaseCalculoICMS As String = "0"
            Dim ValorBaseCalculoICMSST As String = "0"
            Dim AliquotaICMS As String = "0"
            Dim ValorIPI As String = "0"
            Dim CfopItem As String = ""
            Dim CstItem As String = ""
            Dim VersaoCsonDentrada As Nullable(Of Boolean)
            Dim Aliquota As String = "0"
            Dim EntraEstoque As Boolean = True
            Dim TributoCompra As String = ""

            Dim PlanoContas As String = txtPlano1.Text
            Dim PlanoContas2 As String = txtPlano2.Text

            Dim DividirPor As String = "1"

            ' ItemQuantidade and the other item fields are class-level, so each call overwrites
            ' what the previous row left there.
            ItemQuantidade = GridView2.GetRowCellValue(x, "Quantidade")

            ' With per-item discounts on, the grid's own values are used as typed; otherwise the
            ' form-level discount and surcharge are shared out by this row's Valor.
            If chkAcrescimoDescontoPorItem.Checked Then
                itemDesconto = GridView2.GetRowCellValue(x, "Valor Desconto")
                itemAcrescimo = GridView2.GetRowCellValue(x, "Valor Acrescimo")
            Else
                itemDesconto = CustoRateiaProduto(ValorProduto, txtDesconto.Text, GridView2.GetRowCellValue(x, "Valor"))

                itemAcrescimo = CustoRateiaProduto(ValorProduto, txtAcrescimo.Text, GridView2.GetRowCellValue(x, "Valor"))
            End If

            ' When the Valor IPI cell is null, ItemIPI is left holding whatever value it already
            ' had.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor IPI")) Then
                ItemIPI = GridView2.GetRowCellValue(x, "Valor IPI")
            End If


            ' Three cases. Per-item taxes read the row's column, and a null cell leaves ItemICMSST
            ' unchanged. With ExisteProdutoF, only rows whose Tributo Compra is "F" get a share of
            ' ValorF against Total_Produtos_ICMS_ST; a "T" row gets 0. Otherwise every row gets a
            ' share of ValorF against ValorProduto.
            If chkImpostoPorItem.Checked Then
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor ICMS ST")) Then
                    ItemICMSST = GridView2.GetRowCellValue(x, "Valor ICMS ST")
                End If
            ElseIf ExisteProdutoF Then
                If Convert.ToString(GridView2.GetRowCellValue(x, "Tributo Compra")) = "F" Then
                    ItemICMSST = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorF, GridView2.GetRowCellValue(x, "Valor"))
                Else
                    ItemICMSST = 0
                End If

            Else
                ItemICMSST = CustoRateiaProduto(ValorProduto, ValorF, GridView2.GetRowCellValue(x, "Valor"))

            End If

            ' Aliquota is what is sent in the "icms valor" slot. When taxes are not per item and
            ' Tributo Compra is null, it stays "0"; with ExisteProdutoT, a non-"T" row also keeps
            ' "0".
            If chkImpostoPorItem.Checked Then
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Valor ICMS")) Then
                    Aliquota = GridView2.GetRowCellValue(x, "Valor ICMS")
                End If
            Else
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If ExisteProdutoT Then
                        If GridView2.GetRowCellValue(x, "Tributo Compra") = "T" Then
                            Aliquota = CustoRateiaProduto(Total_Produtos_ICMS, ValorT, GridView2.GetRowCellValue(x, "Valor"))
                        End If
                    Else
                        Aliquota = CustoRateiaProduto(ValorProduto, ValorT, GridView2.GetRowCellValue(x, "Valor"))

                    End If

                End If
            End If


            ' Same case split as the ICMS value above, applied to ValorBaseT for the ICMS base.
            If chkImpostoPorItem.Checked Then
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Base Calculo ICMS")) Then
                    ValorBaseCalculoICMS = GridView2.GetRowCellValue(x, "Base Calculo ICMS")
                End If
            Else
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If ExisteProdutoT Then
                        If GridView2.GetRowCellValue(x, "Tributo Compra") = "T" Then
                            ValorBaseCalculoICMS = CustoRateiaProduto(Total_Produtos_ICMS, ValorBaseT, GridView2.GetRowCellValue(x, "Valor"))
                        End If
                    Else
                        ValorBaseCalculoICMS = CustoRateiaProduto(ValorProduto, ValorBaseT, GridView2.GetRowCellValue(x, "Valor"))

                    End If


                End If
            End If

            ' Same pattern for the ICMS ST base, keyed on "F" rows and Total_Produtos_ICMS_ST.
            If chkImpostoPorItem.Checked Then
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")) Then
                    ValorBaseCalculoICMSST = GridView2.GetRowCellValue(x, "Base Calculo ICMS ST")
                End If
            Else
                If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                    If ExisteProdutoF Then
                        If GridView2.GetRowCellValue(x, "Tributo Compra") = "F" Then
                            ValorBaseCalculoICMSST = CustoRateiaProduto(Total_Produtos_ICMS_ST, ValorBaseF, GridView2.GetRowCellValue(x, "Valor"))
                        End If
                    Else
                        ValorBaseCalculoICMSST = CustoRateiaProduto(ValorProduto, ValorBaseF, GridView2.GetRowCellValue(x, "Valor"))

                    End If

                End If
            End If

            ' A visible single due-date box wins. Otherwise the first row of the multiple-payment
            ' table supplies the date, so that table must hold at least one row.
            Dim DataPagto As String
            If txtDataVencimento.Visible Then
                DataPagto = txtDataVencimento.Text
            Else
                DataPagto = dsMultiploPgto.Tables(0).Rows(0).Item("Data Vencimento")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "CFOP")) Then
                CfopItem = GridView2.GetRowCellValue(x, "CFOP")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "CST")) Then
                CstItem = GridView2.GetRowCellValue(x, "CST")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "CSOSN_Entrada")) Then
                VersaoCsonDentrada = GridView2.GetRowCellValue(x, "CSOSN_Entrada")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "Alíquota ICMS")) Then
                AliquotaICMS = GridView2.GetRowCellValue(x, "Alíquota ICMS")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "Alíquota IPI")) Then
                ValorIPI = GridView2.GetRowCellValue(x, "Alíquota IPI")
            End If

            ' Stock entry is flagged only when the order type text is exactly "Avulso".
            If RdTipoPedido.Text <> "Avulso" Then
                EntraEstoque = False
            End If


            If Not IsDBNull(GridView2.GetRowCellValue(x, "Tributo Compra")) Then
                TributoCompra = GridView2.GetRowCellValue(x, "Tributo Compra")
            End If


            ' Row-level account plans and divisor override the form defaults only when the cell is
            ' non-null and passes the SeVazio check.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Plano de Contas")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "Plano de Contas")) Then
                PlanoContas = GridView2.GetRowCellValue(x, "Plano de Contas")
            End If

            If Not IsDBNull(GridView2.GetRowCellValue(x, "Plano de Contas2")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "Plano de Contas2")) Then
                PlanoContas2 = GridView2.GetRowCellValue(x, "Plano de Contas2")
            End If

            ' DividirPor defaults to "1" when the row gives no value.
            If Not IsDBNull(GridView2.GetRowCellValue(x, "Dividido por")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "Dividido por")) Then
                DividirPor = GridView2.GetRowCellValue(x, "Dividido por")
            End If

            ' Each PIS/COFINS field stays Nothing unless its cell is non-null and passes SeVazio.
            Dim CstPis As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "CstPis")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "CstPis")) Then
                CstPis = GridView2.GetRowCellValue(x, "CstPis")
            End If

            Dim TipoCalcPis As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "TipoCalcPis")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "TipoCalcPis")) Then
                TipoCalcPis = GridView2.GetRowCellValue(x, "TipoCalcPis")
            End If


            Dim AliqPerPis As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "AliqPerPis")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "AliqPerPis")) Then
                AliqPerPis = GridView2.GetRowCellValue(x, "AliqPerPis")
            End If


            Dim AliqValorPis As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "AliqValorPis")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "AliqValorPis")) Then
                AliqValorPis = GridView2.GetRowCellValue(x, "AliqValorPis")
            End If


            Dim BaseCalcPis As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "BaseCalcPis")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "BaseCalcPis")) Then
                BaseCalcPis = GridView2.GetRowCellValue(x, "BaseCalcPis")
            End If


            Dim CstCofins As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "CstCofins")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "CstCofins")) Then
                CstCofins = GridView2.GetRowCellValue(x, "CstCofins")
            End If

            Dim TipoCalcCofins As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "TipoCalcCofins")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "TipoCalcCofins")) Then
                TipoCalcCofins = GridView2.GetRowCellValue(x, "TipoCalcCofins")
            End If

            Dim AliqPerCofins As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "AliqPerCofins")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "AliqPerCofins")) Then
                AliqPerCofins = GridView2.GetRowCellValue(x, "AliqPerCofins")
            End If

            Dim AliqValorCofins As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "AliqValorCofins")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "AliqValorCofins")) Then
                AliqValorCofins = GridView2.GetRowCellValue(x, "AliqValorCofins")
            End If

            Dim BaseCalcCofins As String = Nothing
            If Not IsDBNull(GridView2.GetRowCellValue(x, "BaseCalcCofins")) AndAlso Not SeVazio(GridView2.GetRowCellValue(x, "BaseCalcCofins")) Then
                BaseCalcCofins = GridView2.GetRowCellValue(x, "BaseCalcCofins")
            End If

            ' Arguments are appended by position, so their order must match the procedure's
            ' parameter list exactly; adding or removing one shifts every later value.
            sqlPedido = "Execute Pedidos_Compras_Entregues_Insert_01_30 "

            sqlPedido &= crtNumero(txtPedido.Text)
            'INFORMACOES DE EMISSAO
            sqlPedido &= ("," & crtData(txtDataEntrada.Text))
            sqlPedido &= ("," & crtData(txtDataPedido.Text))
            'INFORMACOES DO PRODUTO
            sqlPedido &= ("," & crtNumero(GridView2.GetRowCellValue(x, "Código Produto")))
            sqlPedido &= ("," & crtNumero(ItemQuantidade))
            sqlPedido &= ("," & crtTexto(Me.txtFornecedor.Text)) ' Fornecedor
            ' The unit price is rounded to four decimals before being converted for SQL.
            sqlPedido &= ("," & crtNumero(FormatNumber(GridView2.GetRowCellValue(x, "Preço"), 4)))
            sqlPedido &= ("," & crtNumero(GridView2.GetRowCellValue(x, "Valor"))) 'Total
            sqlPedido &= ("," & crtBooleano(chkBonificado.Checked)) 'bonificado
            ' This ICMS rate slot is always sent from an empty string; the rate read from the grid
            ' goes later through AliquotaICMS.
            sqlPedido &= ("," & crtNumero("")) ' icms alíquota
            sqlPedido &= ("," & crtNumero(itemDesconto))
            sqlPedido &= ("," & crtNumero(itemAcrescimo))
            sqlPedido &= ("," & crtNumero(itemFrete)) ' frete
            sqlPedido &= ("," & crtNumero(Aliquota)) 'icms valor
            sqlPedido &= ("," & crtNumero(txtNumeroNotaFiscal.Text)) 'nota fiscal
            'INFORMACOES DO LOGIN
            sqlPedido &= ("," & crtNumero(Config.TerminalNumero)) ''numero do terminal
            sqlPedido &= ("," & crtNumero(txtCodigoLoja.Text)) 'numero da loja
            ' Login code, cancelled flag and RefPedido are always fixed at 0, False and 0.
            sqlPedido &= ("," & crtNumero(0)) ' login codigo
            sqlPedido &= ("," & crtBooleano(False)) ' cancelado
            sqlPedido &= ("," & crtNumero(0)) 'RefPedido
            'codigo estrutura
            sqlPedido &= ("," & crtTexto(GridView2.GetRowCellValue(x, "Grupo"))) 'Pe_Grupo
            sqlPedido &= ("," & crtTexto(GridView2.GetRowCellValue(x, "Subgrupo"))) 'Pe_SubGrupo
            sqlPedido &= ("," & crtData(DataPagto)) 'datavencimento

            sqlPedido &= ("," & crtData(Me.txtDataEmissao.Text)) ' data emissão da nota
            sqlPedido &= ("," & crtData(Now.ToShortDateString)) ' data alteração
            sqlPedido &= ("," & crtTexto(CfopItem))
            sqlPedido &= ("," & crtTexto(CstItem))
            ' The nullable CSOSN flag goes through Converters.C_boolCampo instead of crtBooleano,
            ' so a row with no CSOSN_Entrada value passes Nothing.
            sqlPedido += "," & Converters.C_boolCampo(VersaoCsonDentrada, True)
            sqlPedido &= ("," & crtNumero(AliquotaICMS))
            sqlPedido &= ("," & crtNumero(ValorIPI))
            sqlPedido &= ("," & crtNumero(ItemIPI))
            'fim dados notas Fiscais

            'INFORMACAOES DO FORNECEDOR DA COMPRA
            sqlPedido &= ("," & crtNumero(txtCodigoFornecedor.Text))
            sqlPedido &= ("," & crtTexto(txtCNPJFornecedor.Text))
            sqlPedido &= ("," & crtTexto(txtInscricaoFornecedor.Text))
            sqlPedido &= ("," & crtTexto(txtEstadoFornecedor.Text))
            'nota fiscal
            If txtModeloNota.Text = "1A" Or txtModeloNota.Text = "1B" Then
                sqlPedido &= ("," & crtTexto("01"))
            ElseIf txtModeloNota.Text = "2D" Or txtModeloNota.Text = "2E" Then
                sqlPedido &= ("," & crtTexto("02"))
            ElseIf txtModeloNota.Text = "8B" Then
                sqlPedido &= ("," & crtTexto("08"))
            Else
                sqlPedido &= ("," & crtTexto(Me.txtModeloNota.Text))
            End If

            sqlPedido &= ("," & crtTexto(txtSerieNota.Text))

            sqlPedido &= ("," & crtNumero(ValorBaseCalculoICMS))
            sqlPedido &= ("," & crtNumero(ValorBaseCalculoICMSST))
            sqlPedido &= ("," & crtNumero(ItemICMSST))
            ' ValorProduto is passed as both base and amount, so this slot carries the row's own
            ' share of the products total.
            sqlPedido &= ("," & crtNumero(CustoRateiaProduto(ValorProduto, ValorProduto, GridView2.GetRowCellValue(x, "Valor").ToString)))

            'até esse ponto esse é o Total Produto
            If Not chkAcrescimoDescontoPorItem.Checked Then
                ' Without per-item adjustments, the note total is shared out by this row's Valor.
                sqlPedido &= ("," & crtNumero(CustoRateiaProduto(ValorProduto, txtTotalNota.Text, GridView2.GetRowCellValue(x, "Valor").ToString)))
            Else
                ' With per-item adjustments, the total is built from the row: Valor 100 +
                ' surcharge 5 - discount 10 + ST 3 + insurance 2 + freight 4 + IPI 6 gives 110.
                sqlPedido &= ("," & crtNumero(Convert.ToDouble((ComCLS.C_decCampo(GridView2.GetRowCellValue(x, "Valor").ToString) + ComCLS.C_decCampo(GridView2.GetRowCellValue(x, "Valor Acrescimo").ToString) - ComCLS.C_decCampo(GridView2.GetRowCellValue(x, "Valor Desconto").ToString)) + CType(ItemICMSST, Double) + CType(itemSeguro, Double) + CType(itemFrete, Double) + Convert.ToDouble(ComCLS.C_decCampo(GridView2.GetRowCellValue(x, "Valor IPI").ToString)))))
            End If

            sqlPedido &= ("," & crtNumero(itemSeguro)) ' Pe_TotalSeguro
            sqlPedido &= ("," & crtNumero(cbFreteporConta.SelectedValue)) ' Pe_FreteporConta
            sqlPedido &= ("," & crtTexto(txtTransportadora.Text))
            sqlPedido &= ("," & crtTexto(txtCNPJTransportadora.Text))
            sqlPedido &= ("," & crtTexto(txtEstadoTransportadora.Text))
            sqlPedido &= ("," & crtTexto(txtPlacaVeiculo.Text))
            sqlPedido &= ("," & crtBooleano(EntraEstoque)) ' Pe_EntraEstoque
            sqlPedido &= ("," & crtTexto(TributoCompra)) ' Pe_TributoCompra
            sqlPedido &= ("," & crtTexto(PlanoContas)) ' Pe_PlanoConta1
            sqlPedido &= ("," & crtTexto(PlanoContas2)) ' Pe_PlanoConta2
            ' Pe_Percentual comes from CalculaPercentualProduto, given the note total, the row's
            ' Valor and IPI, and the shares computed above.
            sqlPedido &= ("," & crtNumero(CalculaPercentualProduto(txtTotalNota.Text, Convert.ToString(GridView2.GetRowCellValue(x, "Valor")), Convert.ToString(GridView2.GetRowCellValue(x, "Valor IPI")),
                                                             ItemICMSST, itemDesconto, itemAcrescimo, itemSeguro, itemFrete))) ' Pe_Percentual
            sqlPedido &= ("," & crtNumero(DividirPor)) ' Pe_Dividir por
            sqlPedido &= ("," & crtTexto(Me.cbSituacao.SelectedValue))

            'Dados XML Compra
            If txtModeloNota.Text = "1A" Or txtModeloNota.Text = "01" Or txtModeloNota.Text = "1" Then
                sqlPedido &= ("," & crtTexto("01"))
            ElseIf txtModeloNota.Text = "04" Or txtModeloNota.Text = "4" Then
                sqlPedido &= ("," & crtTexto("04"))
            Else
                sqlPedido &= ("," & crtTexto(txtModeloNota.Text))
            End If
            sqlPedido &= ("," & crtTexto(txtChaveNFe.Text))

            '--- Dados Pis Compra
            sqlPedido &= ("," & crtTexto(CstPis))
            sqlPedido &= ("," & crtTexto(TipoCalcPis))
            sqlPedido &= ("," & crtNumero(AliqPerPis))
            sqlPedido &= ("," & crtNumero(AliqValorPis))
            sqlPedido &= ("," & crtNumero(BaseCalcPis))

            ' PIS value by type: for VALOR, base 10 × 0.5 gives 5; for PERCENTUAL, base 1000 ×
            ' 1.65/100 gives 16.5. Any other type, including Nothing, sends a literal 0.
            If TipoCalcPis = "VALOR" Then
                sqlPedido &= ("," & crtNumero(CDbl(BaseCalcPis) * CDbl(AliqValorPis)))
            ElseIf TipoCalcPis = "PERCENTUAL" Then
                sqlPedido &= ("," & crtNumero(CDbl(BaseCalcPis) * (CDbl(AliqPerPis) / 100)))
            Else
                sqlPedido &= ", 0"
            End If

            '--- Dados Cofins Compra
            sqlPedido &= ("," & crtTexto(CstCofins))
            sqlPedido &= ("," & crtTexto(TipoCalcCofins))
            sqlPedido &= ("," & crtNumero(AliqPerCofins))
            sqlPedido &= ("," & crtNumero(AliqValorCofins))
            sqlPedido &= ("," & crtNumero(BaseCalcCofins))

            ' COFINS follows the same rule: for PERCENTUAL, base 1000 with 7.6 gives 76; any other
            ' type sends 0.
            If TipoCalcCofins = "VALOR" Then
                sqlPedido &= ("," & crtNumero(CDbl(BaseCalcCofins) * CDbl(AliqValorCofins)))
            ElseIf TipoCalcCofins = "PERCENTUAL" Then
                sqlPedido &= ("," & crtNumero(CDbl(BaseCalcCofins) * (CDbl(AliqPerCofins) / 100)))
            Else
                sqlPedido &= ", 0"
            End If

            ' The statement runs through ConexaoFuncoesDados with Config.TemWEB, and the method's
            ' result mirrors that call's Boolean.
            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, sqlPedido, Config.TemWEB) Then
                PedidoEntregueInsert = False
            Else
                PedidoEntregueInsert = True
            End If

        Catch ex As Exception
            ' Only the message is shown. The function then returns the False set at its start, so
            ' callers must check the result to learn of the failure.
            MsgBox(ex.Message)
        End Try
    End Function

#End Region

#End Region

End Class
