' Builds the SPED Fiscal (EFD) file for the form's period and store, and holds SQL helpers over
' ECF reduction maps and coupon item logs. FrmEFD picks a default file name and filter object,
' then GerarSPEDFiscal hands the connection, the form fields itemDataUm, itemDataDois and
' _LojaSelecionada, and the profile to Fiscal.SpedFiscal.GerarEFD. Several helpers read the ini
' key "Homologando"/"PAF2.01" to add the Local tables or to change the end-date bound. Two helpers
' return their values through ComCLS.Retorno1 and Retorno2, so a caller must read those right
' after the call. Most failures end in a message box and a Nothing or 0 result.
Imports ClassesSelleRioNet
Imports DevExpress.XtraEditors

Imports System.Text.RegularExpressions
Imports System.Data.SqlClient
Imports Util.Conversoes
Imports System.Security.Cryptography
Imports Util

Imports Fiscal.SpedFiscal
Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form


#Region "[CLASSES & MÉTODOS PÚBLICOS]"

#Region "GERAÇÃO DO ARQUIVO SPEDFiscal: "
    ' **********************************************
    ' * GERAÇÃO FINAL DO ARQUIVO SPEDF
    ' **********************************************
    Public Function GerarSPEDFiscal(ByRef arqName As String, ByVal ObjFiltros As ClasseSpedFiscalFiltros, ByVal progress As DevExpress.XtraEditors.ProgressBarControl, ByVal grp As GroupBox, ByVal owner As System.Windows.Forms.Form) As Boolean

        ' The progress bar, group box and owner form go straight to SpedFiscal; FrmEFD passes
        ' Nothing for all three.
        Dim SpedFiscal1 As New Fiscal.SpedFiscal(Configuracoes.Config.ConexaoDados, progress, grp, owner)

        ' The argument conversions run before GerarEFD is entered. If itemDataUm or itemDataDois
        ' cannot be parsed by CDate, or _LojaSelecionada cannot be converted to an integer, the
        ' call throws and GerarEFD is never reached.
        SpedFiscal1.GerarEFD(arqName, CDate(itemDataUm), CDate(itemDataDois), CInt(Me._LojaSelecionada), itemPerfilSPED, ObjFiltros)
        ' True comes back whenever GerarEFD returns without throwing, because nothing it produces
        ' is examined; FrmEFD therefore looks for the file itself.
        Return True

    End Function

    ''' <summary>
    ''' The EFD file of the period (itemDataUm to itemDataDois) for the selected store and profile,
    ''' written by GerarSPEDFiscal. An empty arqName is named like the other PAF files (laudo, date
    ''' and time under C:\Ms\MisterChefNet) and returned through arqName. Without filters every
    ''' section the filters' constructor switches on is generated. True when the file was written.
    ''' </summary>
    Public Function FrmEFD(ByRef arqName As String, Optional ByVal ObjFiltros As ClasseSpedFiscalFiltros = Nothing, Optional ByVal ComProgresso As Boolean = False) As Boolean

        If String.IsNullOrEmpty(arqName) Then
            arqName = "C:\Ms\MisterChefNet\" & Configuracoes.Config.paf_laudo & Format(Now, "ddMMyyyyHHmmss") & ".txt"
        End If

        ' A default filter object is built only when the caller passed Nothing. The Boolean
        ' returned by GerarSPEDFiscal is discarded.
        GerarSPEDFiscal(arqName, If(ObjFiltros, New ClasseSpedFiscalFiltros()), Nothing, Nothing, Nothing)

        ' The result is judged only by whether a file exists at arqName. A file already present at
        ' a path the caller supplied therefore also gives True.
        Return IO.File.Exists(arqName)

    End Function
#End Region

#End Region

#Region "[CLASSES & MÉTODOS PRIVADOS]"

    ''' <summary>
    ''' Returns 0, 1 or 2 from the two flags in the first row of [Configurações Controles]. A failed
    ''' query, an exception or both flags off or null all give 0, the function's implicit starting
    ''' result.
    ''' </summary>
    Private Function GerarBlocoH() As Integer

        Dim ds As New DataSet

        Try

            '*** CÓDIGO: K305 11.10.2011 ***
            Dim sql As String = "select GeraBlocoHMensal, GeraBlocoHFev from [Configurações Controles]"
            If Not ds Is Nothing Then ds.Dispose()
            If Not (FuncoesAuxiliares.RetornaConsulta(ds, ClassesSelleRioNet.Configuracoes.Config.ConexaoDados, sql, False)) Then
                Return 0
            Else
                ' Null flags are skipped, so the result can only rise from 0 when a flag holds a
                ' real value.
                If Not IsDBNull(ds.Tables(0).Rows(0)("GeraBlocoHMensal")) Then
                    If ds.Tables(0).Rows(0)("GeraBlocoHMensal") = True Then GerarBlocoH = 1
                End If
                If Not IsDBNull(ds.Tables(0).Rows(0)("GeraBlocoHFev")) Then
                    ' The Fev flag is tested last and overrides Mensal. For example, Mensal True
                    ' with Fev False gives 1, and both True gives 2.
                    If ds.Tables(0).Rows(0)("GeraBlocoHFev") = True Then GerarBlocoH = 2
                End If
            End If

        Catch ex As Exception
            ' An empty table also lands here, because Rows(0) throws when there are no rows.
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
            Return 0
        Finally
            ' Runs on every path, including the early Return 0 inside the Try.
            ds.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Lists the Z reductions (movement date, ECF number, CRZ, COO) of one ECF and store in a date
    ''' range, sorted by movement date. It returns Nothing when the query fails or throws.
    ''' </summary>
    Private Function RetornaReducoesZDataMovimento(ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal dataInicio As String, ByVal dataFim As String) As DataSet

        Dim ds As New DataSet
        Dim sql As String

        Try

            sql = "/********* RetornaDataMovimento *********/"

            ' With the homologation flag at 1, rows from [Mapa Resumo Local] are combined with
            ' [Mapa Resumo].
            If ((Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Sellerionet\Sellerionet.ini")) = 1) Then

                sql = sql & "SELECT  DISTINCT  R.[Data Movimento], R.[Nº ECF], R.[CRZ], R.[COO] "
                sql = sql & "FROM 	[Mapa Resumo Local] R "
                sql = sql & "WHERE 	R.[Nº Serie ECF] = '" & Replace(numSerieECF, "'", "''") & " ' "
                sql = sql & "AND R.[Nº ECF] = " & numECF.ToString()
                sql = sql & " AND R.[Nº Loja] = " & numLoja
                sql = sql & " AND R.[Data Movimento] >= '" & Util.Data.formato(dataInicio, False, True, False) & "'"
                ' The upper bound is dataFim plus one day, inclusive. A dataFim of 31/01/2012
                ' therefore also admits reductions dated 01/02/2012.
                sql = sql & " AND R.[Data Movimento] <= '" & Util.Data.formato(DateAdd(DateInterval.Day, 1, CDate(dataFim)).ToString(), False, True, False) & "'"
                ' UNION drops rows that appear in both tables, and the final ORDER BY sorts the
                ' combined result.
                sql = sql & " UNION "
            End If

            sql = sql & "SELECT  DISTINCT  R.[Data Movimento], R.[Nº ECF], R.[CRZ], R.[COO] "
            sql = sql & "FROM 	[Mapa Resumo] R "
            sql = sql & "WHERE 	R.[Nº Serie ECF] = '" & Replace(numSerieECF, "'", "''") & " ' "
            sql = sql & "AND R.[Nº ECF] = " & numECF.ToString()
            sql = sql & " AND R.[Nº Loja] = " & numLoja
            sql = sql & " AND R.[Data Movimento] >= '" & Util.Data.formato(dataInicio, False, True, False) & "'"
            sql = sql & " AND R.[Data Movimento] <= '" & Util.Data.formato(DateAdd(DateInterval.Day, 1, CDate(dataFim)).ToString(), False, True, False) & "'"
            sql = sql & " ORDER BY 	R.[Data Movimento]"
            If Not FuncoesAuxiliares.RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False) Then
                Return Nothing
            Else
                Return ds
            End If

        Catch ex As Exception
            ' After the message, execution falls off the end, so the caller receives Nothing.
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

    End Function

    ''' <summary>
    ''' Maps a coupon's COO to the movement date of the first reduction whose COO is at least that
    ''' value. It relies on the rows being ordered by date, as the callers' queries supply them. For
    ''' example, with rows (day 1, COO 120) and (day 2, COO 250), a COO of 200 gives day 2 and a COO
    ''' of 120 gives day 1.
    ''' </summary>
    Private Function RetornaDataMovimentoCOO(ByVal COO As Integer, ByVal dsReducoesZ As DataSet) As Date

        Dim nx As Integer = 0
        Dim dt As Date

        For Each dr As DataRow In dsReducoesZ.Tables(0).Rows

            nx = dr("COO")
            dt = dr("Data Movimento")

            If nx >= COO Then
                Return dt
            End If

        Next

        ' When no reduction reaches the COO, Nothing as a Date is Date.MinValue, not a null.
        Return Nothing

    End Function

    ''' <summary>
    ''' Same range query as RetornaReducoesZDataMovimento but on [Mapa Resumo] only, whatever the
    ''' homologation flag; the COO lookup is delegated to RetornaDataMovimentoCOO.
    ''' </summary>
    Private Function RetornaDataMovimento(ByVal COO As Integer, ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal dataInicio As String, ByVal dataFim As String) As Date

        Dim ds As New DataSet
        Dim sql As String

        Try

            sql = "/********* RetornaDataMovimento *********/"
            sql = sql & "SELECT  DISTINCT  R.[Data Movimento], R.[Nº ECF], R.[CRZ], R.[COO] "
            sql = sql & "FROM 	[Mapa Resumo] R "
            sql = sql & "WHERE 	R.[Nº Serie ECF] = '" & Replace(numSerieECF, "'", "''") & " ' "
            sql = sql & "AND R.[Nº ECF] = " & numECF.ToString()
            sql = sql & " AND R.[Nº Loja] = " & numLoja
            sql = sql & " AND R.[Data Movimento] >= '" & Util.Data.formato(dataInicio, False, True, False) & "'"
            sql = sql & " AND R.[Data Movimento] <= '" & Util.Data.formato(DateAdd(DateInterval.Day, 1, CDate(dataFim)).ToString(), False, True, False) & "'"
            sql = sql & " ORDER BY 	R.[Data Movimento]"

            If Not FuncoesAuxiliares.RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, sql, False) Then
                Return Nothing
            Else
                Return RetornaDataMovimentoCOO(COO, ds)
            End If

        Catch ex As Exception
            ' After the message, the function returns the default Date (Date.MinValue).
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

    End Function

    ''' <summary>
    ''' Finds the two highest COOs among reductions CRZ-10 through CRZ. The highest goes to
    ''' ComCLS.Retorno2 and the next to ComCLS.Retorno1; the String result is "1" on success and
    ''' Nothing on failure.
    ''' </summary>
    Private Function RetornaIntervaloCOODataMovimento(ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal CRZ As String) As String

        Dim dsReducoesZ As New DataSet
        Dim Sql As String

        Try

            Sql = "/********* RetornaIntervaloCOODataMovimento *********/"
            Sql = Sql & ""
            Sql = Sql & " SELECT TOP 2 X.COO FROM("
            If (Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Sellerionet\Sellerionet.ini")) = 1 Then

                ' numSerieECF is concatenated without quotes here, so it must already be valid SQL
                ' text for the comparison.
                Sql = Sql & "SELECT R.COO " & vbNewLine & _
                           "FROM   [Mapa Resumo Local] R " & vbNewLine & _
                           "WHERE  R.[Nº Serie ECF] = " & numSerieECF & vbNewLine & _
                           "       AND R.[Nº ECF] = " & numECF.ToString() & vbNewLine & _
                           "       AND R.[Nº Loja] = " & numLoja & vbNewLine

                ' The window covers at most 11 reductions. CRZ "15" gives CRZ 5 to 15, and CRZ "8"
                ' gives CRZ 0 to 8. A non-numeric CRZ makes CInt throw, which is caught below.
                If CInt(CRZ) > 10 Then
                    Sql = Sql & "       AND R.CRZ >= " & CInt(CRZ) - 10 & vbNewLine
                Else
                    Sql = Sql & "       AND R.CRZ >= 0" & vbNewLine
                End If

                Sql = Sql & "       AND R.CRZ <= " & CRZ & vbNewLine & _
                            "       UNION  "

            End If

            Sql = Sql & "SELECT R.COO " & vbNewLine & _
                        "FROM   [Mapa Resumo] R " & vbNewLine & _
                        "WHERE  R.[Nº Serie ECF] = " & numSerieECF & vbNewLine & _
                        "       AND R.[Nº ECF] = " & numECF.ToString() & vbNewLine & _
                        "       AND R.[Nº Loja] = " & numLoja & vbNewLine

            If CInt(CRZ) > 10 Then
                Sql = Sql & "       AND R.CRZ >= " & CInt(CRZ) - 10 & vbNewLine
            Else
                Sql = Sql & "       AND R.CRZ >= 0" & vbNewLine
            End If

            Sql = Sql & "       AND R.CRZ <= " & CRZ & vbNewLine
            ' The outer ORDER BY DESC with TOP 2 picks the two largest COOs across both tables
            ' after UNION removes duplicates.
            Sql = Sql & " ) X ORDER  BY X.COO DESC "
            If Not FuncoesAuxiliares.RetornaConsulta(dsReducoesZ, Configuracoes.Config.ConexaoDados, Sql, False) Then
                Return Nothing
            Else
                ' A single reduction leaves Retorno1 at 0. With no rows, Rows(1) throws, and the
                ' Catch reports it and returns Nothing.
                If dsReducoesZ.Tables(0).Rows.Count = 1 Then
                    ComCLS.Retorno1 = 0
                Else
                    ComCLS.Retorno1 = dsReducoesZ.Tables(0).Rows(1)("COO")
                End If
                ComCLS.Retorno2 = dsReducoesZ.Tables(0).Rows(0)("COO")
                ' The Integer 1 is converted to the String "1".
                Return 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

    End Function

    ''' <summary>
    ''' Returns through ComCLS two COOs around a date range: Retorno1 is the highest COO dated
    ''' before dtInicial, and Retorno2 is the highest dated on or before dtFinal. For example,
    ''' reductions on 30/04 (COO 500) and 31/05 (COO 950) with range 01/05 to 31/05 give 500 and
    ''' 950.
    ''' </summary>
    Private Function RetornaCOOInicialFinalDataMovimento(ByVal numSerieECF As String, ByVal numECF As Integer, ByVal numLoja As String, ByVal dtInicial As Date, ByVal dtFinal As Date) As String

        Dim dsReducoesZ As New DataSet
        Dim Sql As String

        Try

            Sql = "/********* RetornaCOOInicialFinalDataMovimento *********/"
            Sql = Sql & ""
            ' ISNULL turns "no reduction found" into 0 instead of a null column.
            Sql = Sql & " SELECT (SELECT ISNULL(MAX(COO), 0) INCIO FROM [Mapa Resumo] "
            Sql = Sql & " WHERE [Nº Serie ECF] = " & numSerieECF & " AND [Nº ECF] = " & numECF.ToString() & " AND [Nº Loja] = " & numLoja & " AND [Data Movimento] <  " & Conversoes.Converters.C_dateCampo(dtInicial) & ") INCIO "
            Sql = Sql & " ,(SELECT ISNULL(MAX(COO), 0) FINAL FROM [Mapa Resumo]"
            Sql = Sql & " WHERE [Nº Serie ECF] = " & numSerieECF & " AND [Nº ECF] = " & numECF.ToString() & " AND [Nº Loja] = " & numLoja & " AND [Data Movimento] <= " & Conversoes.Converters.C_dateCampo(dtFinal) & ") FINAL "
            ' numSerieECF is again inserted unquoted. Any exception is swallowed with no message,
            ' and the result is then Nothing.
            If Not FuncoesAuxiliares.RetornaConsulta(dsReducoesZ, Configuracoes.Config.ConexaoDados, Sql, False) Then
                Return Nothing
            Else
                ComCLS.Retorno1 = dsReducoesZ.Tables(0).Rows(0)("INCIO")
                ComCLS.Retorno2 = dsReducoesZ.Tables(0).Rows(0)("FINAL")
                Return 1
            End If

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Looks up the IBGE municipality code by exact name. A failed query or no match returns 0, the
    ''' Long default.
    ''' </summary>
    Private Function CodigoMunicipio(ByVal NomeMunicipio As String) As Long

        Dim ds As New DataSet

        Dim Sql As String = "SELECT [CODIGO IBGE] FROM [IBGE MUNICIPIO] WHERE MUNICIPIO = " & Util.Conversoes.Converters.C_strCampo(NomeMunicipio, False, 1, False)

        If Not FuncoesAuxiliares.RetornaConsulta(ds, Configuracoes.Config.ConexaoDados, Sql, False) Then
        Else
            If ds.Tables(0).Rows.Count > 0 Then
                ' With several matching names, whichever row the query returns first is used,
                ' since no ORDER BY is given.
                Return CLng(ds.Tables(0).Rows(0)("CODIGO IBGE"))
            End If
        End If

    End Function

    ''' <summary>
    ''' Passes Calculo through only when Tributo matches Esperado, ignoring case and surrounding
    ''' spaces; otherwise the base is "0". For example, Tributo " t " and Esperado "T" give Calculo.
    ''' </summary>
    Private Function BaseCalculoEFD(ByVal Tributo As String, ByVal Calculo As String, ByVal Esperado As String) As String

        '*** CONTROLE DA BASE DE CALCULO ICMS OU ST ***

        Dim BaseCalculo As String = "0"

        Try
            If UCase(Trim(Tributo)) = UCase(Trim(Esperado)) Then
                BaseCalculo = Calculo
                Return BaseCalculo
            Else
                BaseCalculo = "0"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try

        Return BaseCalculo

    End Function

    ''' <summary>
    ''' Maps the date's year (and, for 2012, its half) to a three-digit layout code. For example,
    ''' 15/08/2012 gives "006" and any year from 2016 on gives "010".
    ''' </summary>
    Private Function VersaoLayoutEFD(ByVal DataGeracao As Object) As String
        Dim Ano As Integer
        Dim Mes As Integer
        If IsDate(DataGeracao) Then
            Ano = Year(CDate(DataGeracao))
            Mes = Month(CDate(DataGeracao))
            If Ano = 2009 Then Return "002"
            If Ano = 2010 Then Return "003"
            If Ano = 2011 Then Return "004"

            If Ano = 2012 And Mes <= 6 Then Return "005"
            If Ano = 2012 And Mes >= 7 Then Return "006"

            If Ano = 2013 Then Return "007"
            If Ano = 2014 Then Return "008"
            If Ano = 2015 Then Return "009"
            ' Years before 2009, and values IsDate rejects, reach End Function and return Nothing.
            If Ano >= 2016 Then Return "010"
        End If
    End Function

    ''' <summary>
    ''' Runs SPED_Retorna_C460 with start date, end date and selected store, and returns its first
    ''' table. A failed query exits with Nothing.
    ''' </summary>
    Private Function RegistroC460(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable

        Dim dsReducoes As New DataSet

        Dim Sql As String = "/********* REGISTRO C460 *********/"

        Sql = Sql & "EXEC [SPED_Retorna_C460] " & Util.Conversoes.Converters.C_dateCampo(DTINI)

        ' With the homologation flag at 1, DTFIM is passed as is; otherwise DTFIM plus one day is
        ' passed.
        If ((Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Sellerionet\Sellerionet.ini")) = 1) Then
            Sql = Sql & "," & Util.Conversoes.Converters.C_dateCampo(DTFIM)
        Else
            Sql = Sql & "," & Util.Conversoes.Converters.C_dateCampo(DateAdd(DateInterval.Day, 1, DTFIM))
        End If

        Sql = Sql & "," & Util.Conversoes.Converters.C_numCampo(Me._LojaSelecionada, False)

        If Not FuncoesAuxiliares.RetornaConsulta(dsReducoes, Configuracoes.Config.ConexaoDados, Sql, False) Then
            Exit Function
        End If

        Return dsReducoes.Tables(0)

    End Function

    ''' <summary>
    ''' Totals cash-register coupon items for the EFD per item, CST, CFOP, rate, ECF, date, store,
    ''' COO, CCF and unit, with PIS and COFINS values. The period comes from itemDataUm and
    ''' itemDataDois, not from DTINI and DTFIM.
    ''' </summary>
    Private Function RegistroC470(ByVal DTINI As Date, ByVal DTFIM As Date) As DataTable

        Dim Sql As String = String.Empty
        Dim Campos As String = String.Empty
        Dim GROUP_BY As String = String.Empty
        Dim dsRegistro As New DataSet

        ' Campos serves both query levels. Inside, it sums raw item quantities; in the outer
        ' query, with "I." stripped, it re-sums the inner totals over [Tmp]. Its trailing comma
        ' lets VL_PIS follow.
        Campos += " I.[Código Item], "
        Campos += " SUM(I.[Quantidade]) as [Quantidade], "
        Campos += " SUM(I.[Quantidade Cancelada]) as [Quantidade Cancelada], "
        Campos += " I.[CST], "
        Campos += " I.[CFOP], "
        Campos += " I.[Aliquota], "
        Campos += " I.[Nº ECF], "
        Campos += " I.[Nº Serie ECF], "
        Campos += " I.[Data Movimento], "
        Campos += " I.[Nº Loja], "
        Campos += " I.[COO], "
        Campos += " I.[CCF], "
        Campos += " I.[Unidade], "

        GROUP_BY += " I.[Código Item], "
        GROUP_BY += " I.[CST], "
        GROUP_BY += " I.[CFOP], "
        GROUP_BY += " I.[ALIQUOTA], "
        GROUP_BY += " I.[Nº ECF], "
        GROUP_BY += " I.[Nº SERIE ECF], "
        GROUP_BY += " I.[DATA MOVIMENTO], "
        GROUP_BY += " I.[Nº LOJA], "
        GROUP_BY += " I.[COO], "
        GROUP_BY += " I.[CCF], "
        GROUP_BY += " I.[Unidade] "

        Sql = "SELECT "
        Sql += "   CAST(SUM([Valor]) as [money]) as [Valor], "
        Sql += Campos.Replace("I.", "")
        Sql += "   CAST(SUM(VL_PIS) AS [MONEY]) AS VL_PIS,"
        Sql += "   CAST(SUM(VL_COFINS) AS [MONEY]) AS VL_COFINS "
        Sql += "FROM "
        Sql += "	( "
        Sql += "	SELECT "
        ' ROUND with a nonzero third argument truncates in SQL Server: quantity 3 at unit 1.333
        ' gives 3.999, stored as 3.99, before money conversion.
        Sql += "       convert(money, sum(round(convert(decimal(12,4), (I.[Quantidade] * I.[Valor Unitario]) - I.[DESCONTO] + I.[ACRESCIMO]),2,2))) As [VALOR],"
        ' Items with Tributo 'S' report a rate of 0.
        Sql += Campos.Replace("I.[Aliquota]", "CASE WHEN I.[Tributo] = 'S' THEN 0 ELSE I.[Aliquota] END AS [Aliquota]")

        '-------------------------------------------------------------------------------
        '*** [VL_PIS]
        '-------------------------------------------------------------------------------
        Sql += "CASE "
        ' The CASE sits outside SUM, so the inner GROUP BY must include the calculation types and
        ' Tributo. The outer GROUP BY then merges rows that differ only in those.
        Sql += "	WHEN I.PIS_TIPO_CALCULO = 'PERCENTUAL' THEN "
        ' The percentage applies to the net line value; a null PIS_PERCENTUAL counts as 100,
        ' giving the whole net value.
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), ((I.[Quantidade] * I.[Valor Liquido] ) - I.[DESCONTO] + I.[ACRESCIMO]) * ( ISNULL(I.PIS_PERCENTUAL, 100) / 100 )),2,2))), 0) "
        Sql += "	WHEN I.PIS_TIPO_CALCULO = 'VALOR' THEN "
        ' For the VALOR type the amount is quantity times a fixed per-unit PIS value, with null
        ' treated as 0.
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), I.[Quantidade] * ISNULL(I.PIS_VALOR, 0)),2,2))), 0) "
        Sql += "	ELSE "
        Sql += "		CAST(0 AS [MONEY]) "
        Sql += "END AS VL_PIS, "
        '-------------------------------------------------------------------------------
        '*** [VL_COFINS]
        '-------------------------------------------------------------------------------
        Sql += "CASE "
        Sql += "	WHEN I.COFINS_TIPO_CALCULO = 'PERCENTUAL' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), ((I.[Quantidade] * I.[Valor Liquido] ) - I.[DESCONTO] + I.[ACRESCIMO]) * ( ISNULL(I.COFINS_PERCENTUAL, 100) / 100 )),2,2))), 0) "
        Sql += "	WHEN I.COFINS_TIPO_CALCULO = 'VALOR' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), I.[Quantidade] * ISNULL(I.COFINS_VALOR, 0)),2,2))), 0) "
        Sql += "	ELSE "
        Sql += "		CAST(0 AS [MONEY]) "
        Sql += "END AS VL_COFINS "
        '-------------------------------------------------------------------------------
        Sql += "	FROM "
        ' Coupon items are joined to their coupon by ECF serial and COO, so the coupon's own
        ' cancellation flag can be checked.
        Sql += "		[ECF Item Log] I"
        Sql += "	INNER JOIN [ECF Log] E ON   E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.COO = I.COO "
        Sql += "	WHERE "
        ' BETWEEN is inclusive. Outside homologation, the end date is itemDataDois plus one day.
        If ((Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Sellerionet\Sellerionet.ini")) = 1) Then
            Sql += "	    I.[Data Movimento] BETWEEN " & Util.Conversoes.Converters.C_dateCampo(itemDataUm) & " AND " & Util.Conversoes.Converters.C_dateCampo(itemDataDois)
        Else
            Sql += "	    I.[Data Movimento] BETWEEN " & Util.Conversoes.Converters.C_dateCampo(itemDataUm) & " AND " & Util.Conversoes.Converters.C_dateCampo(DateAdd(DateInterval.Day, 1, CDate(itemDataDois)))
        End If
        ' Only items that are not cancelled, on coupons that are not cancelled, not marked as
        ' NFC-e and flagged as fiscal coupons are counted.
        Sql += "       AND I.[Cancelado] = 'N' "
        Sql += "       AND E.[Cancelado] = 'N' "
        Sql += "       AND ISNULL(I.[NFCE],0) = 0 "
        Sql += "       AND I.[CUPOM FISCAL] = 1 "
        Sql += "	GROUP BY "
        Sql += GROUP_BY
        Sql += "       ,I.[PIS_TIPO_CALCULO]"
        Sql += "       ,I.[COFINS_TIPO_CALCULO] "
        Sql += "       ,I.[Tributo]"
        ' UNION ALL keeps duplicate rows from the main and Local logs; unlike the other helpers,
        ' the Local branch is included whatever the flag.
        Sql += "UNION ALL "
        Sql += "	SELECT "
        Sql += "       convert(money, sum(round(convert(decimal(12,4), (I.[Quantidade] * I.[Valor Unitario]) - I.[DESCONTO] + I.[ACRESCIMO]),2,2))) As [VALOR],"
        Sql += Campos.Replace("I.[Aliquota]", "CASE WHEN I.[Tributo] = 'S' THEN 0 ELSE I.[Aliquota] END AS [Aliquota]")
        '-------------------------------------------------------------------------------
        '*** [VL_PIS]
        '-------------------------------------------------------------------------------
        Sql += "CASE "
        Sql += "	WHEN I.PIS_TIPO_CALCULO = 'PERCENTUAL' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), ((I.[Quantidade] * I.[Valor Liquido] ) - I.[DESCONTO] + I.[ACRESCIMO]) * ( ISNULL(I.PIS_PERCENTUAL, 100) / 100 )),2,2))), 0) "
        Sql += "	WHEN I.PIS_TIPO_CALCULO = 'VALOR' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), I.[Quantidade] * ISNULL(I.PIS_VALOR, 0)),2,2))), 0) "
        Sql += "	ELSE "
        Sql += "		CAST(0 AS [MONEY]) "
        Sql += "END AS VL_PIS, "
        '-------------------------------------------------------------------------------
        '*** [VL_COFINS]
        '-------------------------------------------------------------------------------
        Sql += "CASE "
        Sql += "	WHEN I.COFINS_TIPO_CALCULO = 'PERCENTUAL' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), ((I.[Quantidade] * I.[Valor Liquido] ) - I.[DESCONTO] + I.[ACRESCIMO]) * ( ISNULL(I.COFINS_PERCENTUAL, 100) / 100 )),2,2))), 0) "
        Sql += "	WHEN I.COFINS_TIPO_CALCULO = 'VALOR' THEN "
        Sql += "		IsNull(convert(money, sum(round(convert(decimal(12,4), I.[Quantidade] * ISNULL(I.COFINS_VALOR, 0)),2,2))), 0) "
        Sql += "	ELSE "
        Sql += "		CAST(0 AS [MONEY]) "
        Sql += "END AS VL_COFINS "
        '-------------------------------------------------------------------------------
        Sql += "	FROM "
        Sql += "		[ECF Item Log Local] I"
        Sql += "	INNER JOIN [ECF Log Local] E ON  E.[Nº Serie ECF] = I.[Nº Serie ECF] AND E.COO = I.COO "
        Sql += "	WHERE "
        If ((Configuracoes.Config.LeDadoArquivoIni("Homologando", "PAF2.01", 0, "C:\Ms\Sellerionet\Sellerionet.ini")) = 1) Then
            Sql += "	    I.[Data Movimento] BETWEEN " & Util.Conversoes.Converters.C_dateCampo(itemDataUm) & " AND " & Util.Conversoes.Converters.C_dateCampo(itemDataDois)
        Else
            Sql += "	    I.[Data Movimento] BETWEEN " & Util.Conversoes.Converters.C_dateCampo(itemDataUm) & " AND " & Util.Conversoes.Converters.C_dateCampo(DateAdd(DateInterval.Day, 1, CDate(itemDataDois)))
        End If
        Sql += "       AND I.[Cancelado] = 'N' "
        Sql += "       AND E.[Cancelado] = 'N' "
        Sql += "       AND ISNULL(I.[NFCE],0) = 0 "
        Sql += "       AND I.[CUPOM FISCAL] = 1 "
        Sql += "	GROUP BY "
        Sql += GROUP_BY
        Sql += "       ,I.[PIS_TIPO_CALCULO]"
        Sql += "       ,I.[COFINS_TIPO_CALCULO] "
        Sql += "       ,I.[Tributo]"
        ' The derived table [Tmp] is regrouped by the same keys without the "I." prefix, summing
        ' value, quantity, PIS and COFINS.
        Sql += "	) "
        Sql += "AS "
        Sql += "	[Tmp] "
        Sql += "GROUP BY "
        Sql += GROUP_BY.Replace("I.", "")

        If Not FuncoesAuxiliares.RetornaConsulta(dsRegistro, Configuracoes.Config.ConexaoDados, Sql, False) Then
            ' A failed query exits with Nothing instead of a table.
            Exit Function
        End If

        Return dsRegistro.Tables(0)

    End Function

#End Region

End Class
