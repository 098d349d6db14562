' Spreads an order-level discount or surcharge over the sale's items by tax group, absorbs the
' rounding leftovers, then works out each item's net value and its PIS, COFINS and ICMS bases and
' amounts. The share for each tax group sits in the ValorRateioDesconto or ValorRateioAcrescimo
' column of the totals table. AtribuiSobraRateioNasAliqutas adds the leftover to that share, and
' AtribuiSobraRateioNosProdutos splits each group's share into the item table's Desconto or
' Acrescimo columns. TrataRateioComSobrasDeDescontos moves any discount that exceeds an item's
' gross value onto items that still have room. CalculaValorLiquidoItem reads those columns, so its
' figures reflect whatever distribution ran before it.
Imports ClassesMisterChefNet.Estrutura
Imports ClassesMisterChefNet.TabelasSQL
Imports IntegracaoSocioTorcedor
Imports System.Data.SqlClient
Imports SIFRAO.FacadeSIFRAO
Imports RenroNex
Imports Util.Conversoes.Converters
Imports System.Web.Script.Serialization
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Drawing
Imports Bematech
Imports IFood.FacadeIFood
Imports RalreTix.Models
Imports System.Transactions

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Funções"

#Region "Calculos"
    ''' <summary>
    ''' Puts the difference between the effective amount and what was already distributed
    ''' (valorEfetivo - rateioAcumulado) onto the single group row with the largest share, and
    ''' returns that difference; it may be negative, which lowers that row's share.
    ''' </summary>
    Private Function AtribuiSobraRateioNasAliqutas(ByRef dtTotaisPorImposto As DataTable,
                                                   ByVal percentualEfetivo As Decimal,
                                                   ByVal rateiaDesconto As Boolean,
                                                   ByVal rateioAcumulado As Decimal,
                                                   ByVal valorEfetivo As Decimal) As Decimal


        Dim dv As DataView = Nothing
        Dim sobraRateio As Decimal = 0

        If (rateiaDesconto) Then


            'faço a soma do rateo com a sobra do rateio
            sobraRateio = (valorEfetivo - rateioAcumulado)
            ' ToTable builds a new sorted table and assigns it to the ByRef argument, so the
            ' caller ends up holding the sorted copy, not the original table.
            dv = dtTotaisPorImposto.DefaultView
            dv.Sort = "ValorRateioDesconto desc"
            dtTotaisPorImposto = dv.ToTable()

            ' Rows(0) needs a non-empty table; after the descending sort it is the row with the
            ' largest share.
            Dim impostoAtual As Decimal = C_decCampo(dtTotaisPorImposto.Rows(0)("Imposto").ToString)
            Dim tributoAtual = dtTotaisPorImposto.Rows(0)("Tributo").ToString
            ' Because of the sort, the maximum within the first row's Imposto/Tributo group is
            ' that row's own value, so the loop below stops at the first row.
            Dim maiorValor As Decimal = C_decCampo(dtTotaisPorImposto.Compute("Max(ValorRateioDesconto)", "Imposto = " _
                     & crtNumero(impostoAtual.ToString) & " AND Tributo = " & crtTexto(tributoAtual.ToString)).ToString)

            For Each relDtTotaisPorImposto As DataRow In dtTotaisPorImposto.Rows
                If (C_decCampo(relDtTotaisPorImposto("ValorRateioDesconto")) = maiorValor) And (C_decCampo(relDtTotaisPorImposto("Imposto")) = impostoAtual) _
                    And (relDtTotaisPorImposto("Tributo").ToString = tributoAtual) Then

                    relDtTotaisPorImposto("ValorRateioDesconto") = FormataPreco(C_decCampo(relDtTotaisPorImposto("ValorRateioDesconto")) + sobraRateio)
                    Exit For

                End If
            Next

        Else

            'faço a soma do rateo com a sobra do rateio
            sobraRateio = (valorEfetivo - rateioAcumulado)
            ' Same steps as the discount branch, applied to the surcharge column.
            dv = dtTotaisPorImposto.DefaultView
            dv.Sort = "ValorRateioAcrescimo desc"
            dtTotaisPorImposto = dv.ToTable()

            Dim impostoAtual As Decimal = C_decCampo(dtTotaisPorImposto.Rows(0)("Imposto").ToString)
            Dim tributoAtual = dtTotaisPorImposto.Rows(0)("Tributo").ToString
            Dim maiorValor As Decimal = C_decCampo(dtTotaisPorImposto.Compute("Max(ValorRateioAcrescimo)", "Imposto = " _
                     & crtNumero(impostoAtual.ToString) & " AND Tributo = " & crtTexto(tributoAtual.ToString)).ToString)


            For Each relDtTotaisPorImposto As DataRow In dtTotaisPorImposto.Rows
                If (C_decCampo(relDtTotaisPorImposto("ValorRateioAcrescimo")) = maiorValor) And (C_decCampo(relDtTotaisPorImposto("Imposto")) = impostoAtual) _
                  And (relDtTotaisPorImposto("Tributo").ToString = tributoAtual) Then

                    relDtTotaisPorImposto("ValorRateioAcrescimo") = FormataPreco(C_decCampo(relDtTotaisPorImposto("ValorRateioAcrescimo")) + sobraRateio)
                    Exit For

                End If
            Next

        End If

        Return sobraRateio
    End Function

    ''' <summary>
    ''' For each tax group, splits the group's share over the matching items in proportion to their
    ''' gross value (ValorUnitario * QuantidadeCalculo / group Total). Any amount left unassigned,
    ''' or assigned beyond the share, is corrected on the first matching item.
    ''' </summary>
    Private Function AtribuiSobraRateioNosProdutos(ByRef dtTotaisPorImposto As DataTable,
                                                  ByRef dtPrincipal As DataTable,
                                                  ByVal sobraRateio As Decimal,
                                                  ByVal rateiaDesconto As Boolean,
                                                  ByVal percentualDivisaoCupom As Decimal) As Decimal

        For Each relDtTotaisPorImposto As DataRow In dtTotaisPorImposto.Rows

            ' Items are matched on their reduced rate (ImpostoReduzido) against the group's
            ' Imposto column.
            Dim relDtPrincipal() As DataRow = dtPrincipal.Select("ImpostoReduzido = " _
                                    & crtNumero(relDtTotaisPorImposto("Imposto")) & " AND Tributo = " & crtTexto(relDtTotaisPorImposto("Tributo")))

            ' The incoming sobraRateio is discarded; from here on it totals what this group has
            ' handed to its items.
            sobraRateio = 0


            For Each findr As DataRow In relDtPrincipal

                Dim rateioDecascoLinha As Decimal = 0
                Dim rateioAcrescimoLinha As Decimal = 0

                If (rateiaDesconto) Then

                    ' A group Total of 0 gives a share of 0, which avoids dividing by zero.
                    ' Example: share 9.00, Total 30.00, items of 20.00 and 10.00 receive 6.00 and
                    ' 3.00.
                    rateioDecascoLinha = If(CBool(relDtTotaisPorImposto("Total") > 0), FormataPreco(relDtTotaisPorImposto("ValorRateioDesconto") * (((findr("ValorUnitario")) * findr("QuantidadeCalculo")) / relDtTotaisPorImposto("Total"))), FormataPreco("0"))

                    findr("Desconto") += rateioDecascoLinha
                    ' Desconto accumulates across calls, while DescontoLinha keeps only this
                    ' distribution's share.
                    findr("DescontoLinha") = rateioDecascoLinha

                    sobraRateio += rateioDecascoLinha

                Else

                    Dim valorTotalPercentualDivisaoCupom As Decimal = relDtTotaisPorImposto("ValorRateioAcrescimo")
                    Dim valorUnitario As Decimal = findr("ValorUnitario")
                    Dim quantidadeCalculo As Decimal = findr("QuantidadeCalculo")
                    Dim totalLinha As Decimal = relDtTotaisPorImposto("Total")

                    ' A percentualDivisaoCupom of 0 or less counts as 1. A positive value scales
                    ' each item's weight, so the shares can add up to more or less than the group
                    ' value, and the correction below absorbs the difference.
                    rateioAcrescimoLinha = If(CBool(relDtTotaisPorImposto("Total") > 0), FormataPreco(valorTotalPercentualDivisaoCupom * ((valorUnitario * IIf(percentualDivisaoCupom > 0, percentualDivisaoCupom, 1) * quantidadeCalculo) / totalLinha)), FormataPreco("0"))
                    findr("Acrescimo") += rateioAcrescimoLinha
                    sobraRateio += rateioAcrescimoLinha

                End If

            Next

            If (rateiaDesconto) Then

                ' If FormataPreco returns 3.33 for each of three equal items sharing 10.00, 9.99
                ' is distributed and the remaining 0.01 goes to the first item. When the sum
                ' equals the share exactly, neither branch runs.
                If (sobraRateio >= 0) AndAlso (sobraRateio < relDtTotaisPorImposto("ValorRateioDesconto")) Then

                    ' When the group share is positive, at least one item row must match the
                    ' group, or indexing the empty array fails.
                    relDtPrincipal(0)("Desconto") += relDtTotaisPorImposto("ValorRateioDesconto") - sobraRateio
                    relDtPrincipal(0)("DescontoLinha") += relDtTotaisPorImposto("ValorRateioDesconto") - sobraRateio

                ElseIf (sobraRateio > 0) AndAlso (sobraRateio > relDtTotaisPorImposto("ValorRateioDesconto")) Then

                    relDtPrincipal(0)("Desconto") -= sobraRateio - relDtTotaisPorImposto("ValorRateioDesconto")
                    relDtPrincipal(0)("DescontoLinha") -= sobraRateio - relDtTotaisPorImposto("ValorRateioDesconto")

                End If
            Else

                If (sobraRateio >= 0) AndAlso (sobraRateio < relDtTotaisPorImposto("ValorRateioAcrescimo")) Then

                    relDtPrincipal(0)("Acrescimo") += relDtTotaisPorImposto("ValorRateioAcrescimo") - sobraRateio

                ElseIf (sobraRateio > 0) AndAlso (sobraRateio > relDtTotaisPorImposto("ValorRateioAcrescimo")) Then

                    relDtPrincipal(0)("Acrescimo") -= sobraRateio - relDtTotaisPorImposto("ValorRateioAcrescimo")

                End If

            End If
        Next


    End Function

    ''' <summary>
    ''' função que pega o sobra do desconto e deduz do ultimo item registrado com desconto.
    ''' </summary>
    Private Sub TrataRateioComSobrasDeDescontos(ByRef dtTotaisPorImposto As DataTable, ByRef dtPrincipal As DataTable, ByVal rateiaDesconto As Boolean)


        ' Only the discount path changes anything. With rateiaDesconto False the tables are left
        ' as they are.
        If rateiaDesconto Then

            Dim somaDescontoLinha As Decimal = 0
            Dim somaAcrescimoLinha As Decimal = 0

            ' First pass: adds up discount beyond each item's gross value (excess) and gross value
            ' not yet covered by discount (room), both at two decimals. Rows whose Código Produto
            ' is 999 or 997 are not counted.
            For Each r As DataRow In dtPrincipal.Rows

                If (((C_decCampo(r("desconto")) > C_decCampo(r("valorUnitario") * r("QuantidadeCalculo"))) And (C_decCampo(r("Código Produto")) <> 999) And (C_decCampo(r("Código Produto")) <> 997))) Then
                    somaDescontoLinha += FormataCasasDecimais(C_decCampo(r("desconto")) - C_decCampo(r("valorUnitario") * r("QuantidadeCalculo")), 2)
                ElseIf ((C_decCampo(r("desconto")) < C_decCampo(r("valorUnitario") * r("QuantidadeCalculo"))) And (C_decCampo(r("Código Produto")) <> 999) And (C_decCampo(r("Código Produto")) <> 997)) Then
                    somaAcrescimoLinha += FormataCasasDecimais(C_decCampo(r("valorUnitario") * r("QuantidadeCalculo")) - C_decCampo(r("desconto")), 2)
                End If
            Next

            ' Without any excess the second pass is skipped and the discounts stay as they are.
            If (somaDescontoLinha > 0) Then
                Dim sobraRateioDesconto As Decimal = Nothing
                ' Otherwise sobraRateioDesconto stays 0 and no final deduction is made.
                If (somaDescontoLinha < somaAcrescimoLinha) Then
                    sobraRateioDesconto = somaAcrescimoLinha - somaDescontoLinha
                End If


                ' Second pass: items over their gross value drop back to it, and items under it
                ' rise to it. Example: two items of gross 10 with discounts 12 and 4 give excess 2
                ' and room 6, so both become 10. The 4 deducted below brings the total discount
                ' back to 16.
                For Each r As DataRow In dtPrincipal.Rows

                    Dim descontoLinhaRateio As Decimal = Nothing
                    Dim acrescimoLinhaRateio As Decimal = Nothing

                    If (((C_decCampo(r("desconto")) > C_decCampo(r("valorUnitario") * r("QuantidadeCalculo"))) And (C_decCampo(r("Código Produto")) <> 999) And (C_decCampo(r("Código Produto")) <> 997))) Then

                        descontoLinhaRateio = C_decCampo(r("desconto")) - C_decCampo(r("valorUnitario") * r("QuantidadeCalculo"))

                        If (descontoLinhaRateio <= somaDescontoLinha) Then
                            ' The excess is capped by the rounded total excess, which can be
                            ' slightly smaller than an unrounded line excess.
                            r("desconto") -= FormataCasasDecimais(descontoLinhaRateio, 2)
                        Else
                            r("desconto") -= FormataCasasDecimais(somaDescontoLinha, 2)
                        End If
                    ElseIf ((C_decCampo(r("desconto")) < C_decCampo(r("valorUnitario") * r("QuantidadeCalculo"))) And (C_decCampo(r("Código Produto")) <> 999) And (C_decCampo(r("Código Produto")) <> 997)) Then

                        acrescimoLinhaRateio = C_decCampo(r("valorUnitario") * r("QuantidadeCalculo")) - C_decCampo(r("desconto"))

                        If (acrescimoLinhaRateio <= somaAcrescimoLinha) Then
                            ' Each item with room is raised to the full amount of its room, not
                            ' just a share of the total excess.
                            r("desconto") += FormataCasasDecimais(acrescimoLinhaRateio, 2)
                        Else
                            r("desconto") += FormataCasasDecimais(somaAcrescimoLinha, 2)
                        End If
                    End If
                Next

                ' When the summed shortfall exceeds the summed excess, the difference is taken off
                ' the item with the largest discount in the first tax group in dtTotaisPorImposto.
                If (sobraRateioDesconto > 0) Then
                    ' The deduction targets the first row of dtTotaisPorImposto, so the order of
                    ' that table decides which group absorbs it.
                    Dim impostoAtual As Decimal = C_decCampo(dtTotaisPorImposto.Rows(0)("Imposto").ToString)
                    Dim tributoAtual = dtTotaisPorImposto.Rows(0)("Tributo").ToString
                    Dim maiorValor As Decimal = C_decCampo(dtPrincipal.Compute("Max(Desconto)", "ImpostoReduzido = " _
                             & crtNumero(impostoAtual.ToString) & " AND Tributo = " & crtTexto(tributoAtual.ToString)))
                    Dim regMaiorValor() As DataRow = dtPrincipal.Select("ImpostoReduzido = " _
                           & crtNumero(impostoAtual.ToString) & " AND Tributo = " & crtTexto(tributoAtual.ToString) _
                           & " AND Desconto = " & crtNumero(maiorValor.ToString))


                    ' If several items tie on the largest discount, only the first one returned by
                    ' Select is reduced.
                    If (regMaiorValor.Length > 0) Then
                        regMaiorValor(0)("Desconto") -= sobraRateioDesconto
                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Recomputes every item's net value and taxes from the current Desconto and Acrescimo columns.
    ''' ECF_OK switches the ICMS logic between a full base with the reduced rate and a possibly
    ''' reduced base with the full rate.
    ''' </summary>
    Private Sub CalculaValorLiquidoItem(ByRef dtPrincipal As DataTable, ByVal ECF_OK As Boolean)

        For Each findr As DataRow In dtPrincipal.Rows

            ' Only gross value is passed through FormataPreco; discount and surcharge are applied
            ' as they are stored.
            Dim valorLiquido As Decimal = FormataPreco((findr("ValorUnitario") * findr("QuantidadeCalculo"))) - findr("Desconto") + findr("Acrescimo")
            Dim basePIS As Decimal = CalculaValorBaseCalculoPISCOFINSProdutoVendido(findr("PIS_Tipo_Calculo"), findr("PIS"), findr("PIS_valor"), valorLiquido, findr("QuantidadeCalculo"))
            Dim baseCofins As Decimal = CalculaValorBaseCalculoPISCOFINSProdutoVendido(findr("COFINS_TIPO_CALCULO"), findr("COFINS"), findr("COFINS_VALOR"), valorLiquido, findr("QuantidadeCalculo"))
            Dim valorPIS = CalculaValorPISCOFINSProdutoVendido(findr("PIS_Tipo_Calculo"), basePIS, findr("PIS"), findr("PIS_valor"))
            Dim valorCofins As Decimal = CalculaValorPISCOFINSProdutoVendido(findr("COFINS_TIPO_CALCULO"), baseCofins, findr("COFINS"), findr("COFINS_VALOR"))
            ' The ICMS base uses the full rate (Imposto) and the base-reduction percentage; the
            ' rate used for the value is then chosen inside the next call.
            Dim baseICMS As Decimal = CalculaBaseCalculoICMSProdutoVendido(findr("Imposto"), valorLiquido, ECF_OK, findr("PER_REDUCAO_BC_ICMS"))
            Dim valorICMS As Decimal = CalculaValorICMSProdutoVendido(baseICMS, findr("ImpostoReduzido"), ECF_OK, findr("Imposto"))

            findr("ValorPIS") = valorPIS

            findr("ValorCOFINS") = valorCofins
            findr("BaseCalculoPIS") = basePIS
            findr("BaseCalculoCOFINS") = baseCofins

            findr("ValorICMS") = valorICMS

            findr("BaseCalculoICMS") = baseICMS
            findr("ValorLiquido") = valorLiquido

        Next

    End Sub

    ''' <summary>
    ''' Base for PIS/COFINS: the net value for percentage-type taxes, the quantity for fixed-amount
    ''' taxes. It is 0 when the rate or amount is not positive, or when the type is neither
    ''' PERCENTUAL nor VALOR.
    ''' </summary>
    Public Function CalculaValorBaseCalculoPISCOFINSProdutoVendido(ByVal tipoCalculoImposto As String, ByVal percentualImposto As Decimal, ByVal valorImposto As Decimal, ByVal valorLiquido As Decimal, ByVal quantidade As Decimal) As Decimal

        Select Case tipoCalculoImposto
            Case "PERCENTUAL"

                If percentualImposto > 0 Then
                    Return valorLiquido
                Else
                    Return 0
                End If

            Case "VALOR"

                If valorImposto > 0 Then
                    Return quantidade
                Else
                    Return 0
                End If
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' Any type other than PERCENTUAL multiplies the base by the fixed amount. This still yields 0
    ''' for unknown types, because their base was 0. Examples: base 50.00 at 1.65% gives
    ''' FormataPreco(0.825); quantity 3 at 0.10 gives 0.30.
    ''' </summary>
    Public Function CalculaValorPISCOFINSProdutoVendido(ByVal tipoCalculoImposto As String, ByVal baseCalculoImposto As Decimal, ByVal percentualImposto As Decimal, ByVal valorImposto As Decimal) As Decimal

        If (tipoCalculoImposto = "PERCENTUAL") Then
            ' Se não passar pela cláusula faz o cálculo com a base de calculo e a aliquota.
            Return C_decCampo(FormataPreco(baseCalculoImposto * (percentualImposto / 100)))
        Else
            ' Caso contrário, faz o cálculo com a quantidade e o valor da aliquota em reais.
            Return C_decCampo(FormataPreco(baseCalculoImposto * valorImposto))
        End If

    End Function

    ''' <summary>
    ''' With ECF_OK the reduced rate applies, otherwise the full rate. Example: base 100.00 with
    ''' rate 12 gives 12.00.
    ''' </summary>
    Public Function CalculaValorICMSProdutoVendido(ByVal baseCalculoICMS As Decimal, ByVal aliquotaReduzidaICMS As Decimal, ByVal ecf_OK As Boolean, ByVal aliquotaICMS As Decimal) As Decimal

        If (ecf_OK) Then
            Return C_decCampo(FormataPreco(baseCalculoICMS * (aliquotaReduzidaICMS / 100)))
        Else
            Return C_decCampo(FormataPreco(baseCalculoICMS * (aliquotaICMS / 100)))
        End If

    End Function

    ''' <summary>
    ''' A rate of 0 or less always gives a base of 0. With ECF_OK, or with no reduction, the base is
    ''' the full net value. Otherwise the base is reduced by the percentage: net 100.00 with a 40%
    ''' reduction gives 60.00, which at 18% yields ICMS of 10.80.
    ''' </summary>
    Public Function CalculaBaseCalculoICMSProdutoVendido(ByVal aliquotaICMS As Decimal, ByVal valorLiquido As Decimal, ByVal ecf_OK As Boolean, ByVal percentualReducao As Decimal) As Decimal

        If (aliquotaICMS > 0 And ecf_OK) Or (Not ecf_OK And aliquotaICMS > 0 And percentualReducao <= 0) Then
            Return C_decCampo(FormataPreco(valorLiquido))
        ElseIf (Not ecf_OK And aliquotaICMS > 0 And percentualReducao > 0) Then
            Return C_decCampo(FormataPreco(valorLiquido * (1 - (percentualReducao / 100))))
        Else
            Return 0
        End If

    End Function

#End Region

#End Region

#Region "Enumeradores"

#End Region

End Class
End Namespace
