' Writes one item of an NF-e invoice into the `_spdNFeDatasetX` component, one "name=value" string
' per SetCampo call, and adds the item's amounts to running invoice totals kept in class fields.
' DadosDoItem first writes the product's identity, quantities and prices. It then builds a tax
' base from quantity, price and apportioned freight. A goods item (any tributo other than "S")
' gets a discount, an ICMS group chosen either by its tax code or by its tributo letter, and PIS
' and COFINS groups. A service item looks up its ISS settings in the database and writes ISSQN,
' PIS and COFINS groups before the item is saved. Amounts are turned from comma-decimal text into
' dot-decimal text before being written, and any exception is logged, after which the call returns
' False.
Imports System.Drawing.Printing
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.ClasseEstoque
Imports System.Security.Cryptography
Imports Util
Imports System.Data.SqlClient
Imports System.Math
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevExpress.Data
Imports System.Data.Common
Imports System.Transactions

Namespace ClassesMisterChefNet
    Partial Public Class ClasseFuncoesGerais


        Public Function DadosDoItem(ByVal ConexaoDados As String, ByVal NumItem As Integer, ByVal Loja As String, _
                                    ByVal xCodigo As String, ByVal xNome As String, ByVal xPreco As String, ByVal xImposto As String, _
                                    ByVal xTributo As String, ByVal xQuantidade As String, ByVal xUnidade As String, _
                                    ByVal xDesconto As String, ByVal xNCM As String, ByVal Valor_Mesa_NFD As String, _
                                    ByVal Servico As String, ByVal ufCliente As String, ByVal xCFOP As String, ByVal xCST As String, _
                                    ByVal XPER_REDUCAO_BC_ICMS As String, ByVal XPIS_valor As String, ByVal XPIS As String, _
                                    ByVal XPIS_Tipo_Calculo As String, ByVal XCST_PIS As String, ByVal XCST_COFINS As String, _
                                    ByVal XCOFINS_TIPO_CALCULO As String, ByVal XCOFINS_VALOR As String, _
                                    ByVal XCOFINS As String, ByVal cidadeCliente As String, _
                                    ByVal CSOSN As Boolean, ByVal BC_ICMSST_Entrada As String, ByVal Valor_ICMSST_Entrada As String, _
                                    ByVal valorImpostoItem As String, ByVal descontoSocioTorcedor As String, ByVal versaoLayout As String, _
                                    ByVal descontoItem As String, ByVal freteRateado As Decimal) As Boolean

            ' One Try block covers the whole item. SetCampo calls made before a failure stay in
            ' the dataset, because nothing here undoes them.
            Try

                Dim ItemComDado As Boolean = False
                Dim prod As Integer = 0

                ' When the caller gives no CFOP, one is derived by CFOPItem from the tributo
                ' letter and the customer's UF. Otherwise the given code is written unchanged.
                If xCFOP = "" Then
                    _spdNFeDatasetX.SetCampo("CFOP_I08=" & CFOPItem(xTributo, ufCliente))
                Else
                    _spdNFeDatasetX.SetCampo("CFOP_I08=" & xCFOP)
                End If

                ' NumItem is written as given, so the caller decides the numbering of items on the
                ' invoice.
                _spdNFeDatasetX.SetCampo("nItem_H02=" & NumItem.ToString)

                _spdNFeDatasetX.SetCampo("cProd_I02=" & xCodigo)

                _spdNFeDatasetX.SetCampo("xProd_I04=" & xNome)

                ' An empty NCM is written as "00" rather than left blank.
                If xNCM = "" Then
                    _spdNFeDatasetX.SetCampo("NCM_I05=00")
                Else
                    _spdNFeDatasetX.SetCampo("NCM_I05=" & xNCM)
                End If

                _spdNFeDatasetX.SetCampo("uCom_I09=" & xUnidade)

                ' Quantity text has its dots removed and its comma turned into a dot, so "1.250,5"
                ' becomes "1250.5". Unlike prices, the quantity does not pass through moeda, so
                ' its decimals are kept as typed.
                _spdNFeDatasetX.SetCampo("qCom_I10=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                ' The unit price goes through moeda first and then through the same separator
                ' swap. For example, "1.234,56" becomes "1234.56".
                _spdNFeDatasetX.SetCampo("vUnCom_I10a=" & Replace(Replace(Util.Numero.moeda(xPreco), ".", ""), ",", "."))

                ' The product value is quantity times price, with no freight or discount. For
                ' example, quantity "2,5" at price "4,00" gives 10 before formatting.
                _spdNFeDatasetX.SetCampo("vProd_I11=" & Replace(Replace(Util.Numero.moeda(C_decCampo(xQuantidade) * C_decCampo(xPreco)), ".", ""), ",", "."))

                ' The taxable unit, quantity and unit price below repeat the commercial ones, so
                ' both groups always match for this item.
                _spdNFeDatasetX.SetCampo("uTrib_I13=" & xUnidade)

                _spdNFeDatasetX.SetCampo("qTrib_I14=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))

                _spdNFeDatasetX.SetCampo("vUnTrib_I14a=" & Replace(Replace(Util.Numero.moeda(xPreco), ".", ""), ",", "."))

                If freteRateado > 0 Then
                    _spdNFeDatasetX.SetCampo("vFrete_I15=" & Replace(Replace(Util.Numero.moeda(freteRateado.ToString), ".", ""), ",", "."))
                End If

                '' Total Tributos percentual Lei 12741/2012
                _spdNFeDatasetX.SetCampo("vTotTrib_M02=" & Replace(Replace(Util.Numero.moeda(valorImpostoItem), ".", ""), ",", "."))
                
                ' These locals hold the per-item tax inputs as decimals. The percentages (ICMS
                ' excepted) stay in percent form and are divided by 100 where they are used.
                Dim BCItem As Decimal = 0
                Dim AliquotaItem As Decimal = 0
                Dim vDescItem As Decimal = 0
                Dim pRedBCItem As Decimal = 0
                Dim pisAliquota As Decimal = 0
                Dim cofinsAliquota As Decimal = 0
                Dim descontoAplicado As Decimal

                ' The tax base includes apportioned freight. Example: quantity 2, price 10 and
                ' freight 1 give a base of 21, before any discount is taken off below.
                BCItem = (C_decCampo(xQuantidade) * C_decCampo(xPreco)) + freteRateado
                ' The ICMS rate is turned into a fraction here, so "18" becomes 0.18. The ICMS
                ' values below are then simply base times this fraction.
                AliquotaItem = C_decCampo(xImposto) / 100
                vDescItem = C_decCampo(xDesconto)
                ' The base-reduction, PIS and COFINS percentages are kept in percent form. A
                ' reduction of 20 later cuts the base by BCItem × 0.20.
                pRedBCItem = C_decCampo(XPER_REDUCAO_BC_ICMS)
                pisAliquota = C_decCampo(XPIS)
                cofinsAliquota = C_decCampo(XCOFINS)

                ' The goods path covers every tributo other than "S". Only this path applies
                ' discounts, writes ICMS groups and adds to Total_PIS and Total_COFINS.
                If xTributo <> "S" Then
                    ' Total_Prod adds the moeda-formatted quantity × price, without freight or
                    ' discount, matching the vProd value written above.
                    Total_Prod = Total_Prod + Util.Numero.moeda(C_decCampo(xQuantidade) * C_decCampo(xPreco))

                    ' Outside "PedidoVenda", the general discount is apportioned by
                    ' RateiaDescontoNFe. It receives the base that remains after the supporter and
                    ' item discounts, and those two discounts are then added back on top of its
                    ' result.
                    If FrmVenda <> "PedidoVenda" Then
                        ' Example: with a base of 21, a supporter discount of 1 and an item
                        ' discount of 0, RateiaDescontoNFe works on "20". If it returns 0.5, the
                        ' applied discount becomes 1.5.
                        descontoAplicado = C_decCampo(RateiaDescontoNFe(Valor_Mesa_NFD, C_decCampo(xDesconto).ToString, (BCItem - C_decCampo(descontoSocioTorcedor) - C_decCampo(descontoItem)).ToString, Servico))
                        descontoAplicado = descontoAplicado + C_decCampo(descontoSocioTorcedor) + C_decCampo(descontoItem)
                    Else
                        ' For a "PedidoVenda" the item's own discount (xDesconto) is used
                        ' unchanged, with no apportioning.
                        descontoAplicado = C_decCampo(vDescItem)
                    End If

                    ' All later ICMS, PIS and COFINS bases use this discounted value. Example: 21
                    ' − 1.5 = 19.5.
                    BCItem = BCItem - descontoAplicado

                    ' vDesc and Total_Desconto change only for a positive discount. Zero or
                    ' negative discounts still change BCItem above.
                    If descontoAplicado > 0 Then
                        _spdNFeDatasetX.SetCampo("vDesc_I17=" & Replace(Replace(Util.Numero.moeda(descontoAplicado), ".", ""), ",", "."))
                        Total_Desconto = Total_Desconto + descontoAplicado
                    End If

                    ' With no CST supplied, the ICMS group is chosen by the tributo letter and the
                    ' origin is always written as 0.
                    If xCST = "" Then
                        Select Case xTributo
                            ' "T" writes the full base and ICMS = base × rate. Example: 19.5 ×
                            ' 0.18 = 3.51. Both the base and the value are added to the invoice
                            ' ICMS totals.
                            Case "T"
                                _spdNFeDatasetX.SetCampo("orig_N11=0")
                                _spdNFeDatasetX.SetCampo("CST_N12=00")
                                _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))
                                BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                                Total_ICMS = Total_ICMS + Util.Numero.moeda(BCItem * AliquotaItem)

                            ' "I" and "N" write only the origin and CST, with no base or value and
                            ' no change to the totals.
                            Case "I", "N"
                                _spdNFeDatasetX.SetCampo("orig_N11=0")
                                _spdNFeDatasetX.SetCampo("CST_N12=40")

                            ' "F" writes the retained ST base and value from this item's own base
                            ' and rate. Nothing is added to the ICMS totals.
                            Case "F"
                                _spdNFeDatasetX.SetCampo("orig_N11=0")
                                _spdNFeDatasetX.SetCampo("CST_N12=60")
                                _spdNFeDatasetX.SetCampo("vBCSTRet_N26=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                _spdNFeDatasetX.SetCampo("vICMSSTRet_N27=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                            ' Any other letter writes CST 51 with the full base, the rate and the
                            ' ICMS value.
                            Case Else
                                _spdNFeDatasetX.SetCampo("orig_N11=0")
                                _spdNFeDatasetX.SetCampo("CST_N12=51")
                                _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))
                                BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                        End Select
                    Else
                        ' With a CST supplied and CSOSN off, the code is split into an origin
                        ' digit and a two-digit CST. The ICMS group is then chosen from that CST.
                        If CSOSN = False Then
                            Dim CST As String
                            Dim Origem As String

                            If Not String.IsNullOrWhiteSpace(xCST) Then
                                ' Example: "020" gives Origem "0" and CST "20". The CST is read
                                ' from position Length − Min(2, Length) for 2 characters. A
                                ' one-character code therefore asks for more characters than
                                ' exist, the exception is caught below, and the call returns
                                ' False.
                                Origem = xCST.Substring(0, 1)
                                CST = xCST.Substring(xCST.Length - Min(2, xCST.Length), 2)
                            End If


                            ' A two-digit CST not listed here writes no ICMS fields at all.
                            Select Case CST
                                Case "00"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=00")
                                    _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                    _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                    BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                                    Total_ICMS = Total_ICMS + Util.Numero.moeda(BCItem * AliquotaItem)
                                ' "20" always writes pRedBC. When the reduction is positive, the
                                ' base is cut first. Example: base 20 with 20% reduction gives 16,
                                ' and 16 × 0.18 = 2.88 ICMS.
                                Case "20"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=20")
                                    _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                    _spdNFeDatasetX.SetCampo("pRedBC_N14=" & Replace(Replace(Util.Numero.moeda(pRedBCItem), ".", ""), ",", "."))
                                    If pRedBCItem > 0 Then
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100))), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem)), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100)))
                                        Total_ICMS = Total_ICMS + Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem))
                                    Else
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                                        Total_ICMS = Total_ICMS + Util.Numero.moeda(BCItem * AliquotaItem)
                                    End If

                                ' "40", "41" and "50" write only the origin and CST.
                                Case "40"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=40")
                                Case "41"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=41")
                                Case "50"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=50")
                                ' "51" follows the same reduce-when-positive rule as "20" for the
                                ' written base and ICMS value.
                                Case "51"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=51")
                                    _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                    _spdNFeDatasetX.SetCampo("pRedBC_N14=" & Replace(Replace(Util.Numero.moeda(pRedBCItem), ".", ""), ",", "."))
                                    If pRedBCItem > 0 Then
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100))), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem)), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100)))
                                    Else
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                                    End If

                                ' "60" writes the retained ST base and value from this item's base
                                ' and rate, with nothing added to the totals.
                                Case "60"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=60")
                                    _spdNFeDatasetX.SetCampo("vBCSTRet_N26=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vICMSSTRet_N27=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                ' "90" writes pRedBC only when it is non-zero, but reduces the
                                ' base only when it is positive. A negative percentage is
                                ' therefore written but not applied.
                                Case "90"
                                    _spdNFeDatasetX.SetCampo("orig_N11=" & Origem)
                                    _spdNFeDatasetX.SetCampo("CST_N12=90")
                                    _spdNFeDatasetX.SetCampo("modBC_N13=3")

                                    If pRedBCItem <> 0 Then
                                        _spdNFeDatasetX.SetCampo("pRedBC_N14=" & Replace(Replace(Util.Numero.moeda(pRedBCItem), ".", ""), ",", "."))
                                    End If

                                    If pRedBCItem > 0 Then
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100))), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem)), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100)))
                                        Total_ICMS = Total_ICMS + Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem))
                                    Else
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem)
                                        Total_ICMS = Total_ICMS + Util.Numero.moeda(BCItem * AliquotaItem)
                                    End If
                            End Select

                        Else

                            ' With CSOSN on, the whole xCST string is matched, and the origin is
                            ' always written as 0. Codes not listed write no ICMS fields.
                            Select Case xCST
                                ' "101" writes the credit rate from xImposto and the credit value
                                ' as base × rate. Example: a base of 20 at "2" gives 0.40. Nothing
                                ' is added to the totals.
                                Case "101"
                                    _spdNFeDatasetX.SetCampo("orig_N11=0")
                                    _spdNFeDatasetX.SetCampo("CSOSN_N12a=101")
                                    _spdNFeDatasetX.SetCampo("pCredSN_N29=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vCredICMSSN_N30=" & Replace(Replace(Util.Numero.moeda(BCItem * AliquotaItem), ".", ""), ",", "."))

                                Case "102", "103", "300", "400"
                                    _spdNFeDatasetX.SetCampo("orig_N11=0")
                                    _spdNFeDatasetX.SetCampo("CSOSN_N12a=" + xCST)

                                ' "500" writes the ST base and value supplied by the caller's
                                ' entry parameters instead of computing them from this item.
                                Case "500"
                                    _spdNFeDatasetX.SetCampo("orig_N11=0")
                                    _spdNFeDatasetX.SetCampo("CSOSN_N12a=" + xCST)
                                    _spdNFeDatasetX.SetCampo("vBCSTRet_N26=" & Replace(Replace(Util.Numero.moeda(BC_ICMSST_Entrada), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vICMSSTRet_N27=" & Replace(Replace(Util.Numero.moeda(Valor_ICMSST_Entrada), ".", ""), ",", "."))

                                Case "900"
                                    _spdNFeDatasetX.SetCampo("orig_N11=0")
                                    _spdNFeDatasetX.SetCampo("CSOSN_N12a=900")

                                    ' "900" writes ICMS fields only for a positive rate. The base
                                    ' is reduced by pRedBCItem, which leaves it unchanged when the
                                    ' reduction is 0, since BCItem − BCItem × 0 = BCItem.
                                    If C_decCampo(xImposto) > 0 Then

                                        _spdNFeDatasetX.SetCampo("modBC_N13=3")
                                        _spdNFeDatasetX.SetCampo("vBC_N15=" & Replace(Replace(Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100))), ".", ""), ",", "."))

                                        ' pRedBC is written only when positive, while the base
                                        ' above uses whatever value it has.
                                        If C_decCampo(pRedBCItem) > 0 Then
                                            _spdNFeDatasetX.SetCampo("pRedBC_N14=" & Replace(Replace(Util.Numero.moeda(pRedBCItem), ".", ""), ",", "."))
                                        End If

                                        _spdNFeDatasetX.SetCampo("pICMS_N16=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                                        _spdNFeDatasetX.SetCampo("vICMS_N17=" & Replace(Replace(Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem)), ".", ""), ",", "."))

                                        BC_ICMS = BC_ICMS + Util.Numero.moeda(BCItem - (BCItem * (pRedBCItem / 100)))
                                        Total_ICMS = Total_ICMS + Util.Numero.moeda(((BCItem - (BCItem * (pRedBCItem / 100))) * AliquotaItem))
                                    End If

                                    ' The credit rate and credit value of "900" are written as
                                    ' zero whether or not ICMS was computed.
                                    _spdNFeDatasetX.SetCampo("pCredSN_N29=0.00")
                                    _spdNFeDatasetX.SetCampo("vCredICMSSN_N30=0.00")

                            End Select
                        End If
                    End If

                    ' PIS for goods is chosen by its CST, and any amount goes into Total_PIS.
                    Select Case XCST_PIS
                        Case "01", "02"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                            _spdNFeDatasetX.SetCampo("vBC_Q07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                            ' Layout "2.00" writes the rate through moeda. Other layouts use
                            ' FormataCasasDecimais with 4, which matches the "0.0000" zero
                            ' literals used elsewhere for those layouts.
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(FormataCasasDecimais(pisAliquota, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(Util.Numero.moeda(pisAliquota), ".", ""), ",", "."))
                            End If
                            ' PIS = base × rate / 100. Example: 20 × 1.65 / 100 = 0.33. Total_PIS
                            ' adds the product itself rather than the moeda-formatted text.
                            _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(BCItem * (pisAliquota / 100)), ".", ""), ",", "."))

                            Total_PIS = Total_PIS + (BCItem * (pisAliquota / 100))

                        Case "03"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                            _spdNFeDatasetX.SetCampo("qBCProd_Q10=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                            _spdNFeDatasetX.SetCampo("vAliqProd_Q11=" & Replace(Replace(Util.Numero.moeda(XPIS_valor), ".", ""), ",", "."))
                            _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor)), ".", ""), ",", "."))

                            Total_PIS = Total_PIS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor))

                        ' These CSTs write only the code, with no base or value.
                        Case "04", "05", "06", "07", "08", "09"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                        ' "49" and "99" use a percentage when the type is "PERCENTUAL", and a
                        ' value per unit for any other type text.
                        Case "49", "99"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)

                            If XPIS_Tipo_Calculo = "PERCENTUAL" Then
                                ' A zero rate writes explicit zero fields and adds nothing to the
                                ' totals.
                                If pisAliquota = 0 Then
                                    _spdNFeDatasetX.SetCampo("vBC_Q07=0.00")

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("vBC_Q07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(FormataCasasDecimais(pisAliquota, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(Util.Numero.moeda(pisAliquota), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(BCItem * (pisAliquota / 100)), ".", ""), ",", "."))

                                    Total_PIS = Total_PIS + (BCItem * (pisAliquota / 100))
                                End If
                            Else
                                ' A zero per-unit value likewise writes zero fields and adds
                                ' nothing to Total_PIS.
                                If Convert.ToDouble(XPIS_valor) = 0 Then
                                    _spdNFeDatasetX.SetCampo("qBCProd_Q10=0.00")
                                    _spdNFeDatasetX.SetCampo("vAliqProd_Q11=0.00")
                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("qBCProd_Q10=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vAliqProd_Q11=" & Replace(Replace(Util.Numero.moeda(XPIS_valor), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor)), ".", ""), ",", "."))

                                    Total_PIS = Total_PIS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor))
                                End If
                            End If

                        ' Any other PIS CST, including an empty one, is written as "01" with zero
                        ' base, rate and value.
                        Case Else
                            _spdNFeDatasetX.SetCampo("CST_Q06=01")
                            _spdNFeDatasetX.SetCampo("vBC_Q07=0.00")
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=0.0000")
                            Else
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=0.00")
                            End If
                            _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                    End Select


                    ' COFINS for goods mirrors the PIS rules above and accumulates into
                    ' Total_COFINS. Example: 20 × 7.6 / 100 = 1.52.
                    Select Case XCST_COFINS
                        Case "01", "02"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                            _spdNFeDatasetX.SetCampo("vBC_S07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(FormataCasasDecimais(cofinsAliquota, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(Util.Numero.moeda(cofinsAliquota), ".", ""), ",", "."))
                            End If
                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(BCItem * (cofinsAliquota / 100)), ".", ""), ",", "."))

                            Total_COFINS = Total_COFINS + (BCItem * (cofinsAliquota / 100))
                        Case "03"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                            _spdNFeDatasetX.SetCampo("qBCProd_S09=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                            ' Unlike PIS "03", the COFINS per-unit value is also written with 4
                            ' decimals outside layout "2.00".
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(FormataCasasDecimais(XCOFINS_VALOR, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(Util.Numero.moeda(XCOFINS_VALOR), ".", ""), ",", "."))
                            End If
                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR)), ".", ""), ",", "."))

                            Total_COFINS = Total_COFINS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR))

                        Case "04", "05", "06", "07", "08", "09"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                        Case "49", "99"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)

                            ' The percentage and per-unit choices follow the PIS ones, with zero
                            ' amounts written as explicit zeros.
                            If XCOFINS_TIPO_CALCULO = "PERCENTUAL" Then
                                If cofinsAliquota = 0 Then
                                    _spdNFeDatasetX.SetCampo("vBC_S07=0.00")
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("vBC_S07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(FormataCasasDecimais(cofinsAliquota, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(Util.Numero.moeda(cofinsAliquota), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(BCItem * (cofinsAliquota / 100)), ".", ""), ",", "."))

                                    Total_COFINS = Total_COFINS + (BCItem * (cofinsAliquota / 100))
                                End If
                            Else
                                ' A zero per-unit value writes zero quantity, value and total,
                                ' with the zero's width depending on the layout.
                                If Convert.ToDouble(XCOFINS_VALOR) = 0 Then
                                    _spdNFeDatasetX.SetCampo("qBCProd_S09=0.00")
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("qBCProd_S09=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(FormataCasasDecimais(XCOFINS_VALOR, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(Util.Numero.moeda(XCOFINS_VALOR), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR)), ".", ""), ",", "."))

                                    Total_COFINS = Total_COFINS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR))
                                End If
                            End If

                        ' Any other COFINS CST is written as "01" with all amounts zero.
                        Case Else
                            _spdNFeDatasetX.SetCampo("CST_S06=01")
                            _spdNFeDatasetX.SetCampo("vBC_S07=0.00")
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.0000")
                            Else
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.00")
                            End If
                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                    End Select

                    ' indTot is always 1 for goods, so the item's value counts toward the invoice
                    ' total.
                    _spdNFeDatasetX.SetCampo("indTot_I17b=1")

                End If
                
                ' Service path. It excludes the goods path above, since the two conditions on
                ' xTributo cannot both hold.
                If xTributo = "S" Then

                    Dim CodigoServicoABRASF As String = String.Empty
                    Dim xSQL As String
                    Dim ExigibilidadeISS As Integer = 0
                    Dim IncentivoFiscal As Boolean = False

                    ' ISS settings are read from the first Estoque row that matches the numeric
                    ' product code and the store. Both values are concatenated into the SQL text.
                    Dim dsRetorno As DataSet = RetornaDataSet(Configuracoes.Config.ConexaoDados, "SELECT CodServicoAbrasf, IndicadorExigibilidadeISS, IndicadorIncentivoFiscal FROM [Estoque] WHERE [Código Produto] = " & Util.Numero.c_double(xCodigo) & " AND [Loja] = " & Loja, TemWEB, True)

                    ' When there is no row, the defaults stay: an empty service code,
                    ' exigibilidade 0 and no tax incentive. Each column is also guarded against
                    ' DBNull on its own.
                    If dsRetorno.Tables(0).Rows.Count > 0 Then
                        If Not IsDBNull(dsRetorno.Tables(0).Rows(0).Item("CodServicoAbrasf")) Then
                            CodigoServicoABRASF = dsRetorno.Tables(0).Rows(0).Item("CodServicoAbrasf")
                        End If

                        If Not IsDBNull(dsRetorno.Tables(0).Rows(0).Item("IndicadorExigibilidadeISS")) Then
                            ExigibilidadeISS = Util.Conversoes.Converters.C_numCampo(dsRetorno.Tables(0).Rows(0).Item("IndicadorExigibilidadeISS"), False)
                        End If

                        If Not IsDBNull(dsRetorno.Tables(0).Rows(0).Item("IndicadorIncentivoFiscal")) Then
                            IncentivoFiscal = Util.Conversoes.Converters.C_boolCampo(dsRetorno.Tables(0).Rows(0).Item("IndicadorIncentivoFiscal"), False)
                        End If
                    End If

                    ' The municipal registration is looked up for ConfigLoja, not for the Loja
                    ' parameter used above.
                    xSQL = "SELECT InscricaoMunicipal FROM LOJAS WHERE [CÓDIGO LOJA]=" & ConfigLoja

                    ' ProcuraCampoBD1 leaves its result in Retorno1, which is read right after, so
                    ' the two calls must stay together and in this order.
                    ProcuraCampoBD1("InscricaoMunicipal", Configuracoes.Config.ConexaoDados, xSQL, False, True)

                    Dim inscricaoMunicipal As String = Retorno1

                    ' With no registration, the user is warned and False is returned. Fields
                    ' already written for this item stay in the dataset.
                    If inscricaoMunicipal = "" Then
                        MsgBox("A NF-e não será emitida, não foi encontrado Inscrição Municipal para cálculo de ISS!", vbExclamation, paf_nome)
                        Return False
                    End If

                    ' The service base is added to both Total_Servico and Totao_vBC. It includes
                    ' freight and has no discount applied, because discounts exist only in the
                    ' goods path.
                    Total_Servico = Total_Servico + BCItem
                    ' ISS = base × rate / 100. Example: a base of 20 at "5" gives 1.00. The same
                    ' value is added to Total_vISS below.
                    _spdNFeDatasetX.SetCampo("vBC_U02=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                    _spdNFeDatasetX.SetCampo("vAliq_U03=" & Replace(Replace(Util.Numero.moeda(xImposto), ".", ""), ",", "."))
                    _spdNFeDatasetX.SetCampo("vISSQN_U04=" & Replace(Replace(Util.Numero.moeda(BCItem * (Util.Conversoes.Converters.C_decCampo(xImposto) / 100)), ".", ""), ",", "."))
                    ' The municipality of the taxable event comes from the customer's UF and city,
                    ' through CodigoIBGE_Municipio.
                    _spdNFeDatasetX.SetCampo("cMunFG_U05=" & CodigoIBGE_Municipio(ufCliente, cidadeCliente))
                    _spdNFeDatasetX.SetCampo("cListServ_U06=" & CodigoServicoABRASF)
                    Totao_vBC = Totao_vBC + BCItem
                    Total_vISS = Total_vISS + (BCItem * (Util.Conversoes.Converters.C_decCampo(xImposto) / 100))
                    ' The exigibilidade indicator is written as an integer, and is 0 when the
                    ' database gave none.
                    _spdNFeDatasetX.SetCampo("indISS_U12=" & ExigibilidadeISS)

                    ' The incentive flag is written as 1 when set and 2 otherwise, including when
                    ' the product row was missing.
                    If IncentivoFiscal Then
                        _spdNFeDatasetX.SetCampo("indIncentivo_U17=1")
                    Else
                        _spdNFeDatasetX.SetCampo("indIncentivo_U17=2")
                    End If

                    ' Service PIS uses the same formulas as goods PIS, but accumulates into
                    ' Total_vPIS instead of Total_PIS.
                    Select Case XCST_PIS
                        Case "01", "02"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                            _spdNFeDatasetX.SetCampo("vBC_Q07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))

                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(FormataCasasDecimais(pisAliquota, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(Util.Numero.moeda(pisAliquota), ".", ""), ",", "."))
                            End If

                            _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(BCItem * (pisAliquota / 100)), ".", ""), ",", "."))

                            Total_vPIS = Total_vPIS + (BCItem * (pisAliquota / 100))

                        ' "03" charges a fixed value per unit. Example: quantity 3 × "0,50" = 1.5
                        ' is added to Total_vPIS.
                        Case "03"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                            _spdNFeDatasetX.SetCampo("qBCProd_Q10=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                            _spdNFeDatasetX.SetCampo("vAliqProd_Q11=" & Replace(Replace(Util.Numero.moeda(XPIS_valor), ".", ""), ",", "."))
                            _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor)), ".", ""), ",", "."))

                            Total_vPIS = Total_vPIS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor))
                        Case "04", "06", "07", "08", "09"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)
                        Case "49", "99"
                            _spdNFeDatasetX.SetCampo("CST_Q06=" & XCST_PIS)

                            ' "49" and "99" choose between a percentage and a per-unit value by
                            ' the type text. Zero rates and values write explicit zeros.
                            If XPIS_Tipo_Calculo = "PERCENTUAL" Then
                                If pisAliquota = 0 Then
                                    _spdNFeDatasetX.SetCampo("vBC_Q07=0.00")

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("vBC_Q07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(FormataCasasDecimais(pisAliquota, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("pPIS_Q08=" & Replace(Replace(Util.Numero.moeda(pisAliquota), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(BCItem * (pisAliquota / 100)), ".", ""), ",", "."))

                                    Total_vPIS = Total_vPIS + (BCItem * (pisAliquota / 100))
                                End If
                            Else
                                If Convert.ToDouble(XPIS_valor) = 0 Then
                                    _spdNFeDatasetX.SetCampo("qBCProd_Q10=0.00")
                                    _spdNFeDatasetX.SetCampo("vAliqProd_Q11=0.00")
                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("qBCProd_Q10=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vAliqProd_Q11=" & Replace(Replace(Util.Numero.moeda(XPIS_valor), ".", ""), ",", "."))
                                    _spdNFeDatasetX.SetCampo("vPIS_Q09=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor)), ".", ""), ",", "."))

                                    Total_vPIS = Total_vPIS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XPIS_valor))
                                End If
                            End If

                        ' Unmatched PIS CSTs are written as "01" with zero amounts.
                        Case Else
                            _spdNFeDatasetX.SetCampo("CST_Q06=01")
                            _spdNFeDatasetX.SetCampo("vBC_Q07=0.00")
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=0.0000")
                            Else
                                _spdNFeDatasetX.SetCampo("pPIS_Q08=0.00")
                            End If
                            _spdNFeDatasetX.SetCampo("vPIS_Q09=0.00")
                    End Select

                    ' Service COFINS accumulates into Total_vCOFINS, keeping it apart from the
                    ' goods COFINS total.
                    Select Case XCST_COFINS
                        Case "01", "02"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                            _spdNFeDatasetX.SetCampo("vBC_S07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(FormataCasasDecimais(cofinsAliquota, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(Util.Numero.moeda(cofinsAliquota), ".", ""), ",", "."))
                            End If
                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(BCItem * (cofinsAliquota / 100)), ".", ""), ",", "."))

                            Total_vCOFINS = Total_vCOFINS + (BCItem * (cofinsAliquota / 100))
                        Case "03"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                            _spdNFeDatasetX.SetCampo("qBCProd_S09=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))

                            ' The per-unit COFINS value has 4 decimals outside layout "2.00", and
                            ' goes through moeda in "2.00".
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(FormataCasasDecimais(XCOFINS_VALOR, 4), ".", ""), ",", "."))
                            Else
                                _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(Util.Numero.moeda(XCOFINS_VALOR), ".", ""), ",", "."))
                            End If

                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR)), ".", ""), ",", "."))

                            Total_vCOFINS = Total_vCOFINS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR))

                        Case "04", "06", "07", "08", "09"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)
                        Case "49", "99"
                            _spdNFeDatasetX.SetCampo("CST_S06=" & XCST_COFINS)

                            ' The percentage and per-unit choices follow the goods COFINS rules.
                            If XCOFINS_TIPO_CALCULO = "PERCENTUAL" Then
                                If cofinsAliquota = 0 Then
                                    _spdNFeDatasetX.SetCampo("vBC_S07=0.00")
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("vBC_S07=" & Replace(Replace(Util.Numero.moeda(BCItem), ".", ""), ",", "."))
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(FormataCasasDecimais(cofinsAliquota, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("pCOFINS_S08=" & Replace(Replace(Util.Numero.moeda(cofinsAliquota), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(BCItem * (cofinsAliquota / 100)), ".", ""), ",", "."))

                                    Total_vCOFINS = Total_vCOFINS + (BCItem * (cofinsAliquota / 100))
                                End If
                            Else
                                If Convert.ToDouble(XCOFINS_VALOR) = 0 Then
                                    _spdNFeDatasetX.SetCampo("qBCProd_S09=0.00")
                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=0.0000")
                                    Else
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=0.00")
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                                Else
                                    _spdNFeDatasetX.SetCampo("qBCProd_S09=" & Replace(Replace(xQuantidade, ".", ""), ",", "."))

                                    If versaoLayout <> "2.00" Then
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(FormataCasasDecimais(XCOFINS_VALOR, 4), ".", ""), ",", "."))
                                    Else
                                        _spdNFeDatasetX.SetCampo("vAliqProd_S10=" & Replace(Replace(Util.Numero.moeda(XCOFINS_VALOR), ".", ""), ",", "."))
                                    End If

                                    _spdNFeDatasetX.SetCampo("vCOFINS_S11=" & Replace(Replace(Util.Numero.moeda(Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR)), ".", ""), ",", "."))

                                    Total_vCOFINS = Total_vCOFINS + (Convert.ToDouble(xQuantidade) * Convert.ToDouble(XCOFINS_VALOR))
                                End If
                            End If

                        ' Unmatched COFINS CSTs are written as "01" with zero amounts.
                        Case Else
                            _spdNFeDatasetX.SetCampo("CST_S06=01")
                            _spdNFeDatasetX.SetCampo("vBC_S07=0.00")
                            If versaoLayout <> "2.00" Then
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.0000")
                            Else
                                _spdNFeDatasetX.SetCampo("pCOFINS_S08=0.00")
                            End If
                            _spdNFeDatasetX.SetCampo("vCOFINS_S11=0.00")
                    End Select
                    ' The item is flagged to count toward the total and is then committed with
                    ' SalvarItem. That call appears only in this service path.
                    _spdNFeDatasetX.SetCampo("indTot_I17b=1")
                    _spdNFeDatasetX.SalvarItem()
                End If

                ' Reached only when no exception occurred and the municipal-registration check did
                ' not return early.
                Return True

            Catch ex As Exception
                ' The exception is logged, and the function then ends without a Return, so it
                ' yields False, the default value of a Boolean.
                cErro.GravaLogErro(ex, Me, "", True)
            End Try

        End Function

    End Class

End Namespace
