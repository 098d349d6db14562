' Records a non-fiscal ticket (BNF) for a table in the ECF log: the item lines come first, then
' the ticket header, written through GravaLogItemECF and logECF. Sold items come from
' [Movimentação] and cancelled ones from [Pedidos Cancelados ECF], both joined to [Estoque] for
' tax codes. A positive complement amount is added as one extra line for a service product. A
' running item counter, the last non-empty GuidVenda and the summed fractional surcharge carry
' across the loops, so the header written at the end reflects every line. A cancellation request
' first tries to mark an existing local log entry and rebuilds the ticket from the tables only
' when none is found.
Imports ClassesSelleRioNet.Configuracoes
Imports Util.Conversoes
Imports FTPFlexivel

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais


#Region "Bilhete Não Fiscal"
    ''' <summary>
    ''' Returns True once every item line and the header are written, or once an existing COO has
    ''' been marked; a failed query or write returns False at once. On an exception the message is
    ''' shown and the function falls through to its default, False. Only Cancelado "N" (any case)
    ''' builds the ticket; any other value, including the empty default, takes the cancellation
    ''' lookup first. lancamentoManual switches item and header writes to the configured ECF series
    ''' and number plus ccf.
    ''' </summary>
    Public Function EmiteImpressoBNF(ByVal mEsa As String, ByVal arzLoja As String,
                                    ByVal StringConnR As String, ByVal StringConnL As String, ByVal arzCOO As String,
                                    ByVal arzComplemento As String, ByVal arzCaixa As String, ByVal ClienteNome As String,
                                    ByVal arzCPF As String, ByVal ValorSubtotal As String, ByVal ValorDesconto As String,
                                    ByVal ValorTotal As String, ByVal ValorDinheiro As String, ByVal ValorCheque As String,
                                    ByVal ValorCartao As String, ByVal ValorTicket As String, ByVal ValorCV As String,
                                    ByVal ValorPendura As String, ByVal ValorCortesia As String, ByVal CodigoServico As String,
                                    Optional ByVal Cancelado As String = "", Optional ByVal lancamentoManual As Boolean = False, Optional ByVal ccf As String = "") As Boolean
        Dim tBancoEcf As DataSet
        Dim sSql As String
        ' Sequence number for each written item line, starting at 1 and shared by the sold and
        ' cancelled loops: with 3 sold lines and 1 cancelled line, the cancelled one is item 4 and
        ' the complement line takes the next value.
        Dim ContadorDeItensLancados As Integer
        Dim I As Integer
        Dim cfop_item As String
        Dim cst_item As String
        ' Holds the GuidVenda of the last row that had a non-empty one, across both queries. It
        ' stays Nothing when no row has one and is passed to every item write and to the header.
        Dim obsGuidVenda As String
        ' Sum of AcrescimoFracionado over sold lines only; cancelled lines add nothing. It is
        ' passed to logECF as the header's surcharge value.
        Dim vlAcrescimoFracionado As Decimal
        Dim StringConnAtual As String
        Dim desconto As Decimal
        Try
            I = 1
            ContadorDeItensLancados = 1
            obsGuidVenda = Nothing
            vlAcrescimoFracionado = Decimal.Zero
            ' Queries read from the local connection when the terminal is offline and from the
            ' remote one otherwise. Item and header logs are written through StringConnL either
            ' way.
            If ComCLS.TerminalOffLine = True Then
                StringConnAtual = StringConnL
            Else
                StringConnAtual = StringConnR
            End If
            ' UCase makes "n" and "N" equivalent. Cancelado is forwarded unchanged to the
            ' sold-item lines, the complement line and the header.
            If UCase(Cancelado) = "N" Then
' Target of the GoTo in the cancellation branch: when no confirmed local log exists for the COO,
' execution jumps here still holding the caller's Cancelado value. The whole ticket is then
' rebuilt and logged with that value instead of "N".
CancelaBNFAntigo:
                ' Selects the table's sold lines for this store, excluding zero-price lines.
                ' Quantities, discounts and surcharges are summed per distinct product, prices,
                ' tax fields, cpfSocioTorcedor and GuidVenda; for example, two rows of one product
                ' at the same price with quantities 1 and 2 become one line of quantity 3. ISNULL
                ' turns missing tax columns into '' or 0, so the empty-string checks below can
                ' compare them.
                sSql = "SELECT " & _
"	O.[Código Produto], " & _
"	O.[Nome Produto], " & _
"	O.[Preço], " & _
"	O.[Preço Original], " & _
"	O.[Imposto], " & _
"	O.[Tributo], " & _
"	SUM(O.[Quantidade]) as [Quantidade], " & _
"	E.[Unidade], " & _
"	ISNULL(E.[CST_CSOSN_Venda], '') as [CST], " & _
"	ISNULL(E.[CFOP_Venda], '') as [CFOP], " & _
"	Isnull(E.[PIS_valor], 0)   AS [PIS_valor]," & _
"	Isnull(E.[PIS], 0)   AS [PIS]," & _
"	Isnull(E.[PIS_Tipo_Calculo], '')   AS [PIS_Tipo_Calculo]," & _
"	isnull(E.[CST_PIS], '')  AS [CST_PIS]," & _
"	isnull(E.[TIPO_ITEM], '')  AS [TIPO_ITEM]," & _
"	Isnull(E.[CST_COFINS], '')  AS [CST_COFINS]," & _
"	Isnull(E.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO]," & _
"	Isnull(E.[COFINS_VALOR], 0)   AS [COFINS_VALOR]," & _
"	Isnull(E.[COFINS], 0)   AS [COFINS]," & _
"	Isnull(E.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS]," & _
"	SUM(Isnull(O.descontoSocioTorcedor, 0))   AS [descontoSocioTorcedor]," & _
"	SUM(Isnull(O.AcrescimoFracionado, 0))   AS [AcrescimoFracionado]," & _
"	SUM(Isnull(O.[Valor Desconto], 0))   AS [Valor Desconto]," & _
"	Isnull(O.cpfSocioTorcedor, 0)   AS [cpfSocioTorcedor]," & _
"	O.GuidVenda " & _
"FROM " & _
"	[Movimentação] O " & _
"LEFT OUTER JOIN " & _
"	[Estoque] E ON O.[Código Produto] = E.[Código Produto] " & _
"WHERE " & _
"	O.[Mesa] = " & C_numCampo(mEsa, False) & _
" AND E.[Loja] = " & C_numCampo(arzLoja, False) & _
" AND O.[Preço] <> 0 " & _
"GROUP BY " & _
"	O.[Código Produto], " & _
"	O.[Nome Produto], " & _
"	O.[Preço], " & _
"	O.[Preço Original], " & _
"	O.[Imposto], " & _
"	O.[Tributo], " & _
"	E.[Unidade], " & _
"	E.[CST_CSOSN_Venda], " & _
"	E.[CFOP_Venda], " & _
"	E.[PIS_valor]," & _
"	E.[PIS]," & _
"	E.[PIS_Tipo_Calculo]," & _
"	E.[CST_PIS]," & _
"	E.[TIPO_ITEM]," & _
"	E.[COFINS_valor]," & _
"	E.[COFINS]," & _
"	E.[COFINS_Tipo_Calculo]," & _
"	E.[CST_COFINS]," & _
"	E.[PER_REDUCAO_BC_ICMS]," & _
"	O.cpfSocioTorcedor, " & _
"	O.GuidVenda " & _
"ORDER BY " & _
"	O.[Código Produto]"

                ' ZeraConsulta runs before each query; if it or the query fails, the method
                ' returns False before any line of that query is written.
                If Not ZeraConsulta(tBancoEcf) Then Return False
                If Not RetornaConsulta(tBancoEcf, StringConnAtual, sSql, False, True) Then Return False

                ' Each returned row becomes one logged item line; an empty result writes nothing
                ' and moves on.
                For I = 0 To tBancoEcf.Tables(0).Rows.Count - 1

                    ' Only a non-null, non-empty GuidVenda replaces the stored value, so a row
                    ' without one keeps the value found on an earlier row.
                    If Not IsDBNull(tBancoEcf.Tables(0).Rows(I)("GuidVenda")) Then
                        If tBancoEcf.Tables(0).Rows(I)("GuidVenda").ToString <> "" Then
                            obsGuidVenda = tBancoEcf.Tables(0).Rows(I)("GuidVenda").ToString
                        End If
                    End If
                    ' When the product has no CFOP_Venda, the CFOP is derived from its Tributo
                    ' through CFOPItem; the CST below falls back to CSTItem the same way. These
                    ' derived values are used only by the non-manual write.
                    If tBancoEcf.Tables(0).Rows(I)("CFOP") = "" Then
                        cfop_item = CFOPItem(tBancoEcf.Tables(0).Rows(I)("Tributo"), "")
                    Else
                        cfop_item = tBancoEcf.Tables(0).Rows(I)("CFOP")
                    End If
                    If tBancoEcf.Tables(0).Rows(I)("CST") = "" Then
                        cst_item = CSTItem(tBancoEcf.Tables(0).Rows(I)("Tributo"))
                    Else
                        cst_item = tBancoEcf.Tables(0).Rows(I)("CST")
                    End If

                    ' The discount sent for a line is descontoSocioTorcedor plus Valor Desconto,
                    ' so 2.00 and 1.50 give 3.50.
                    desconto = C_decCampo(tBancoEcf.Tables(0).Rows(I)("descontoSocioTorcedor"))

                    ' Accumulated for the header only; it is not part of any single item write.
                    vlAcrescimoFracionado += C_decCampo(tBancoEcf.Tables(0).Rows(I)("AcrescimoFracionado"))
                    ' Manual entry uses the configured ECF series and number, the ccf argument and
                    ' the fixed tax data of ConfiguracoesDadosFiscaisCnfm (rate, tribute, CFOP,
                    ' CST, CSOSN) instead of the product's own. PIS and COFINS are left blank or
                    ' zero, and Preço Original serves as both unit price and total.
                    If lancamentoManual Then
                        If GravaLogItemECF(StringConnL, False, _
                                    Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, _
                                    arzCOO, ccf, _
                                    ContadorDeItensLancados, _
                                    tBancoEcf.Tables(0).Rows(I)("Código Produto"), _
                                    tBancoEcf.Tables(0).Rows(I)("Nome Produto"), _
                                    tBancoEcf.Tables(0).Rows(I)("Quantidade"), _
                                    tBancoEcf.Tables(0).Rows(I)("Unidade"), _
                                    tBancoEcf.Tables(0).Rows(I)("Preço Original"), _
                                    desconto + tBancoEcf.Tables(0).Rows(I)("Valor Desconto"), _
                                    0, tBancoEcf.Tables(0).Rows(I)("Preço Original"), _
                                    ConfiguracoesDadosFiscaisCnfm.Aliquota, ConfiguracoesDadosFiscaisCnfm.Tributo, Cancelado, _
                                    0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                                    arzCaixa, arzLoja, _
                                    False, False, True, ConfiguracoesDadosFiscaisCnfm.CFOP, ConfiguracoesDadosFiscaisCnfm.CST, _
                                    False, "", "0", "", "", _
                                    tBancoEcf.Tables(0).Rows(I)("TIPO_ITEM"), "", "0", "", "", _
                                    tBancoEcf.Tables(0).Rows(I)("PER_REDUCAO_BC_ICMS"), _
                                    "", ConfiguracoesDadosFiscaisCnfm.CSOSN, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then
                            ' The counter advances only after a successful write. A failure
                            ' returns False at once, and the lines logged before it stay written.
                            ContadorDeItensLancados += 1
                        Else
                            Return False
                        End If
                    Else
                        ' Normal path: blank series, zero ECF number and zero ccf, with the
                        ' product's Imposto and Tributo, the derived CFOP and CST, and its PIS and
                        ' COFINS fields from Estoque.
                        If GravaLogItemECF(StringConnL, False, _
                               "", 0, _
                               arzCOO, 0, _
                               ContadorDeItensLancados, _
                               tBancoEcf.Tables(0).Rows(I)("Código Produto"), _
                               tBancoEcf.Tables(0).Rows(I)("Nome Produto"), _
                               tBancoEcf.Tables(0).Rows(I)("Quantidade"), _
                               tBancoEcf.Tables(0).Rows(I)("Unidade"), _
                               tBancoEcf.Tables(0).Rows(I)("Preço Original"), _
                              desconto + tBancoEcf.Tables(0).Rows(I)("Valor Desconto"), _
                               0, tBancoEcf.Tables(0).Rows(I)("Preço Original"), _
                               tBancoEcf.Tables(0).Rows(I)("Imposto"), tBancoEcf.Tables(0).Rows(I)("Tributo"), Cancelado, _
                               0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                               arzCaixa, arzLoja, _
                               False, False, True, cfop_item, cst_item, _
                               False, tBancoEcf.Tables(0).Rows(I)("CST_PIS"), tBancoEcf.Tables(0).Rows(I)("PIS_Tipo_Calculo"), tBancoEcf.Tables(0).Rows(I)("PIS_valor"), tBancoEcf.Tables(0).Rows(I)("PIS"), tBancoEcf.Tables(0).Rows(I)("TIPO_ITEM"), tBancoEcf.Tables(0).Rows(I)("CST_COFINS"), tBancoEcf.Tables(0).Rows(I)("COFINS_Tipo_Calculo"), tBancoEcf.Tables(0).Rows(I)("COFINS_valor"), tBancoEcf.Tables(0).Rows(I)("COFINS"), tBancoEcf.Tables(0).Rows(I)("PER_REDUCAO_BC_ICMS"), "", False, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then
                            ContadorDeItensLancados += 1
                        Else
                            Return False
                        End If
                    End If
                Next

                'Produtos Cancelados
                sSql = "SELECT " & _
"	P.[Código Produto], " & _
"	P.[Nome Produto], " & _
"	P.[Preço], " & _
"	E.[Imposto], " & _
"	E.[Tributo], " & _
"	SUM(P.[Quantidade]) as [Quantidade], " & _
"	E.[Unidade], " & _
"	ISNULL(E.[CST_CSOSN_Venda], '') as [CST], " & _
"	ISNULL(E.[CFOP_Venda], '') as [CFOP], " & _
"	Isnull(E.[PIS_valor], 0)   AS [PIS_valor]," & _
"	Isnull(E.[PIS], 0)   AS [PIS]," & _
"	Isnull(E.[PIS_Tipo_Calculo], '')   AS [PIS_Tipo_Calculo]," & _
"	isnull(E.[CST_PIS], '')  AS [CST_PIS]," & _
"	isnull(E.[TIPO_ITEM], '')  AS [TIPO_ITEM]," & _
"	Isnull(E.[CST_COFINS], '')  AS [CST_COFINS]," & _
"	Isnull(E.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO]," & _
"	Isnull(E.[COFINS_VALOR], 0)   AS [COFINS_VALOR]," & _
"	Isnull(E.[COFINS], 0)   AS [COFINS]," & _
"	Isnull(E.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS]," & _
"	P.GuidVenda " & _
"FROM " & _
"	[Pedidos Cancelados ECF] P " & _
"LEFT OUTER JOIN " & _
"	[Estoque] E ON P.[Código Produto] = E.[Código Produto] " & _
"WHERE " & _
"	P.[Mesa] = " & C_numCampo(mEsa, False) & _
" AND E.[Loja] = " & C_numCampo(arzLoja, False) & _
" AND P.[Preço] <> 0 " & _
"GROUP BY " & _
"	P.[Código Produto], " & _
"	P.[Nome Produto], " & _
"	P.[Preço], " & _
"	E.[Imposto], " & _
"	E.[Tributo], " & _
"	E.[Unidade], " & _
"	E.[CST], " & _
"	E.[CFOP], " & _
"	E.[PIS_valor]," & _
"	E.[PIS]," & _
"	E.[PIS_Tipo_Calculo]," & _
"    E.[CST_PIS]," & _
"	E.[TIPO_ITEM]," & _
"	E.[COFINS_valor]," & _
"	E.[COFINS]," & _
"	E.[COFINS_Tipo_Calculo]," & _
"	E.[CST_COFINS]," & _
"	E.[PER_REDUCAO_BC_ICMS]," & _
"	E.[CST_CSOSN_Venda]," & _
"	E.[CFOP_Venda], " & _
"	P.GuidVenda " & _
"ORDER BY " & _
"	P.[Código Produto]"


                ' Same reset and query for cancelled orders; the sold lines in tBancoEcf are no
                ' longer needed at this point.
                If Not ZeraConsulta(tBancoEcf) Then Return False
                If Not RetornaConsulta(tBancoEcf, StringConnAtual, sSql, False, True) Then Return False

                ' Cancelled lines are written with Cancelado forced to "S", zero discount and
                ' Preço as unit price and total. They add nothing to the surcharge sum, and their
                ' numbering continues from the sold lines.
                For I = 0 To tBancoEcf.Tables(0).Rows.Count - 1

                    ' Same GuidVenda rule as for sold lines, so a GUID found here overrides one
                    ' kept from the sold lines.
                    If Not IsDBNull(tBancoEcf.Tables(0).Rows(I)("GuidVenda")) Then
                        If tBancoEcf.Tables(0).Rows(I)("GuidVenda").ToString <> "" Then
                            obsGuidVenda = tBancoEcf.Tables(0).Rows(I)("GuidVenda").ToString
                        End If
                    End If

                    ' The CFOP and CST fallback is the same as in the sold-line loop.
                    If tBancoEcf.Tables(0).Rows(I)("CFOP") = "" Then
                        cfop_item = CFOPItem(tBancoEcf.Tables(0).Rows(I)("Tributo"), "")
                    Else
                        cfop_item = tBancoEcf.Tables(0).Rows(I)("CFOP")
                    End If
                    If tBancoEcf.Tables(0).Rows(I)("CST") = "" Then
                        cst_item = CSTItem(tBancoEcf.Tables(0).Rows(I)("Tributo"))
                    Else
                        cst_item = tBancoEcf.Tables(0).Rows(I)("CST")
                    End If

                    ' The manual and normal branches differ as they do for sold lines, except that
                    ' the manual PIS and COFINS value fields are passed as "" rather than "0".
                    If lancamentoManual Then
                        If GravaLogItemECF(StringConnL, False, _
                                    Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, _
                                    arzCOO, ccf, _
                                    ContadorDeItensLancados, _
                                    tBancoEcf.Tables(0).Rows(I)("Código Produto"), _
                                    tBancoEcf.Tables(0).Rows(I)("Nome Produto"), _
                                    tBancoEcf.Tables(0).Rows(I)("Quantidade"), _
                                    tBancoEcf.Tables(0).Rows(I)("Unidade"), _
                                    tBancoEcf.Tables(0).Rows(I)("Preço"), _
                                    0, 0, tBancoEcf.Tables(0).Rows(I)("Preço"), _
                                    ConfiguracoesDadosFiscaisCnfm.Aliquota, ConfiguracoesDadosFiscaisCnfm.Tributo, "S", _
                                    0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                                    arzCaixa, arzLoja, _
                                    False, False, True, ConfiguracoesDadosFiscaisCnfm.CFOP, ConfiguracoesDadosFiscaisCnfm.CST, _
                                    False, "", "", "", "", _
                                    tBancoEcf.Tables(0).Rows(I)("TIPO_ITEM"), "", "", "", "", _
                                    tBancoEcf.Tables(0).Rows(I)("PER_REDUCAO_BC_ICMS"), _
                                    "", ConfiguracoesDadosFiscaisCnfm.CSOSN, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then
                            ContadorDeItensLancados += 1
                        Else
                            Return False
                        End If
                    Else
                        ' Normal path, as for sold lines but with Preço in place of Preço Original
                        ' and no discount.
                        If GravaLogItemECF(StringConnL, False, _
                               "", 0, _
                               arzCOO, 0, _
                               ContadorDeItensLancados, _
                               tBancoEcf.Tables(0).Rows(I)("Código Produto"), _
                               tBancoEcf.Tables(0).Rows(I)("Nome Produto"), _
                               tBancoEcf.Tables(0).Rows(I)("Quantidade"), _
                               tBancoEcf.Tables(0).Rows(I)("Unidade"), _
                               tBancoEcf.Tables(0).Rows(I)("Preço"), _
                               0, 0, tBancoEcf.Tables(0).Rows(I)("Preço"), _
                               tBancoEcf.Tables(0).Rows(I)("Imposto"), tBancoEcf.Tables(0).Rows(I)("Tributo"), "S", _
                               0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                               arzCaixa, arzLoja, _
                               False, False, True, cfop_item, cst_item, _
                               False, tBancoEcf.Tables(0).Rows(I)("CST_PIS"), tBancoEcf.Tables(0).Rows(I)("PIS_Tipo_Calculo"), tBancoEcf.Tables(0).Rows(I)("PIS_valor"), tBancoEcf.Tables(0).Rows(I)("PIS"), tBancoEcf.Tables(0).Rows(I)("TIPO_ITEM"), tBancoEcf.Tables(0).Rows(I)("CST_COFINS"), tBancoEcf.Tables(0).Rows(I)("COFINS_Tipo_Calculo"), tBancoEcf.Tables(0).Rows(I)("COFINS_valor"), tBancoEcf.Tables(0).Rows(I)("COFINS"), tBancoEcf.Tables(0).Rows(I)("PER_REDUCAO_BC_ICMS"), "", False, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then
                            ContadorDeItensLancados += 1
                        Else
                            Return False
                        End If
                    End If
                Next
                'FIM PRODUTOS CANCELADOS

                If C_decCampo(arzComplemento) > 0 And (FrmVenda.Contains("Contingência") And FrmVenda.Contains("Balcão")) = False Then 'IMPRESSÃO DA SOBRA

                    ' Reached when arzComplemento is above zero and FrmVenda does not contain both
                    ' "Contingência" and "Balcão". The CodigoServico product for this store is
                    ' loaded through EstoqueSelectProduto. Retorno1 to Retorno17 are then read in
                    ' the order of the requested columns: Retorno1 is the code, Retorno3 Tributo,
                    ' Retorno4 Imposto, Retorno6 CFOP_Venda, Retorno7 CST_CSOSN_Venda and
                    ' Retorno17 PER_REDUCAO_BC_ICMS.
                    If CampoOptional(StringConnAtual, "EstoqueSelectProduto " & C_numCampo(CodigoServico, False) & "," & C_numCampo(arzLoja, False), False, True, _
                                "Código Produto", "Nome Produto", "Tributo", "Imposto", "Unidade", "CFOP_Venda", "CST_CSOSN_Venda", "CST_PIS", "PIS_Tipo_Calculo", "PIS_valor", "PIS", "TIPO_ITEM", "CST_COFINS", "COFINS_Tipo_Calculo", "COFINS_valor", "COFINS", "PER_REDUCAO_BC_ICMS", _
                                "", "", "", "", "", "", "", "", "", _
                                "", "", "", "", _
                                "", "", "", "", "", _
                                "", "", "", "", "", _
                                "", "", "", "", _
                                "", "", "", "", "", _
                                "", "", "", "", _
                                "", "", "", "") = False Then Return False
                    ' An empty product code means the service product was not found. The user is
                    ' told, and neither the complement line nor the header is written, although
                    ' the item lines above are already logged.
                    If Trim(Retorno1) = "" Then MsgBox("Produto 999 não encontrado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Return False
                    ' Same CFOP and CST fallback as in the item loops, using Tributo from
                    ' Retorno3.
                    If Retorno6 = "" Then
                        cfop_item = CFOPItem(Retorno3, "")
                    Else
                        cfop_item = Retorno6
                    End If
                    If Retorno7 = "" Then
                        cst_item = CSTItem(Retorno3)
                    Else
                        cst_item = Retorno7
                    End If

                    ' The complement becomes one line of quantity 1 whose unit price and total
                    ' both equal arzComplemento, so a complement of 5.00 logs 1 × 5.00. It takes
                    ' the current counter value and carries the caller's Cancelado.
                    If lancamentoManual Then
                        If Not GravaLogItemECF(StringConnL, False, _
                                    Config.Config_Perifericos_Serie_ECF, Config.Config_Perifericos_Numero_ECF, _
                                    arzCOO, ccf, _
                                    ContadorDeItensLancados, Retorno1, Retorno2, 1, Retorno5, arzComplemento, 0, 0, arzComplemento, _
                                     ConfiguracoesDadosFiscaisCnfm.Aliquota, ConfiguracoesDadosFiscaisCnfm.Tributo, Cancelado, 0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                                    arzCaixa, arzLoja, False, False, True, ConfiguracoesDadosFiscaisCnfm.CFOP, ConfiguracoesDadosFiscaisCnfm.CST, False, "", "", "", "", Retorno12, "", "", "", "", _
                                    Retorno17, "", ConfiguracoesDadosFiscaisCnfm.CSOSN, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then Return False

                    Else
                        ' The normal path passes the service product's own tax fields and its PIS
                        ' and COFINS fields, Retorno8 to Retorno17.
                        If Not GravaLogItemECF(StringConnL, False, _
                               "", 0, _
                               arzCOO, 0, _
                               ContadorDeItensLancados, _
                               Retorno1, _
                               Retorno2, 1, Retorno5, arzComplemento, 0, 0, arzComplemento, _
                               Retorno4, Retorno3, Cancelado, 0, 0, 0, 3, 2, CDate2(Now, 0), Now, _
                               arzCaixa, arzLoja, _
                               False, False, True, cfop_item, _
                               cst_item, False, Retorno8, Retorno9, Retorno10, Retorno11, Retorno12, Retorno13, Retorno14, Retorno15, Retorno16, Retorno17, "", False, 0D, 0D, 0, "", "", Nothing, obsGuidVenda, Decimal.Zero) Then Return False
                    End If


                End If

                ' The header is written only after every item line. As with the items, manual mode
                ' uses the configured ECF series and ccf, while normal mode passes a blank series
                ' and zero.
                If lancamentoManual Then


                    ' The header carries the caller's totals and payment split as given, the
                    ' summed fractional surcharge, Config.CupomPgto, SerieBNF and the kept
                    ' GuidVenda.
                    If logECF(StringConnL, False, Config.Config_Perifericos_Serie_ECF, ccf, arzCOO, Now, ValorSubtotal, ValorDesconto, _
                                   "V", vlAcrescimoFracionado, "V", ValorTotal, Cancelado, 0, "", _
                                   ClienteNome, arzCPF, False, CDate2(Now, 0), arzCaixa, arzLoja, _
                                   0, 0, 0, 0, "", False, False, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, False, _
                                   True, _
                                   False, False, "", "", "", "", "", Config.CupomPgto, SerieBNF, "", "", "", 0D, "", Nothing, 0, obsGuidVenda, False, Nothing, Nothing, Nothing, Decimal.Zero) = False Then Return False
                    ' The DataSet is disposed only on the success paths; early False returns leave
                    ' it as it is.
                    tBancoEcf.Dispose()
                    Return True

                Else
                    ' Same header as the manual path, but with a blank series and zero ccf.
                    If logECF(StringConnL, False, "", 0, arzCOO, Now, ValorSubtotal, ValorDesconto, _
                                   "V", vlAcrescimoFracionado, "V", ValorTotal, Cancelado, 0, "", _
                                   ClienteNome, arzCPF, False, CDate2(Now, 0), arzCaixa, arzLoja, _
                                   0, 0, 0, 0, "", False, False, ValorDinheiro, ValorCheque, ValorCartao, ValorTicket, ValorCV, ValorPendura, ValorCortesia, False, _
                                   True, _
                                   False, False, "", "", "", "", "", Config.CupomPgto, SerieBNF, "", "", "", 0D, "", Nothing, 0, obsGuidVenda, False, Nothing, Nothing, Nothing, Decimal.Zero) = False Then Return False
                    tBancoEcf.Dispose()
                    Return True
                End If

            Else 'Lancamento de Cancelamento buscando na temporaria local
                ' Cancellation path: looks on the local connection for an [ECF Log Local] entry
                ' with this COO and CNFM = 1. Only the COO column is requested, and it comes back
                ' in Retorno1.
                If Not CampoOptional(StringConnL, "SELECT [COO] FROM [ECF Log Local] WHERE [COO] = " & C_numCampo(arzCOO, False) & " AND [CNFM] = 1", False, True, "COO", "", "", "", "", "", "", "", "", "", "", _
                                     "", "", "", "", "", "", "", "", "", "", _
                                     "", "", "", "", "", "", "", "", "", "", _
                                     "", "", "", "", "", "", "", "", "", "", _
                                     "", "", "", "", "", "", "", "", "", "", _
                                     "", "", "", "", "", "") Then Return False
                ' When there is no such entry, control jumps back into the ticket-building block,
                ' so the ticket is logged from the tables with the caller's Cancelado value.
                If Trim(Retorno1) = "" Then
                    GoTo CancelaBNFAntigo
                End If

                ' When the entry exists, the log for this COO is updated with "S" and the method
                ' returns the result of that update; no item lines are written.
                If UpdateLogECF(StringConnL, False, "", "", arzCOO, "S", True, False, False, False) Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            ' Only the message is shown. No Return follows, so the function ends with its default
            ' value, False.
            MsgBox(ex.Message)
        End Try
    End Function




#End Region

End Class
End Namespace
