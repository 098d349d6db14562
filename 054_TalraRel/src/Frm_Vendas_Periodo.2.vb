' Reads ECF movement from the database and shapes it for tax-report records: two query methods
' return tables named after registers C460 and C470, and RegistroC425 writes lines ending in | to
' an open file. There are also small lookups for a municipality code, a layout version and a
' conditional tax base. Each report query unions a main table with its Local twin, so both halves
' must carry the same filters. RegistroC425 first calls RetornaIntervaloCOODataMovimento, which
' leaves a COO range in UsarCLS.Retorno1 and Retorno2, and its item queries then read that shared
' range. RegistroC470 takes its dates from the itemDataUm and itemDataDois fields, which must be
' set before it runs.
Imports System.Timers
Imports Util.Data
Imports Microsoft.VisualBasic.DateAndTime
Imports MenuPAF



Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Start and end of the date range read by RegistroC470; itemDataDois must be text CDate can
    ''' parse, because that method converts it outside any Try.
    ''' </summary>
    Private itemDataUm As String
    Private itemDataDois As String
    Dim itemGera10 As Boolean = True
    Dim itemGera11 As Boolean = True
    Dim itemGera50 As Boolean = True
    Dim itemGera54 As Boolean = True
    Dim itemGera60 As Boolean = True
    Dim itemGera60M As Boolean = True
    Dim itemGera60A As Boolean = True
    Dim itemGera60D As Boolean = True
    Dim itemGera60I As Boolean = True
    Dim itemGera60R As Boolean = True
    Dim itemGera61 As Boolean = True
    Dim itemGera61R As Boolean = True
    Dim itemGera75 As Boolean = True

    ''' <summary>
    ''' Finds the movement date of the first reduction, in date order, whose COO reaches the given
    ''' COO, among reductions of one ECF and store between dataInicio and the day after dataFim.
    ''' </summary>
    Private Function RetornaDataMovimento(ByVal COO As Integer, ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal dataInicio As String, ByVal dataFim As String) As Date
        Try
            Dim SQL As String
            SQL = "SELECT 	R.[Data Movimento],R.[Nº ECF], R.[CRZ], R.[COO] "
            SQL = SQL & "FROM 	[Mapa Resumo] R "
            SQL = SQL & "WHERE 	R.[Nº Serie ECF] = '" & Replace(numSerieECF, "'", "''") & " ' "
            SQL = SQL & "AND R.[Nº ECF] = " & numECF.ToString
            SQL = SQL & " AND R.[Nº Loja] = " & numLoja
            SQL = SQL & " AND R.[Data Movimento] >= '" & Util.Data.formato(dataInicio, False, True, False) & "'"
            ' The upper bound is moved one day past dataFim so reductions on the end day are
            ' included; CDate throws on unparseable text, which lands in the Catch.
            SQL = SQL & " AND R.[Data Movimento] <= '" & Util.Data.formato(DateAdd(DateInterval.Day, 1, CDate(dataFim)).ToString, False, True, False) & "'"
            SQL = SQL & " ORDER BY 	R.[Data Movimento]"

            Dim DS As DataSet

            If FuncoesDados.RetornaConsulta(DS, FuncoesDados.UsarCLS.ConexaoDados, SQL, False) = False Then 'Conexao ADO.NET
                Exit Function
            End If
            Dim COOAtual As Integer = 0
            Dim DataAtual As Date

            ' Each pass tests the row loaded on the previous pass, then loads the current one; the
            ' first pass loads and tests row 0. Example with COOs 100, 250 and 400 and COO 200:
            ' 100 fails, then 250 passes on the third pass and its date is returned. With COO 300
            ' nothing passes inside the loop.
            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
                If COOAtual = 0 Then
                    COOAtual = DS.Tables(0).Rows(i).Item("COO")
                    DataAtual = DS.Tables(0).Rows(i).Item("Data Movimento")
                End If
                If COOAtual >= COO Then
                    Return DataAtual
                End If
                COOAtual = DS.Tables(0).Rows(i).Item("COO")
                DataAtual = DS.Tables(0).Rows(i).Item("Data Movimento")
            Next
            ' The loop loads the last row but never tests it, so it is checked here; with COO 300
            ' in the example above the 400 row's date is returned. With no rows COOAtual stays 0
            ' and the default date results.
            If COOAtual <> 0 AndAlso COOAtual >= COO Then
                Return DataAtual
            End If
            ' "Not found", a failed query and an exception all give the default Date; an
            ' exception also shows its message.
            Return Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Finds the COO range of the last reductions up to CRZ and leaves it in UsarCLS.Retorno1 and
    ''' Retorno2 for RegistroC425. Returns "1" on success and Nothing when the query fails or
    ''' throws, which is what the caller tests.
    ''' </summary>
    Private Function RetornaIntervaloCOODataMovimento(ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal CRZ As String) As String
        Try
            Dim SQL As String = ""

            SQL = SQL & "SELECT TOP 2 R.COO " & vbNewLine
            SQL = SQL & "FROM   [Mapa Resumo] R " & vbNewLine
            ' numSerieECF is inserted unquoted, so the caller must pass it already formatted as a
            ' SQL literal, as RegistroC425 does through C_strCampo.
            SQL = SQL & "WHERE  R.[Nº Serie ECF] = " & numSerieECF & vbNewLine
            SQL = SQL & "       AND R.[Nº ECF] = " & numECF.ToString & vbNewLine
            SQL = SQL & "       AND R.[Nº Loja] = " & numLoja & vbNewLine

            ' Window of up to eleven reductions ending at CRZ: CRZ 15 searches CRZ 5 to 15, while
            ' CRZ 8 starts at 0 so the bound never goes negative. A non-numeric CRZ makes CInt
            ' throw into the Catch.
            If CInt(CRZ) > 10 Then
                SQL = SQL & "       AND R.CRZ >= " & (CInt(CRZ) - 10).ToString & vbNewLine
            Else
                SQL = SQL & "       AND R.CRZ >= 0" & vbNewLine
            End If

            SQL = SQL & "       AND R.CRZ <= " & CRZ & vbNewLine
            ' Highest COO first, so TOP 2 keeps the two largest COOs in the window.
            SQL = SQL & "ORDER  BY R.COO DESC "

            Dim DS As DataSet

            If FuncoesDados.RetornaConsulta(DS, FuncoesDados.UsarCLS.ConexaoDados, SQL, False) = False Then
                Exit Function
            End If

            ' Retorno2 gets the highest COO in the window and Retorno1 the next one down, or 0
            ' when only one reduction is found. With no rows, the row access throws, the error is
            ' shown and both shared values are left unchanged.
            If DS.Tables(0).Rows.Count = 1 Then
                FuncoesDados.UsarCLS.Retorno1 = 0
            Else
                FuncoesDados.UsarCLS.Retorno1 = DS.Tables(0).Rows(1).Item("COO")
            End If

            FuncoesDados.UsarCLS.Retorno2 = DS.Tables(0).Rows(0).Item("COO")

            Return 1
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Looks up the IBGE code for a municipality name, taking the first matching row. No match or a
    ''' failed query returns Nothing, which the Long return type turns into 0. There is no Try here,
    ''' so exceptions raised in this method reach the caller.
    ''' </summary>
    Private Function CodigoMunicipio(ByVal NomeMunicipio) As Long
        Dim SQL As String = _
            "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " & _
                FuncoesDados.UsarCLS.C_strCampo(NomeMunicipio, False, 1, False)

        Dim DS As DataSet
        If (RetornaConsulta(DS, UsarCLS.ConexaoDados, SQL, False)) Then
            If (DS.Tables(0).Rows.Count > 0) Then
                Return DS.Tables(0).Rows(0).Item("CODIGO IBGE")
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Passes Calculo through only when Tributo matches Esperado ignoring case and surrounding
    ''' spaces, otherwise returns "0"; for example Tributo " t " against Esperado "T" returns
    ''' Calculo.
    ''' </summary>
    Private Function BaseCalculoEFD(ByVal Tributo As String, ByVal Calculo As String, ByVal Esperado As String) As String
        Dim Retorno As String
        Retorno = "0"

        Try
            If UCase(Trim(Tributo)) = UCase(Trim(Esperado)) Then
                Retorno = Calculo
            Else
                Retorno = "0"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return Retorno
    End Function

    ''' <summary>
    ''' Maps the year of DataGeracao to a layout code: 2009 gives "002", 2010 gives "003", 2011 or
    ''' later "004". Years before 2009 and values that are not dates fall through and return
    ''' Nothing.
    ''' </summary>
    Private Function VersaoLayoutEFD(ByVal DataGeracao) As String
        If IsDate(DataGeracao) Then
            Dim Ano As Integer = DateAndTime.Year(DataGeracao)
            Select Case Ano
                Case 2009
                    Return "002"
                Case 2010
                    Return "003"
                Case Is >= 2011
                    Return "004"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Returns the fiscal documents of the configured store with movement from DTINI to the day
    ''' after DTFIM, from ECF Log and ECF Log Local together, ordered by COO; returns Nothing when
    ''' the query fails.
    ''' </summary>
    Private Function RegistroC460(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable
        Dim SQL As String
        Dim DS As DataSet
        Dim Campos As String
        Dim Where As String

        Campos = " I.[COO],"
        Campos = Campos & " I.[Data Movimento],"
        Campos = Campos & " I.[Data/Hora Emissao],"
        Campos = Campos & " I.[Subtotal Documento],"
        Campos = Campos & " I.[CPF/CNPJ],"
        Campos = Campos & " I.[Cancelado],"
        Campos = Campos & " I.[Desconto Subtotal],"
        Campos = Campos & " I.[Nº Serie ECF],"
        Campos = Campos & " I.[Nº ECF],"
        Campos = Campos & " I.[Nº Loja],"
        Campos = Campos & " I.[Total Documento],"
        Campos = Campos & " I.[CCF]"

        ' Where starts as Nothing, which concatenates as empty text. The same condition goes into
        ' both halves of the UNION ALL, so it may only use columns under the alias I. BETWEEN
        ' includes both ends, and DTFIM is pushed forward one day so the whole last day is
        ' covered.
        Where = Where & " I.[Data Movimento] BETWEEN " & FuncoesDados.UsarCLS.C_dateCampo(DTINI) & " AND " & FuncoesDados.UsarCLS.C_dateCampo(DateAdd(DateInterval.Day, 1, DTFIM))
        Where = Where & " AND I.[Nº Loja] = " & FuncoesDados.UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
        Where = Where & " AND I.[Cupom Fiscal] = 1" 'Apenas documentos fiscais

        SQL = "SELECT "
        SQL = SQL & "	[Tmp].* "
        SQL = SQL & "FROM "
        SQL = SQL & "	( "
        SQL = SQL & "    SELECT "
        SQL = SQL & Campos
        SQL = SQL & "   FROM "
        SQL = SQL & "	    [ECF Log] I "
        SQL = SQL & "   WHERE "
        SQL = SQL & Where
        SQL = SQL & " UNION ALL "
        SQL = SQL & "    SELECT "
        SQL = SQL & Campos
        SQL = SQL & "   FROM "
        SQL = SQL & "	    [ECF Log Local] I "
        SQL = SQL & "   WHERE "
        SQL = SQL & Where
        SQL = SQL & "	) "
        SQL = SQL & "as "
        SQL = SQL & "	[Tmp] "
        SQL = SQL & "ORDER BY "
        SQL = SQL & "	[Tmp].[COO] "

        If FuncoesDados.RetornaConsulta(DS, FuncoesDados.UsarCLS.ConexaoDados, SQL, False) = True Then
            Return DS.Tables(0)
        End If
    End Function

    ''' <summary>
    ''' Returns non-cancelled items grouped by item, tax data, ECF, date, store, COO, CCF and unit,
    ''' with quantities and value summed over ECF Item Log and ECF Item Log Local. The range comes
    ''' from itemDataUm and itemDataDois; Nothing is returned when the query fails.
    ''' </summary>
    Private Function RegistroC470(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable
        Dim SQL As String
        Dim Campos As String
        Dim CamposSemAlias As String
        Dim DS As DataSet

        ' CamposSemAlias is the select list with aggregates and Campos the matching GROUP BY list;
        ' any plain column added to one must be added to the other, or the query is rejected.
        CamposSemAlias = " [Código Item], "
        CamposSemAlias = CamposSemAlias & " SUM([Quantidade]) as [Quantidade], "
        CamposSemAlias = CamposSemAlias & " SUM([Quantidade Cancelada]) as [Quantidade Cancelada], "
        CamposSemAlias = CamposSemAlias & " [CST], "
        CamposSemAlias = CamposSemAlias & " [CFOP], "
        CamposSemAlias = CamposSemAlias & " [Aliquota], "
        CamposSemAlias = CamposSemAlias & " [Nº ECF], "
        CamposSemAlias = CamposSemAlias & " [Nº Serie ECF], "
        CamposSemAlias = CamposSemAlias & " [Data Movimento], "
        CamposSemAlias = CamposSemAlias & " [Nº Loja], "
        CamposSemAlias = CamposSemAlias & " [COO], "
        CamposSemAlias = CamposSemAlias & " [CCF], "
        CamposSemAlias = CamposSemAlias & " [Unidade] "

        Campos = " [Código Item], "
        Campos = Campos & " [CST], "
        Campos = Campos & " [CFOP], "
        Campos = Campos & " [ALIQUOTA], "
        Campos = Campos & " [Nº ECF], "
        Campos = Campos & " [Nº SERIE ECF], "
        Campos = Campos & " [DATA MOVIMENTO], "
        Campos = Campos & " [Nº LOJA], "
        Campos = Campos & " [COO], "
        Campos = Campos & " [CCF], "
        Campos = Campos & " [Unidade] "

        SQL = "SELECT "
        ' The outer query sums the per-table results again, so a key found in both tables becomes
        ' one row: values 10.00 and 5.50 for the same key give 15.50.
        SQL = SQL & "   CAST(SUM([Valor]) as [money]) as [Valor], "
        SQL = SQL & CamposSemAlias
        SQL = SQL & "FROM "
        SQL = SQL & "	( "
        SQL = SQL & "	SELECT "
        ' Valor is quantity times unit price summed per group: 3 units at 2.50 and 1 at 4.00 in
        ' one group give 11.50.
        SQL = SQL & "       CAST(SUM([Quantidade] * [Valor Unitario]) as [money]) as [Valor], "
        SQL = SQL & CamposSemAlias
        SQL = SQL & "	FROM "
        SQL = SQL & "		[ECF Item Log] "
        SQL = SQL & "	WHERE "
        SQL = SQL & "	    [Data Movimento] BETWEEN " & FuncoesDados.UsarCLS.C_dateCampo(itemDataUm) & " AND " & FuncoesDados.UsarCLS.C_dateCampo(DateAdd(DateInterval.Day, 1, CDate(itemDataDois)))
        SQL = SQL & "       AND [Cancelado] = 'N' "
        SQL = SQL & "	GROUP BY "
        SQL = SQL & Campos
        SQL = SQL & "UNION ALL "
        SQL = SQL & "	SELECT "
        SQL = SQL & "       CAST(SUM([Quantidade] * [Valor Unitario]) as [money]) as [Valor], "
        SQL = SQL & CamposSemAlias
        SQL = SQL & "	FROM "
        SQL = SQL & "		[ECF Item Log Local] "
        SQL = SQL & "	WHERE "
        SQL = SQL & "	    [Data Movimento] BETWEEN " & FuncoesDados.UsarCLS.C_dateCampo(itemDataUm) & " AND " & FuncoesDados.UsarCLS.C_dateCampo(DateAdd(DateInterval.Day, 1, CDate(itemDataDois)))
        SQL = SQL & "       AND [Cancelado] = 'N' "
        SQL = SQL & "	GROUP BY "
        SQL = SQL & Campos
        SQL = SQL & "	) "
        SQL = SQL & "as "
        SQL = SQL & "	[Tmp] "
        SQL = SQL & "GROUP BY "
        SQL = SQL & Campos

        If RetornaConsulta(DS, UsarCLS.ConexaoDados, SQL, False) = True Then
            Return DS.Tables(0)
        End If
    End Function

    ''' <summary>
    ''' Writes one line per item of the reduction given by NumSerieEcf, NumEcf and CRZ, for the tax
    ''' class chosen by TipoTributo or TotSTICMS, to the open file intFile. Each line adds one to
    ''' itemRegCT and itemRegC425T. TipoTributo is cleared on both the early exit and the normal
    ''' path, and no value is returned.
    ''' </summary>
    Private Function RegistroC425(ByVal intFile As Integer, ByRef itemRegC425T As Integer, ByRef itemRegCT As Integer, ByVal DtMovimento As Date, ByRef TipoTributo As String, ByVal TotSTICMS As String, ByVal NumSerieEcf As String, ByVal NumEcf As String, ByVal CRZ As String)
        Dim SQL As String
        Dim DS As DataSet

        Dim dtmFiltro As Date
        Dim i As Integer
        Dim REGISTRO As String
        Dim CAMPO1 As String
        Dim CAMPO2 As String
        Dim CAMPO3 As String
        Dim CAMPO4 As String
        Dim CAMPO5 As String
        Dim CAMPO6 As String
        Dim CAMPO7 As String

        dtmFiltro = DateAdd(DateInterval.Day, -1, DtMovimento)

        ' Sets the shared bounds Retorno1 and Retorno2 read by both item queries below; if that
        ' lookup fails nothing is written. The serial is passed already quoted because the lookup
        ' inserts it verbatim.
        If RetornaIntervaloCOODataMovimento(FuncoesDados.UsarCLS.C_strCampo(NumSerieEcf, False, 1, False), CInt(FuncoesDados.UsarCLS.C_numCampo(NumEcf, False)), FuncoesDados.UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), CRZ) Is Nothing Then
            TipoTributo = ""
            Exit Function
        End If

        ' Commas become dots so the text can equal TRIBUTO joined with the aliquot as the query
        ' converts it to text, e.g. T18,00 becomes T18.00.
        TipoTributo = Replace(TipoTributo, ",", ".")

        SQL = "SELECT "
        SQL = SQL & "	[Código Item],"
        SQL = SQL & "   SUM([Quantidade]) AS [Quantidade],"
        SQL = SQL & "   [Unidade],"
        SQL = SQL & "   CASE "
        ' Net value per item: quantity times net price minus the item's share of its document's
        ' subtotal discount, rounded to two places by the money-to-varchar-to-money round trip.
        ' Example: 2 at 10.00 in a document with subtotal 100.00 and discount 5.00 gives 20.00 −
        ' 5.00 × 20.00 / 100.00 = 19.00. A result of 0 is reported as 0.01.
        SQL = SQL & "	WHEN CAST(CAST(CONVERT(varchar, CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento]))) AS [MONEY]), 0) AS varchar)  AS [MONEY]) = 0 "
        SQL = SQL & "       THEN CAST(0.01 AS [MONEY]) "
        SQL = SQL & "   ELSE "
        SQL = SQL & "       CAST(CAST(CONVERT(varchar, CAST(SUM([QUANTIDADE]*[VALOR LIQUIDO])-(SUM([Desconto subtotal]*([QUANTIDADE]*[VALOR LIQUIDO]/[Subtotal Documento]))) AS [MONEY]), 0) AS varchar)  AS [MONEY]) "
        SQL = SQL & "   END AS [Valor Liquido] "
        SQL = SQL & "FROM "
        SQL = SQL & "	("
        SQL = SQL & "   SELECT I.[Código Item],"
        SQL = SQL & "	    I.[Quantidade],"
        SQL = SQL & "       I.[Unidade],"
        SQL = SQL & "       I.[VALOR LIQUIDO],"
        SQL = SQL & "	    E.[Desconto subtotal],"
        SQL = SQL & "	    E.[Subtotal Documento]"
        ' Items are matched to their document header by serial, movement date and COO, and only
        ' non-cancelled documents with a positive total are kept.
        SQL = SQL & "   FROM  [ECF ITEM LOG] I, [ECF LOG] E "
        SQL = SQL & "   WHERE I.[Nº SERIE ECF] = " & FuncoesDados.UsarCLS.C_strCampo(NumSerieEcf, False, 1, False)
        SQL = SQL & "   AND I.[Nº ECF] = " & FuncoesDados.UsarCLS.C_numCampo(NumEcf, False)
        SQL = SQL & "   AND I.[Nº Loja] = " & FuncoesDados.UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
        SQL = SQL & "   AND I.[Cancelado] = 'N' "
        SQL = SQL & "   AND E.[Cancelado] = 'N' "
        SQL = SQL & "   AND E.[Total Documento] > 0 "
        SQL = SQL & "   AND E.[Nº Serie ECF] = I.[Nº Serie ECF]	"
        SQL = SQL & "   AND E.[Data Movimento] = I.[Data Movimento]	"
        ' Inclusive COO range; when only one reduction was found Retorno1 is 0 and the range
        ' starts at the lowest COO.
        SQL = SQL & "   AND I.[COO] >= " & UsarCLS.Retorno1
        SQL = SQL & "   AND I.[COO] <= " & UsarCLS.Retorno2
        SQL = SQL & "   AND I.COO = E.COO "
        SQL = SQL & "       AND (I.[Cupom Fiscal] = 1 OR I.CNFM = 1)"

        If TipoTributo <> "" Then
            SQL = SQL & "   AND TRIBUTO + CONVERT(VARCHAR, ALIQUOTA) = '" & Replace(TipoTributo, "'", "''") & "'"
        Else
            If TotSTICMS = "F" Then
                SQL = SQL & "   AND TRIBUTO = 'F'"
            ElseIf TotSTICMS = "I" Then
                SQL = SQL & "   AND TRIBUTO = 'I'"
            ElseIf TotSTICMS = "N" Then
                SQL = SQL & "   AND TRIBUTO = 'N'"
            Else
                SQL = SQL & "   AND TRIBUTO = 'X'"
            End If
        End If

        ' The second half repeats the first against the Local tables; any filter changed above
        ' must be changed here too.
        SQL = SQL & "   UNION ALL "
        SQL = SQL & "   SELECT I.[Código Item],"
        SQL = SQL & "	    I.[Quantidade],"
        SQL = SQL & "       I.[Unidade],"
        SQL = SQL & "       I.[VALOR LIQUIDO],"
        SQL = SQL & "	    E.[Desconto subtotal],"
        SQL = SQL & "	    E.[Subtotal Documento]"
        SQL = SQL & "   FROM  [ECF ITEM LOG LOCAL] I, [ECF LOG LOCAL] E "
        SQL = SQL & "   WHERE I.[Nº SERIE ECF] = " & FuncoesDados.UsarCLS.C_strCampo(NumSerieEcf, False, 1, False)
        SQL = SQL & "   AND I.[Nº ECF] = " & FuncoesDados.UsarCLS.C_numCampo(NumEcf, False)
        SQL = SQL & "   AND I.[Nº Loja] = " & FuncoesDados.UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
        SQL = SQL & "   AND I.[Cancelado] = 'N' "
        SQL = SQL & "   AND E.[Cancelado] = 'N' "
        SQL = SQL & "   AND E.[Total Documento] > 0 "
        SQL = SQL & "   AND E.[Nº Serie ECF] = I.[Nº Serie ECF]	"
        SQL = SQL & "   AND E.[Data Movimento] = I.[Data Movimento]	"
        SQL = SQL & "   AND I.[COO] >= " & UsarCLS.Retorno1
        SQL = SQL & "   AND I.[COO] <= " & UsarCLS.Retorno2
        SQL = SQL & "   AND I.COO = E.COO "
        SQL = SQL & "       AND (I.[Cupom Fiscal] = 1 OR I.CNFM = 1)"
        If TipoTributo <> "" Then
            SQL = SQL & "   AND TRIBUTO + CONVERT(VARCHAR, ALIQUOTA) = '" & Replace(TipoTributo, "'", "''") & "'"
        Else
            If TotSTICMS = "F" Then
                SQL = SQL & "   AND TRIBUTO = 'F'"
            ElseIf TotSTICMS = "I" Then
                SQL = SQL & "   AND TRIBUTO = 'I'"
            ElseIf TotSTICMS = "N" Then
                SQL = SQL & "   AND TRIBUTO = 'N'"
            Else
                SQL = SQL & "   AND TRIBUTO = 'X'"
            End If
        End If
        SQL = SQL & "   )"
        SQL = SQL & " AS "
        SQL = SQL & "	[Tmp] "
        ' Grouping only by item and unit merges the same item across documents and both tables
        ' into one line.
        SQL = SQL & " GROUP BY"
        SQL = SQL & "       [Código Item],"
        SQL = SQL & "       [Unidade]"
        SQL = SQL & " ORDER BY "
        SQL = SQL & "       [Código Item]"

        ' Cleared before the query runs, so the caller sees an empty TipoTributo whether or not
        ' rows are found.
        TipoTributo = ""

        If DS Is Nothing = False Then
            DS.Dispose()
        End If

        If FuncoesDados.RetornaConsulta(DS, FuncoesDados.UsarCLS.ConexaoDados, SQL, False) = True Then
            For i = 0 To DS.Tables(0).Rows.Count - 1
                CAMPO1 = StringConverteEFD("C425", "REG", "C425", 4, False, False)
                CAMPO2 = StringConverteEFD("C425", "COD_ITEM", DS.Tables(0).Rows(i).Item("Código Item"), 60, False, False)
                CAMPO3 = NumeroConverteEFD("C425", "QTD", DS.Tables(0).Rows(i).Item("Quantidade"), 0, True, False, 3)
                CAMPO4 = StringConverteEFD("C425", "UNID", DS.Tables(0).Rows(i).Item("Unidade"), 6, False, False)
                CAMPO5 = NumeroConverteEFD("C425", "VL_ITEM", DS.Tables(0).Rows(i).Item("Valor Liquido"), 0, True, False, 2)
                ' PIS and COFINS values are always written as 0.
                CAMPO6 = NumeroConverteEFD("C425", "VL_PIS", 0, 0, True, False, 2)
                CAMPO7 = NumeroConverteEFD("C425", "VL_COFINS", 0, 0, True, False, 2)
                ' itemRegCT passes through text and C_dblCampo before the increment, while
                ' itemRegC425T is incremented directly; both are ByRef, so the caller's totals
                ' grow by one per written line.
                itemRegCT = CInt(C_dblCampo(CStr(itemRegCT)) + 1)
                itemRegC425T = itemRegC425T + 1
                ' Print adds no line break of its own, so the trailing vbNewLine is what separates
                ' records in the file.
                REGISTRO = CAMPO1 & CAMPO2 & CAMPO3 & CAMPO4 & CAMPO5 & CAMPO6 & CAMPO7 & "|" & vbNewLine

                Print(intFile, REGISTRO)
            Next
        End If

    End Function

End Class
