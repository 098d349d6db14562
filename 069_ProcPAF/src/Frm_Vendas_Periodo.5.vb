' Writes the daily item-summary lines of the SPED fiscal file's block C (records C425 and C321)
' and prepares sales data before export by spreading surcharges and discounts and turning services
' into surcharges. Each record method builds an EXEC call to a stored procedure, loads the result
' into a DataSet through RetornaConsulta, and prints one pipe-terminated line per returned row to
' the open file number it receives. Each method also adds one per line to two ByRef counters: a
' running total for block C and one for its own record type. The store in _LojaSelecionada and the
' period in itemDataUm and itemDataDois are form state shared by several of these methods.
' Progress is reported through the ProgressTotal and ProgressItem events.
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.Configuracoes.Config
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports ProcPAF.Funcoes_Auxiliares
Imports DevExpress.XtraEditors
Imports ProcPAF.VarejoFacil
Imports System.Data.SqlClient
Imports Util
Imports Util.Conversoes

Imports VB = Microsoft.VisualBasic
Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

#Region "Criação do arquivo SPED MODELO 1"
    ''' <summary>
    ''' Writes the C425 lines for one ECF on one movement day, filtered by tax type and ICMS
    ''' totalizer. If the query fails, it returns without writing anything and leaves both counters
    ''' as they were.
    ''' </summary>
    Private Sub RegistroC425(ByVal intFile As Integer, ByRef itemRegC425T As Integer,
                            ByRef itemRegCT As Integer, ByVal DtMovimento As Date, ByRef TipoTributo As String, ByVal TotSTICMS As String, ByVal NumSerieEcf As String, ByVal NumEcf As String, ByVal CRZ As String)

        '══════════════════════════════════════════════════════════════════════════════════
        '                   bloco C - REGISTRO C425
        '
        'Nome	                Tipo	Tamanho	Decimal	Pai                     Separador de milhar
        'REG(02POS)	            C	            1       LECF
        'COD_ITEM(60POS)        C	            2       LECF                    O Código interno do prduto é formado por: Serie + NumeroEFC + DataCupomFiscal + NumeroCupomFiscal+ Produto
        'QTD (03POS)            N	17	        3       LECF                    Obs A quantidade é o total acumulado diario apresentado no mapa resumo
        'UNID(06POS)	        C	            4       LECF
        'VL_ITEM	            N	17	        2       LECF
        'CST_PIS	            C	2
        'QUANT_BC_PIS	        N	17	        3
        'ALIQ_PIS(percentual)   N	8	        4
        ' --------------------------------------------------------------------------------
        Dim ds As New DataSet
        Dim cmdStr As String
        Dim DtMovimentoIni As Date
        Dim DtMovimentoFim As Date

        DtMovimentoIni = DtMovimento
        ' The day range runs from the movement date to the next day; for example, a movement on
        ' the 10th gives 10th to 11th.
        DtMovimentoFim = DateAdd(DateInterval.Day, 1, DtMovimento)

        'Carrega Intervalo do COO
        '*********************************************************************************************************
        '''' Seleciona Menor COOIni e maior COOFim a partir de uma determinada DataMovimento
        '*********************************************************************************************************
        RetornaIntervaloCOODataMovimento(C_strCampo(NumSerieEcf), C_numCampo(NumEcf), C_numCampo(_LojaSelecionada), CRZ)

        ' The tax type is passed as text, so a decimal comma becomes a dot: "17,00" is sent as
        ' "17.00".
        TipoTributo = Replace(TipoTributo, ",", ".")

        Dim Reg As String
        Dim CodItem As String
        Dim Qtd As String
        Dim Unid As String
        Dim VL_item As String
        Dim VL_PIS As String
        Dim VL_COFINS As String
        Dim intRow As Integer

        'C425: RESUMO DE ITENS DO MOVIMENTO DIÁRIO (CÓDIGO 02 e 2D).
        cmdStr = "/******** REGISTRO C425: RESUMO DE ITENS DO MOVIMENTO DIÁRIO (CÓDIGO 02 e 2D). *******/"
        cmdStr = cmdStr & "EXEC [SPED_Retorna_C425] "
        cmdStr = cmdStr & C_dateCampo(DtMovimentoIni)
        cmdStr = cmdStr & "," & C_dateCampo(DtMovimentoFim)
        ' ComCLS.Retorno1 and Retorno2 are read here, after the RetornaIntervaloCOODataMovimento
        ' call above, and are passed unquoted as the third and fourth procedure arguments.
        cmdStr = cmdStr & "," & ComCLS.Retorno1
        cmdStr = cmdStr & "," & ComCLS.Retorno2
        cmdStr = cmdStr & "," & C_numCampo(_LojaSelecionada)
        cmdStr = cmdStr & "," & C_strCampo(TipoTributo)
        cmdStr = cmdStr & "," & C_strCampo(TotSTICMS)
        cmdStr = cmdStr & "," & C_strCampo(NumSerieEcf)
        cmdStr = cmdStr & "," & C_numCampo(NumEcf)
        ' TipoTributo is ByRef, so the caller gets it back empty once it has been placed in the
        ' command.
        TipoTributo = ""

        If ds IsNot Nothing Then ds.Dispose()

        ' A failed query ends the method here, so no C425 line is written and the counters are
        ' unchanged.
        If (Not RetornaConsulta(ds, ConexaoDados, cmdStr)) Then
            Exit Sub
        End If

        'Analitico de todas as serie/data/produto/valorunitario
        For intRow = 0 To ds.Tables(0).Rows.Count - 1

            ' Each field is cut to its EFD width: 4 for REG, 60 for COD_ITEM and 6 for UNID.
            ' Quantities keep 3 decimals and money values keep 2.
            Reg = StringConverteEFD("C425", "REG", "C425", 4)
            CodItem = StringConverteEFD("C425", "COD_ITEM", ds.Tables(0).Rows(intRow).Item("Código Item"), 60)
            Qtd = NumeroConverteEFD("C425", "QTD", ds.Tables(0).Rows(intRow).Item("Quantidade"), 0, True, False, 3)
            Unid = StringConverteEFD("C425", "UNID", ds.Tables(0).Rows(intRow).Item("Unidade"), 6)
            VL_item = NumeroConverteEFD("C425", "VL_ITEM", ds.Tables(0).Rows(intRow).Item("Valor Liquido"), 0, True, False, 2)
            VL_PIS = NumeroConverteEFD("C425", "VL_PIS", ds.Tables(0).Rows(intRow).Item("VL_PIS"), 0, True, False, 2)
            VL_COFINS = NumeroConverteEFD("C425", "VL_COFINS", ds.Tables(0).Rows(intRow).Item("VL_COFINS"), 0, True, False, 2)


            ' Both counters go up once per printed line, so after 5 rows each is 5 higher. The
            ' caller keeps the totals across calls because both are ByRef.
            itemRegCT = C_dblCampo(itemRegCT) + 1
            itemRegC425T += 1
            ' Fields are joined in record order, and the final "|" closes the line before the
            ' newline.
            Print(intFile, Reg & CodItem & Qtd & Unid & VL_item & VL_PIS & VL_COFINS & "|" & vbNewLine)

        Next

    End Sub

    ''' <summary>
    ''' Writes the C425 lines from a separate stored procedure. The day, tax type, totalizer and ECF
    ''' arguments it receives play no part in its query.
    ''' </summary>
    Private Sub RegistroC425Homologando(ByVal intFile As Integer, ByRef itemRegC425T As Integer, ByRef itemRegCT As Integer, ByVal DtMovimento As Date, ByRef TipoTributo As String, ByVal TotSTICMS As String, ByVal NumSerieEcf As String, ByVal NumEcf As String, ByVal CRZ As String)

        '══════════════════════════════════════════════════════════════════════════════════
        '                   bloco C - REGISTRO C425
        '
        'Nome	                Tipo	Tamanho	Decimal	Pai                     Separador de milhar
        'REG(02POS)	            C	            1       LECF
        'COD_ITEM(60POS)        C	            2       LECF                    O Código interno do prduto é formado por: Serie + NumeroEFC + DataCupomFiscal + NumeroCupomFiscal+ Produto
        'QTD (03POS)            N	17	        3       LECF                    Obs A quantidade é o total acumulado diario apresentado no mapa resumo
        'UNID(06POS)	        C	            4       LECF
        'VL_ITEM	            N	17	        2       LECF
        'CST_PIS	            C	2
        'QUANT_BC_PIS	        N	17	        3
        'ALIQ_PIS(percentual)   N	8	        4
        ' --------------------------------------------------------------------------------
        Dim ds As New DataSet
        Dim cmdStr As String

        TipoTributo = Replace(TipoTributo, ",", ".")

        Dim Reg As String
        Dim CodItem As String
        Dim Qtd As String
        Dim Unid As String
        Dim VL_item As String
        Dim VL_PIS As String
        Dim VL_COFINS As String
        Dim intRow As Integer

        'C425: RESUMO DE ITENS DO MOVIMENTO DIÁRIO (CÓDIGO 02 e 2D).
        cmdStr = "/******** REGISTRO C425: RESUMO DE ITENS DO MOVIMENTO DIÁRIO (CÓDIGO 02 e 2D). *******/"
        cmdStr = cmdStr & "EXEC [SPED_Retorna_C425_Homologando] "
        ' The query covers the whole period held in itemDataUm and itemDataDois for the selected
        ' store, not a single day.
        cmdStr = cmdStr & C_dateCampo(itemDataUm)
        cmdStr = cmdStr & "," & C_dateCampo(itemDataDois)
        cmdStr = cmdStr & "," & C_numCampo(_LojaSelecionada)
        TipoTributo = ""

        If ds IsNot Nothing Then ds.Dispose()

        If (Not RetornaConsulta(ds, ConexaoDados, cmdStr)) Then
            Exit Sub
        End If

        'COO->COOFim -> Retorno de todos os produtos ja somados pela serie, data, produto e valorunitario
        For intRow = 0 To ds.Tables(0).Rows.Count - 1

            Reg = StringConverteEFD("C425", "REG", "C425", 4)
            CodItem = StringConverteEFD("C425", "COD_ITEM", ds.Tables(0).Rows(intRow).Item("Código Item"), 60)
            Qtd = NumeroConverteEFD("C425", "QTD", ds.Tables(0).Rows(intRow).Item("Quantidade"), 0, True, False, 3)
            Unid = StringConverteEFD("C425", "UNID", ds.Tables(0).Rows(intRow).Item("Unidade"), 6)
            VL_item = NumeroConverteEFD("C425", "VL_ITEM", ds.Tables(0).Rows(intRow).Item("Valor Liquido"), 0, True, False, 2)
            VL_PIS = NumeroConverteEFD("C425", "VL_PIS", ds.Tables(0).Rows(intRow).Item("VL_PIS"), 0, True, False, 2)
            VL_COFINS = NumeroConverteEFD("C425", "VL_COFINS", ds.Tables(0).Rows(intRow).Item("VL_COFINS"), 0, True, False, 2)

            itemRegCT = C_dblCampo(itemRegCT) + 1
            itemRegC425T += 1
            Print(intFile, Reg & CodItem & Qtd & Unid & VL_item & VL_PIS & VL_COFINS & "|" & vbNewLine)

        Next

    End Sub

    ''' <summary>
    ''' Writes the C321 lines, the daily item summary of documents, for one day, COO range, CST,
    ''' CFOP and ICMS rate. It adds the discount, ICMS base and ICMS amount fields that C425 does
    ''' not have.
    ''' </summary>
    Private Sub RegistroC321(ByVal intFile As Integer, ByRef itemRegC321T As Integer, ByRef itemRegCT As Integer, ByVal DtMovimento As Date, ByRef COOIni As String, ByVal COOFim As String, ByRef CST As String, ByVal AliquotaICMS As String, ByVal CFOP As String)


        '══════════════════════════════════════════════════════════════════════════════════
        '                   bloco C - REGISTRO C321 (ECF)
        'Nome	                    Tipo	Tamanho Decimal	Pai
        'REG(02POS)	                C	        1       LECF                            setar "C321"
        'COD_ITEM(60POS)	        C	        2       LECF
        'BC_ICMS(14POS/18POS)	    C	        3       LECF    3
        'ALIQ_ICMS(04POS/07POS)     C	        4       LECF    2
        'QTD (03POS)	            C	        5       LECF    3
        'UNID(06POS)	            C	        6       LECF
        'VALOR_TOTALIZADOR(13POS)   C	        7       LECF    2
        ' --------------------------------------------------------------------------------

        Dim ds As New DataSet
        Dim cmdStr As String

        Dim Reg As String
        Dim CodItem As String
        Dim Qtd As String
        Dim Unid As String
        Dim VL_item As String
        Dim VL_desc As String
        Dim VL_BC_ICMS As String
        Dim VL_ICMS As String
        Dim VL_PIS As String
        Dim VL_COFINS As String
        Dim intRow As Integer

        'C321: RESUMO DIÁRIO DE ITENS DO DOCUMENTO FISCAL (CÓDIGO 02)
        cmdStr = "/******** REGISTRO C321: ITENS DO RESUMO DIÁRIO DOS DOCUMENTOS (CÓDIGO 02). *******/"
        cmdStr = cmdStr & "EXEC [SPED_Retorna_C321] "
        cmdStr = cmdStr & C_dateCampo(DtMovimento)
        cmdStr = cmdStr & "," & C_numCampo(_LojaSelecionada)
        ' The first and last COO bound the range of coupons whose items are summed by the
        ' procedure.
        cmdStr = cmdStr & "," & C_numCampo(COOIni)
        cmdStr = cmdStr & "," & C_numCampo(COOFim)
        cmdStr = cmdStr & "," & C_strCampo(CST)
        cmdStr = cmdStr & "," & C_numCampo(CFOP)
        cmdStr = cmdStr & "," & C_numCampo(AliquotaICMS)

        If ds IsNot Nothing Then ds.Dispose()

        If (Not RetornaConsulta(ds, ConexaoDados, cmdStr)) Then
            Exit Sub
        End If

        'MNCEDIT-117 Correcao calculo desconto
        For intRow = 0 To ds.Tables(0).Rows.Count - 1

            Reg = StringConverteEFD("C321", "REG", "C321", 4)
            CodItem = StringConverteEFD("C321", "COD_ITEM", ds.Tables(0).Rows(intRow).Item("Código Item"), 60)
            Qtd = NumeroConverteEFD("C321", "QTD", ds.Tables(0).Rows(intRow).Item("Quantidade"), 0, True, False, 3)
            Unid = StringConverteEFD("C321", "UNID", ds.Tables(0).Rows(intRow).Item("Unidade"), 6)
            VL_item = NumeroConverteEFD("C321", "VL_ITEM", ds.Tables(0).Rows(intRow).Item("Valor Liquido"), 0, True, False, 2)
            ' The discount is read from the "Valor Desc" column and written with 2 decimals right
            ' after the item value.
            VL_desc = NumeroConverteEFD("C321", "VL_DESC", ds.Tables(0).Rows(intRow).Item("Valor Desc"), 0, True, False, 2)
            VL_BC_ICMS = NumeroConverteEFD("C321", "VL_BC_ICMS", ds.Tables(0).Rows(intRow).Item("VL_BC_ICMS"), 0, True, False, 2)
            VL_ICMS = NumeroConverteEFD("C321", "VL_ICMS", ds.Tables(0).Rows(intRow).Item("VL_ICMS"), 0, True, False, 2)
            VL_PIS = NumeroConverteEFD("C321", "VL_PIS", ds.Tables(0).Rows(intRow).Item("VL_PIS"), 0, True, False, 2)
            VL_COFINS = NumeroConverteEFD("C321", "VL_COFINS", ds.Tables(0).Rows(intRow).Item("VL_COFINS"), 0, True, False, 2)

            itemRegCT = C_dblCampo(itemRegCT) + 1
            itemRegC321T += 1
            ' The field order here sets the C321 line layout: item, quantity, unit, value,
            ' discount, ICMS base, ICMS, PIS, COFINS.
            Print(intFile, Reg & CodItem & Qtd & Unid & VL_item & VL_desc & VL_BC_ICMS & VL_ICMS & VL_PIS & VL_COFINS & "|" & vbNewLine)

        Next


    End Sub
#End Region



    ''' <summary>
    ''' Returns the column's value as text, or "" when the row's table has no column with that name,
    ''' so callers can read optional columns without checking first.
    ''' </summary>
    Public Function RetornarValorCampo(drLinha As DataRow, campo As String) As String
        Dim retorno As String = ""

        If drLinha.Table.Columns.Contains(campo) Then
            ' A DBNull value also gives "" here, because DBNull.ToString returns an empty string.
            retorno = drLinha(campo).ToString
        End If

        Return retorno

    End Function

    ''' <summary>
    ''' Runs the surcharge and discount correction procedure once for each ECF serial and brand that
    ''' sold in the selected store during the period. Only SqlException is caught; any other
    ''' exception goes back to the caller.
    ''' </summary>
    Private Sub ExecutaProcAcrescimoDesconto()

        Dim cmdStr As String

        Dim DtSet As DataSet = New DataSet
        Dim DtSetAux As DataSet = New DataSet

        Dim rows As Integer

        Try


            ' The inner join keeps only serials that have an ECF Log entry inside the same period
            ' as their resume map.
            cmdStr = " SELECT DISTINCT(M.[Nº Serie ECF]) AS [Nº Serie ECF],[MARCA ECF] "
            cmdStr &= " FROM [Mapa Resumo] M INNER JOIN [ECF Log] E ON M.[Nº Serie ECF] = E.[Nº Serie ECF] AND E.[DATA MOVIMENTO] BETWEEN " & Data.banco(itemDataUm) & " AND " & Data.banco(itemDataDois)
            cmdStr &= " WHERE	M.[Data Movimento] BETWEEN " & Data.banco(itemDataUm) & " AND " & Data.banco(itemDataDois)
            cmdStr &= " AND	M.[Nº Loja] = " & Numero.banco(_LojaSelecionada)
            ' The same query runs on the LOCAL tables, and UNION merges both result sets, dropping
            ' any serial and brand pair that appears in both.
            cmdStr &= " UNION "
            cmdStr &= " SELECT DISTINCT(M.[Nº Serie ECF]) AS [Nº Serie ECF],[MARCA ECF] "
            cmdStr &= " FROM [Mapa Resumo LOCAL] M INNER JOIN [ECF Log LOCAL] E ON M.[Nº Serie ECF] = E.[Nº Serie ECF] AND E.[DATA MOVIMENTO] BETWEEN " & Data.banco(itemDataUm) & " AND " & Data.banco(itemDataDois)
            cmdStr &= " WHERE	M.[Data Movimento] BETWEEN " & Data.banco(itemDataUm) & " AND " & Data.banco(itemDataDois)
            cmdStr &= " AND	M.[Nº Loja] = " & Numero.banco(_LojaSelecionada)

            If DtSet IsNot Nothing Then DtSet.Dispose()
            RetornaConsulta(DtSet, ConexaoDados, cmdStr)
            ' The row count is kept as the denominator for the progress fraction. With no rows the
            ' loop below never runs, so no division by zero can happen.
            rows = DtSet.Tables(0).Rows.Count

            For intRow As Integer = 0 To DtSet.Tables(0).Rows.Count - 1
                ' The arguments are the store, the period start and end, the ECF serial and its
                ' brand.
                cmdStr = "Execute SPED_CORRIGE_ACRESCIMO_DESCONTO "
                cmdStr &= Numero.banco(_LojaSelecionada)
                cmdStr &= "," & Data.banco(itemDataUm)
                cmdStr &= "," & Data.banco(itemDataDois)
                cmdStr &= "," & Texto.banco(DtSet.Tables(0).Rows(intRow).Item("Nº Serie ECF"))
                cmdStr &= "," & Texto.banco(DtSet.Tables(0).Rows(intRow).Item("MARCA ECF"))
                If DtSetAux IsNot Nothing Then DtSetAux.Dispose()
                RetornaConsulta(DtSetAux, ConexaoDados, cmdStr)
                ' Progress is the fraction of ECFs done: with 4 ECFs it reports 0.25, 0.5, 0.75
                ' and 1.
                atualizarProgressItem((intRow + 1) / rows)
            Next
        Catch ex As SqlException

            ' The database message is shown to the user with type 3 and also written to the error
            ' log. ECFs after the failing one are not processed.
            ComCLS.MontaMsgBox(
                   "Ocorreu o seguinte erro ao corrigir os Descontos:: " & ex.Message,
                   3, paf_nome)
            ComCLS.cErro.GravaLogErro(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Raised with a step description and its percentage, for the overall progress of the
    ''' adjustments.
    ''' </summary>
    Public Event ProgressTotal As ProgressTotalEventHandler

    ''' <summary>
    ''' Raised with the completed fraction of the current step; the loop above sends values from 0
    ''' to 1.
    ''' </summary>
    Public Event ProgressItem As ProgressItemEventHandler

    ''' <summary>
    ''' Applies up to two optional adjustments, each switched on by its own configuration flag. The
    ''' rateio step uses the form's itemDataUm, itemDataDois and _LojaSelecionada, and the service
    ''' step uses dataInicio and dataFim with _LojaSelecionada.
    ''' </summary>
    Public Function AcertoAcrecimoDesconto(ByVal dataInicio As Date, ByVal dataFim As Date, ByVal loja As String) As Boolean
        If FazerRateioDeAcrescimoDesconto Then
            atualizarProgressTotal("Rateio de Acréscimo e Desconto", 0)
            ExecutaProcAcrescimoDesconto()
        End If
        ' Each time this runs, CriarProcedureServicoAcrescimo is called just before the procedure
        ' is executed for the period.
        If TransformarServicoEmAcrescimo Then
            ComCLS.CriarProcedureServicoAcrescimo()
            ComCLS.ExecutaProcedureServicoAcrescimo(C_Date(dataInicio), C_Date(dataFim), _LojaSelecionada)
        End If
        ' The result is True whether either step ran or not, and database errors in the rateio
        ' step are handled inside ExecutaProcAcrescimoDesconto.
        Return True


    End Function

    ''' <summary>
    ''' Handlers receive the completed fraction of the current step as a Decimal.
    ''' </summary>
    Public Delegate Sub ProgressItemEventHandler(ByVal percent As Decimal)

    ''' <summary>
    ''' Handlers receive the step's name and its starting percentage, which is 0 for the rateio
    ''' step.
    ''' </summary>
    Public Delegate Sub ProgressTotalEventHandler(ByVal message As String, ByVal percent As Decimal)

End Class
