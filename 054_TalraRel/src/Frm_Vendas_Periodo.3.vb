' Writes the C321 records of the EFD ICMS file for one movement day, one COO range and one tax
' situation. It builds a single SQL statement over the ECF item and document log tables and their
' local copies, with a tax-type filter chosen from the CST, then groups the sold items. Each
' resulting row becomes one pipe-delimited line printed to an already open file number. The
' caller-owned counters are incremented per line so totals can be written later.
Imports FuncoesDados.UsarCLS
Imports Fidelidade.FuncoesFidelidade
Imports ProcPAF.ProcPAF

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

#Region "Registros EFD ICMS"

#Region "Regsitro C321"
    ''' <summary>
    ''' Takes an open VB file number, two counters passed by reference, the day, the COO bounds, the
    ''' CST and the ICMS rate. It writes zero or more lines and changes only the file and the two
    ''' counters.
    ''' </summary>
    Private Function RegistroC321(ByVal intFile As Integer, ByRef itemRegC321T As Integer, ByRef itemRegCT As Integer, ByVal DtMovimento As Date, ByRef COOIni As String, ByVal COOFim As String, ByRef CST As String, ByVal AliquotaICMS As String)

        ' Turns the rate into two-decimal text with a dot so it can go into SQL, e.g. "18" becomes
        ' "18.00" under a comma culture. A non-numeric rate makes CDbl throw before any query
        ' runs.
        AliquotaICMS = Replace(Format(CDbl(AliquotaICMS), "0.00"), ",", ".")

        Dim instrucao As String
        Dim dsRetorno As DataSet
        Dim X As Integer

        Dim Registro, Cod_Item, Qtd, Unidade, Vl_Item, Vl_Desc, Vl_BC_ICMS, Vl_ICMS, Vl_PIS, Vl_CofinS As String

        instrucao = "SELECT "
        instrucao = instrucao & "		[Código Item],"
        instrucao = instrucao & "		SUM([Quantidade]) AS [Quantidade],"
        instrucao = instrucao & "		[Unidade],"
        instrucao = instrucao & "		CASE "
        ' Net item value is the gross value minus its proportional share of the document-level
        ' discount. For example, 2 × 10.00 = 20.00 on a document subtotal of 100.00 with 5.00
        ' discount gives a share of 5 × 20 / 100 = 1.00, so 19.00. CONVERT style 0 rounds money to
        ' two decimals. A result of zero is replaced by 0.01 so the line never carries a zero item
        ' value.
        instrucao = instrucao & "		WHEN	CAST(CAST(CONVERT(varchar, CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento]))) AS [MONEY]), 0) AS varchar)  AS [MONEY]) = 0 "
        instrucao = instrucao & "			THEN CAST(0.01 AS [MONEY]) "
        instrucao = instrucao & "		ELSE "
        instrucao = instrucao & "			CAST(CAST(CONVERT(varchar, CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento]))) AS [MONEY]), 0) AS varchar)  AS [MONEY]) "
        instrucao = instrucao & "		END AS [Valor Liquido],"
        ' Gross minus net, so this is the rounded discount share itself, 1.00 in the example
        ' above.
        instrucao = instrucao & "		CAST(CAST(CONVERT(varchar,CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])- (SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento])))) AS [MONEY]) , 0) AS varchar)  AS [MONEY])  AS [Valor Desc],"
        instrucao = instrucao & "		CASE "
        ' For these CST values the ICMS base and tax are written as zero. Otherwise the base
        ' equals the net value and the tax is net × rate / 100, e.g. 19.00 × 18 / 100 = 3.42.
        instrucao = instrucao & "		WHEN	[CST] IN ( 30, 40, 41, 50, 60 ) THEN 0 "
        instrucao = instrucao & "		ELSE "
        instrucao = instrucao & "			CAST(CAST(CONVERT(varchar, CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento]))) AS [MONEY]), 0) AS varchar)  AS [MONEY]) "
        instrucao = instrucao & "		END AS [VL_BC_ICMS],	"
        instrucao = instrucao & "		CASE	"
        instrucao = instrucao & "		WHEN [CST] IN ( 30, 40, 41, 50, 60 ) THEN 0"
        instrucao = instrucao & "		ELSE CAST(CAST(CONVERT(varchar, CAST(SUM(([Quantidade]*[Valor Liquido])-([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento])))*([Aliquota]/100) AS [MONEY]), 0) AS varchar)  AS [MONEY]) "
        instrucao = instrucao & "		END AS [VL_ICMS]"
        instrucao = instrucao & "	FROM "
        instrucao = instrucao & "		("
        instrucao = instrucao & "		SELECT	i.[Código Item],"
        instrucao = instrucao & "				i.[Quantidade],"
        instrucao = instrucao & "				i.[Unidade],"
        instrucao = instrucao & "				i.[VALOR LIQUIDO],"
        instrucao = instrucao & "				e.[Desconto subtotal],"
        instrucao = instrucao & "				e.[Subtotal Documento],"
        instrucao = instrucao & "				i.[CST],"
        instrucao = instrucao & "				i.[Aliquota]"
        instrucao = instrucao & "		FROM	[ECF ITEM LOG] i,"
        instrucao = instrucao & "				[ECF LOG] e"
        ' Items are joined to their document by COO and movement day. Only confirmed,
        ' non-cancelled items of non-cancelled documents with a positive total in the configured
        ' store are included.
        instrucao = instrucao & "		WHERE	i.[CNFM] = 1"
        instrucao = instrucao & "				AND i.[Nº Loja] = " & C_numCampo(ConfigLoja, False)
        instrucao = instrucao & "				AND i.[Cancelado] = 'N'"
        instrucao = instrucao & "				AND e.[Cancelado] = 'N'"
        instrucao = instrucao & "				AND e.[Total Documento] > 0"
        instrucao = instrucao & "				AND i.coo = e.coo"
        instrucao = instrucao & "				AND i.[COO] >= " & C_numCampo(COOIni, False)
        instrucao = instrucao & "				AND i.[COO] <= " & C_numCampo(COOFim, False)
        instrucao = instrucao & "				AND e.[Data Movimento] = " & C_dateCampo(DtMovimento)
        instrucao = instrucao & "				AND e.[Data Movimento] = i.[Data Movimento]"
        ' The CST picks the tax code. "000" matches taxed items whose code plus rate text equals
        ' 'T18.00', "060" uses F, "040" uses I, and "041" or "051" use N. Any other CST uses X.
        If CST = "000" And AliquotaICMS <> "" Then
            instrucao = instrucao & "   AND TRIBUTO + CONVERT(VARCHAR, ALIQUOTA) = 'T" & AliquotaICMS & "'"
        ElseIf CST = "060" Then
            instrucao = instrucao & "   AND TRIBUTO = 'F'"
        ElseIf CST = "040" Then
            instrucao = instrucao & "   AND TRIBUTO = 'I'"
        ElseIf CST = "041" Or CST = "051" Then
            instrucao = instrucao & "   AND TRIBUTO = 'N'"
        Else
            instrucao = instrucao & "   AND TRIBUTO = 'X'"
        End If

        ' The second branch repeats the same filters on the local tables. UNION ALL keeps every
        ' row from both sides without removing duplicates before they are summed.
        instrucao = instrucao & "	UNION ALL"
        instrucao = instrucao & "		SELECT	i.[Código Item],"
        instrucao = instrucao & "				i.[Quantidade],"
        instrucao = instrucao & "				i.[Unidade],"
        instrucao = instrucao & "				i.[VALOR LIQUIDO],"
        instrucao = instrucao & "				e.[Desconto subtotal],"
        instrucao = instrucao & "				e.[Subtotal Documento],"
        instrucao = instrucao & "				i.[CST],"
        instrucao = instrucao & "				i.[Aliquota]"
        instrucao = instrucao & "		FROM	[ECF ITEM LOG LOCAL] i,"
        instrucao = instrucao & "				[ECF LOG LOCAL] e"
        instrucao = instrucao & "		WHERE	i.[CNFM] = 1"
        instrucao = instrucao & "				AND i.[Nº Loja] = " & C_numCampo(ConfigLoja, False)
        instrucao = instrucao & "				AND i.[Cancelado] = 'N'"
        instrucao = instrucao & "				AND e.[Cancelado] = 'N'"
        instrucao = instrucao & "				AND e.[Total Documento] > 0"
        instrucao = instrucao & "				AND i.coo = e.coo"
        instrucao = instrucao & "				AND i.[COO] >= " & C_numCampo(COOIni, False)
        instrucao = instrucao & "				AND i.[COO] <= " & C_numCampo(COOFim, False)
        instrucao = instrucao & "				AND e.[Data Movimento] = " & C_dateCampo(DtMovimento)
        instrucao = instrucao & "				AND e.[Data Movimento] = i.[Data Movimento]"

        ' Must stay identical to the filter of the first branch so both table sets are selected
        ' the same way.
        If CST = "000" And AliquotaICMS <> "" Then
            instrucao = instrucao & "   AND TRIBUTO + CONVERT(VARCHAR, ALIQUOTA) = 'T" & AliquotaICMS & "'"
        ElseIf CST = "060" Then
            instrucao = instrucao & "   AND TRIBUTO = 'F'"
        ElseIf CST = "040" Then
            instrucao = instrucao & "   AND TRIBUTO = 'I'"
        ElseIf CST = "041" Or CST = "051" Then
            instrucao = instrucao & "   AND TRIBUTO = 'N'"
        Else
            instrucao = instrucao & "   AND TRIBUTO = 'X'"
        End If

        instrucao = instrucao & "	)"
        instrucao = instrucao & "	AS [Tmp] "
        ' One output line per item code, unit, CST and rate, sorted by item code.
        instrucao = instrucao & "	GROUP BY"
        instrucao = instrucao & "		[Código Item],"
        instrucao = instrucao & "		[Unidade],"
        instrucao = instrucao & "		[CST],"
        instrucao = instrucao & "		[Aliquota]"
        instrucao = instrucao & "	ORDER BY [Código Item]"

        AliquotaICMS = ""

        If Not dsRetorno Is Nothing Then dsRetorno.Dispose()
        ' When the query fails, nothing is printed and the counters stay unchanged.
        If FuncoesDados.RetornaConsulta(dsRetorno, ConexaoDados, instrucao, False) Then
            For X = 0 To dsRetorno.Tables(0).Rows.Count - 1

                ' Each field is formatted by the EFD helpers with its register, field name, value
                ' and maximum size. Quantity uses three decimals and monetary values use two.
                Registro = StringConverteEFD("C321", "REG", "C321", 4, False, False)
                Cod_Item = StringConverteEFD("C321", "COD_ITEM", dsRetorno.Tables(0).Rows(X).Item("Código Item"), 60, False, False)
                Qtd = NumeroConverteEFD("C321", "QTD", dsRetorno.Tables(0).Rows(X).Item("Quantidade"), 0, True, False, 3)
                Unidade = StringConverteEFD("C321", "UNID", dsRetorno.Tables(0).Rows(X).Item("Unidade"), 6, False, False)
                Vl_Item = NumeroConverteEFD("C321", "VL_ITEM", dsRetorno.Tables(0).Rows(X).Item("Valor Liquido"), 0, True, False, 2)
                Vl_Desc = NumeroConverteEFD("C321", "VL_DESC", dsRetorno.Tables(0).Rows(X).Item("Valor Desc"), 0, True, False, 2)
                Vl_BC_ICMS = NumeroConverteEFD("C321", "VL_BC_ICMS", dsRetorno.Tables(0).Rows(X).Item("VL_BC_ICMS"), 0, True, False, 2)
                Vl_ICMS = NumeroConverteEFD("C321", "VL_ICMS", dsRetorno.Tables(0).Rows(X).Item("VL_ICMS"), 0, True, False, 2)
                ' PIS and COFINS are always written as zero in this register.
                Vl_PIS = NumeroConverteEFD("C321", "VL_PIS", 0, 0, True, False, 2)
                Vl_CofinS = NumeroConverteEFD("C321", "VL_COFINS", 0, 0, True, False, 2)

                ' itemRegCT counts all lines written to the file, and itemRegC321T counts only
                ' C321 lines. Both are by reference, so they accumulate across repeated calls.
                itemRegCT = FuncoesDados.C_dblCampo(itemRegCT) + 1
                itemRegC321T += 1

                ' The trailing pipe closes the record before the line break.
                Print(intFile, Registro & Cod_Item & Qtd & Unidade & Vl_Item & Vl_Desc & Vl_BC_ICMS & Vl_ICMS & Vl_PIS & Vl_CofinS & "|" & vbNewLine)

            Next
        End If

    End Function
#End Region

#End Region

End Class
