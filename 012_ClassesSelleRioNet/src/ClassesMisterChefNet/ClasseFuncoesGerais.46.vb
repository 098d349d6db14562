' Builds, without running it, the SQL text that fetches one product's sale data for the store in
' ConfigLoja. When FrmVenda is "PedidoVenda" it assembles a SELECT that joins the ESTOQUE row with
' the TIPONF_CFOP row for the note type and the OlhoNoImpostoNova tax table, deriving CFOP, CST
' and CSOSN values and estimated tax amounts. Any other FrmVenda value gets a call to the
' EstoqueSelectProduto procedure instead.
Imports Util.Conversoes.Converters

Namespace ClassesMisterChefNet
Partial Public Class ClasseFuncoesGerais

#Region "Funções"

    ''' <summary>
    ''' tipoNota picks the TIPONF_CFOP row and qtde is the amount the tax percentages are applied
    ''' to; left at 0, every estimated tax comes out 0.
    ''' </summary>
    Private Function MontaQueryObterProdutoServico(ByVal codigoProduto As Integer, Optional ByVal tipoNota As Integer = 0, Optional ByVal qtde As Decimal = 0) As String
        Dim Query As String = ""
        If FrmVenda = "PedidoVenda" Then
            Query += " SELECT E.[CÓDIGO PRODUTO]"
            Query += "     ,E.[NOME PRODUTO]"
            ' PREÇO is the constant 1 here; the product's real price comes back in [Preço Venda].
            Query += "     ,1 AS PREÇO"
            Query += "     ,E.[IMPOSTO]"
            Query += "     ,E.[TRIBUTO]"
            Query += "     ,E.[UNIDADE]"
            Query += "     ,E.[COD_NCM]"
            ' For note type 1 the product's own CFOP_Venda wins when not NULL, otherwise TRIBUTO
            ' picks the note type's column ('F' COD_CFOP_SUBS, 'S' COD_CFOP_SERV, others
            ' COD_CFOP_TRIB); other note types always take COD_CFOP_TRIB.
            Query += "     ,CASE T.[ID_TIPO_NOTA]"
            Query += "         WHEN 1"
            Query += "             THEN CASE E.[TRIBUTO]"
            Query += " 		            WHEN 'F'"
            Query += " 			            THEN ISNULL(E.[CFOP_Venda], T.[COD_CFOP_SUBS])"
            Query += " 		            WHEN 'S'"
            Query += " 			            THEN ISNULL(E.[CFOP_Venda], T.[COD_CFOP_SERV])"
            Query += " 		            ELSE ISNULL(E.[CFOP_Venda], T.[COD_CFOP_TRIB])"
            Query += "     End"
            Query += "         ELSE T.[COD_CFOP_TRIB]"
            Query += "         END AS [CFOP_Venda]"
            ' Same rule as CFOP_Venda, but NULLIF makes a blank product CFOP fall back too,
            ' whereas CFOP_Venda keeps an empty string.
            Query += "     ,CASE T.[id_tipo_nota]"
            Query += "         WHEN 1"
            Query += "             THEN CASE E.[tributo]"
            Query += " 		            WHEN 'F'"
            Query += " 			            THEN Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_subs])"
            Query += " 		            WHEN 'S'"
            Query += " 			            THEN Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_serv])"
            Query += " 		            ELSE Isnull(NULLIF(E.[cfop_venda], ''), T.[cod_cfop_trib])"
            Query += "     End"
            Query += "         ELSE T.[cod_cfop_trib]"
            Query += "         END AS [CFOP]"
            ' For note type 1: product code, else note type code, else a literal by TRIBUTO ('T'
            ' or 'S' 000, 'I' 040, 'F' 060, 'N' 041); any other TRIBUTO has no branch and yields
            ' NULL. Otherwise Tributado = 1 uses the product code, else the note type code, both
            ' defaulting to '0'.
            Query += "     ,CASE T.[id_tipo_nota]"
            Query += "         WHEN 1"
            Query += "             THEN CASE E.[tributo]"
            Query += " 		            WHEN 'T'"
            Query += " 			            THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000'))"
            Query += " 		            WHEN 'I'"
            Query += " 			            THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '040'))"
            Query += " 		            WHEN 'F'"
            Query += " 			            THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '060'))"
            Query += " 		            WHEN 'N'"
            Query += " 			            THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '041'))"
            Query += " 		            WHEN 'S'"
            Query += " 			            THEN Isnull(NULLIF(E.[cst_csosn_venda], ''), Isnull(NULLIF(T.[cod_cst], ''), '000'))"
            Query += "     End"
            Query += "         ELSE CASE T.[Tributado]"
            Query += " 	            WHEN 1"
            Query += " 		            THEN Isnull(E.[cst_csosn_venda], '0')"
            Query += " 	            ELSE Isnull(T.[COD_CST], '0')"
            Query += "     End"
            Query += "         END AS cst_csosn_venda"
            ' The CSOSN flag follows whichever row supplied a non-blank CST in note type 1
            ' (product first, then note type), else bit 0.
            Query += "     ,CASE T.[id_tipo_nota]"
            Query += "         WHEN 1"
            Query += "             THEN CASE "
            Query += " 		            WHEN NULLIF(E.[cst_csosn_venda], '') IS NOT NULL"
            Query += " 			            THEN E.[csosn]"
            Query += " 		            WHEN NULLIF(T.[cod_cst], '') <> ''"
            Query += " 			            THEN T.[csosn]"
            Query += " 		            ELSE CONVERT(BIT, 0)"
            Query += "     End"
            Query += "         ELSE CASE T.[Tributado]"
            Query += " 	            WHEN 1"
            Query += " 		            THEN Isnull(E.[CSOSN], 0)"
            Query += " 	            ELSE Isnull(T.[CSOSN], 0)"
            Query += "     End"
            Query += "         END AS CSOSN"
            Query += "     ,E.[Preço Venda]"
            Query += "     ,E.[COD_NCM]"
            ' COALESCE keeps the PIS and COFINS columns non-NULL: 0 for numbers, '' for text.
            Query += "     ,COALESCE(E.[PIS_valor], 0) AS [PIS_valor]"
            Query += "     ,COALESCE(E.[PIS], 0) AS [PIS]"
            Query += "     ,COALESCE(E.[PIS_Tipo_Calculo], '') AS [PIS_Tipo_Calculo]"
            Query += "     ,COALESCE(E.[CST_PIS], '') AS [CST_PIS]"
            Query += "     ,COALESCE(E.[TIPO_ITEM], '') AS [TIPO_ITEM]"
            Query += "     ,COALESCE(E.[CST_COFINS], '') AS [CST_COFINS]"
            Query += "     ,COALESCE(E.[COFINS_TIPO_CALCULO], '') AS [COFINS_TIPO_CALCULO]"
            Query += "     ,COALESCE(E.[COFINS_VALOR], 0) AS [COFINS_VALOR]"
            Query += "     ,COALESCE(E.[COFINS], 0) AS [COFINS]"
            Query += "     ,COALESCE(E.[PER_REDUCAO_BC_ICMS], 0) AS [PER_REDUCAO_BC_ICMS]"
            Query += "     ,E.BC_ICMSST_Entrada"
            Query += "     ,E.Valor_ICMSST_Entrada"
            Query += "     ,E.Cod_Fornecedor_ST"
            Query += "     ,E.NF_Fornec_ST"
            Query += "     ,E.Serie_NF_ST"
            ' A CST starting with a digit other than 0, 3, 4 or 5 uses the ImportadosFederal rate,
            ' otherwise NacionalFederal; e.g. qtde 200 at rate 15 gives ROUND(200 * 0.15, 2) =
            ' 30.00.
            Query += "    ,ROUND((" + crtNumero(CStr(qtde)) + ") * (CASE WHEN SUBSTRING(ISNULL(CONVERT(VARCHAR, ISNULL(e.[CST], '0')), '0'), 1, 1) NOT IN ('0','3','4','5') THEN o.ImportadosFederal ELSE o.NacionalFederal END / 100), 2) AS ValorTributosFederais"
            Query += "    ,ROUND((" + crtNumero(CStr(qtde)) + ") * (o.Estadual / 100), 2) AS ValorTributosEstaduais"
            Query += "    ,ROUND((" + crtNumero(CStr(qtde)) + ") * (o.Municipal / 100), 2) AS ValorTributosMunicipais"
            Query += "    ,o.Chave"
            Query += "    ,o.Fonte"
            Query += "	  FROM ESTOQUE     E "
            ' The join ties only to the tipoNota value, not to E, so with no matching note type
            ' row the query returns nothing.
            Query += " INNER JOIN TIPONF_CFOP T ON ID_TIPO_NOTA = " + tipoNota.ToString()
            ' A NULL NCM is matched as 0, only rows with EX NULL or 0 count, and without a match
            ' the o columns and tax amounts come back NULL.
            Query += " LEFT JOIN [OlhoNoImpostoNova] o ON ISNULL(E.[COD_NCM], 0) = O.CODIGO AND ISNULL(o.[EX],0) = 0"
            Query += "	 WHERE E.[CÓDIGO PRODUTO] = " + codigoProduto.ToString()
            Query += "	   AND E.[LOJA]           = " + ConfigLoja.ToString()
        Else
            ' Product code and store are passed as the procedure's two arguments.
            Query = "EstoqueSelectProduto " & codigoProduto & "," & ConfigLoja
        End If
        Return Query
    End Function

#End Region

End Class
End Namespace
