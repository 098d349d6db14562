' Builds a fixed-width tax text file for the configured store and the period from itemDataUm to
' itemDataDois, all inside FrmSintegra. Each record family is produced only when its itemGera flag
' is set: 10 and 11 come from configuration, while 50, 54, 60 (M/A/D/I/R), 61, 61R and 75 each run
' one SQL query. Each query unions the [ECF ... Log] tables with their Local twins, and every row
' is formatted through the UsarCLS formatters into that family's string plus a line counter. The
' counters feed the closing 90 record. The strings are then joined in a fixed order and written to
' a timestamped file, whose path goes back through arqName.
Imports System.Data.SqlClient

Imports Xceed.Chart.Core
Imports Xceed.Chart.Standard

Imports ClassesSelleRioNet.FuncoesArquivo.UnicodeToAccent

Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports TecladoTouch

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every enabled query succeeded and UsarCLS.WriteFileIO reported
    ''' success. arqName is ByRef, so the caller receives the full path of the file that was
    ''' attempted. A failed query leaves through Exit Function with False before any file is
    ''' written. An exception is shown in a message box and also yields False, because the result is
    ''' set to False before anything else. The class fields itemDataUm, itemDataDois and the
    ''' itemGera flags are read throughout, so they must hold their values before the call.
    ''' </summary>
    Public Function FrmSintegra(ByRef arqName As String) As Boolean
        ' Holds the current top-level result set. It is reused by each section in turn and
        ' disposed before each new query, so only one section's rows are live at a time. During
        ' the record 60 loop it keeps the Mapa Resumo rows that the inner queries depend on.
        Dim dtsLocal As DataSet
        ' Receives the per-row 60D results. It must be separate from dtsLocal, because the 60D
        ' query runs inside the loop over dtsLocal's Mapa Resumo rows, which have to stay intact
        ' until that loop ends.
        Dim dtsLocal1 As DataSet
        ' Receives the per-row 60I results. It is kept apart from dtsLocal and dtsLocal1 for the
        ' same reason: the outer 60 loop still reads dtsLocal while this set is being filled.
        Dim dtsLocal2 As DataSet
        ' One SQL buffer shared by every section. Each section starts it with a plain assignment
        ' of "SELECT ", which discards the previous query text before the new one is appended
        ' piece by piece.
        Dim strSqlecf As String
        ' Each RegNN string collects all lines of one record family, each line ended by vbNewLine.
        ' The matching RegNNQuant counts how many lines were added. The strings are joined in
        ' order at the end, and the non-zero counts become pairs in record 90.
        Dim Reg10 As String
        Dim Reg10Quant As Integer
        Dim Reg11 As String
        Dim Reg11Quant As Integer
        Dim Reg50 As String
        Dim Reg50Quant As Integer
        Dim Reg54 As String
        Dim Reg54Quant As Integer
        ' Reg60 is shared by all 60 subtypes. The 60M, 60A, 60D and 60I lines are interleaved per
        ' Mapa Resumo row, and the 60R lines are appended after that loop. All of them are counted
        ' in Reg60Quant.
        Dim Reg60 As String
        Dim Reg60RQuant As Integer
        Dim Reg60Quant As Integer
        ' Reg61 likewise receives both the 61 lines and the 61R lines appended after them, and
        ' both are counted in Reg61Quant.
        Dim Reg61 As String
        Dim Reg61Quant As Integer
        Dim Reg61RQuant As Integer
        Dim Reg90 As String
        ' The whole file text, assembled from the record strings just before writing. It starts as
        ' Nothing, which VB's & operator treats as an empty string, so the first concatenation
        ' needs no special case.
        Dim Strings As String
        ' Reg75 is set to Nothing explicitly; the other record strings start as Nothing
        ' implicitly. Under &, Nothing behaves as an empty string, so a family whose flag is off
        ' adds nothing to the file.
        Dim Reg75 As String = Nothing
        Dim Reg75Quant As Integer
        ' Sum of the line counts of families 50, 54, 60, 61 and 75, counted only for families that
        ' produced at least one line. Record 90 writes it as the grand total after adding a fixed
        ' 3.
        Dim Reg90Total As Integer
        ' F1, Num75, Reg90Num90 and the loop counters below are used only when record 90 is longer
        ' than 120 characters and must be split over several lines. F1 keeps the unsplit record,
        ' Num75 its part after the 30-character header, and Reg90Num90 the number of 90 lines,
        ' which is written into every one of them.
        Dim F1 As String
        Dim Num75 As String
        Dim Reg90Num90 As Integer
        Dim Reg90NLinhas As Integer
        Dim cont As Integer
        Dim Reg90tmp2 As String
        Dim contLinha As Integer
        Dim intRegistro As Integer
        ' Row indices for dtsLocal1 (60D) and dtsLocal2 (60I). Using them leaves the outer
        ' intRegistro, which still points at the current Mapa Resumo row, untouched inside the
        ' inner loops.
        Dim dtsAux1_indice As Integer
        Dim dtsAux2_indice As Integer

        ' Default result. Both the early Exit Function paths and the Catch block rely on it to
        ' return False.
        FrmSintegra = False
        Try
            ' Timestamp taken once at the start and held as text. It is used only at the end to
            ' name the output file, so the name reflects when generation began, however long the
            ' queries take.
            Dim gx As String = Now
            Reg10Quant = 0
            ' Record 10 is a single header line built from configuration values on UsarCLS. Each
            ' formatter call gets the record type, a field label, the value and a width, and the
            ' pieces are concatenated in field order to form the line.
            If itemGera10 Then
                Reg10 = UsarCLS.StringFormatoPAF("10", "TIPO", "10", 2)
                ' TextoLimpoPAF cleans the configured CNPJ before it is fitted into 14 positions.
                ' Its second argument is False here but True for the INSCRICAO value on the next
                ' line, so the two values are cleaned with different settings.
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "CGC", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCNPJ, False), 14)
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "INSCRICAO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigIE, True), 14)
                ' ConfigProprietarioLicenca is cut to 35 characters with Meio, and ConfigCidade to
                ' 30 with Mid, before being passed with the same widths. The formatter therefore
                ' receives text no longer than its field.
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "CONTRIBUINTE", Meio(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigProprietarioLicenca, False), 1, 35), 35)
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "MUNICIPIO", Mid(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCidade, False), 1, 30), 30)
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "ESTADO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEstado, False), 2)
                ' FAX goes through StringConverteEFD instead of StringFormatoPAF, with width 10
                ' and two Boolean flags. Trim strips surrounding spaces from the cleaned value
                ' first.
                Reg10 = Reg10 & StringConverteEFD("10", "FAX", Trim(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigFax, False)), 10, False, True)
                ' The period bounds come from itemDataUm and itemDataDois through C_Date. The same
                ' two fields also bound the date filter of every query below, so the header and
                ' the data cover the same inclusive range.
                Reg10 = Reg10 & UsarCLS.PeriodoFormatoPAF("10", "DATA INICIAL", C_Date(itemDataUm), False)
                Reg10 = Reg10 & UsarCLS.PeriodoFormatoPAF("10", "DATA FINAL", C_Date(itemDataDois), False)
                ' CONVENIO, NATUREZA OPERACAO and FINALIDADE are literal one-character values;
                ' nothing else in the function reads them.
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "CONVENIO", "3", 1)
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "NATUREZA OPERACAO", "3", 1)
                Reg10 = Reg10 & UsarCLS.StringFormatoPAF("10", "FINALIDADE", "1", 1)
                ' Record 10 is not counted in any RegNNQuant. The fixed 3 added to the grand total
                ' in record 90 covers lines such as this one.
                Reg10 = Reg10 & vbNewLine
            End If

            Reg11Quant = 0
            ' Record 11 is gated by itemGera10 as well, so records 10 and 11 are always written
            ' together or not at all.
            If itemGera10 Then
                Reg11 = UsarCLS.StringFormatoPAF("11", "TIPO", "11", 2)
                Reg11 = Reg11 & UsarCLS.StringFormatoPAF("11", "LOGRADOURO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEndereco, False), 34)
                ' NUMERO and CEP are written as numeric fields with False as the last flag, while
                ' the LOGRADOURO and COMPLEMENTO text fields go through StringFormatoPAF.
                Reg11 = Reg11 & UsarCLS.NumeroFormatoPAF("11", "NUMERO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigNumero, False), 5, False)
                Reg11 = Reg11 & UsarCLS.StringFormatoPAF("11", "COMPLEMENTO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigComplemento, False), 22)
                ' BAIRRO and CONTATO are read from the "Sintegra" section of the file named by
                ' UsarCLS.arqConfig rather than from UsarCLS properties. A missing BAIRRO key
                ' yields an empty value, while a missing Contato key yields the literal "CONTATO".
                Reg11 = Reg11 & UsarCLS.StringFormatoPAF("11", "BAIRRO", ReadConfig("Sintegra", "BAIRRO", "", UsarCLS.arqConfig), 15)
                Reg11 = Reg11 & UsarCLS.NumeroFormatoPAF("11", "CEP", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCEP, False), 8, False)
                Reg11 = Reg11 & UsarCLS.StringFormatoPAF("11", "CONTATO", ReadConfig("Sintegra", "Contato", "CONTATO", UsarCLS.arqConfig), 28)
                ' TELEFONE, like FAX, is formatted through StringConverteEFD, here with width 12
                ' and the same two flags.
                Reg11 = Reg11 & StringConverteEFD("11", "TELEFONE", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigTelefone, False), 12, False, True)
                Reg11 = Reg11 & vbNewLine
            End If

            Reg50Quant = 0
            ' Record 50 writes one line per group of item rows sharing COO, CPF/CNPJ, CFOP, date,
            ' store, Aliquota, Cancelado and PED. Only rows of the period for the configured store
            ' with PED = 1 are included.
            If itemGera50 Then
                ' The query wraps two matching SELECTs in a derived table [Tmp]: one over [ECF
                ' Item Log] and [ECF Log], the other over the Local pair. This lets the combined
                ' rows be ordered as one set by date and COO.
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & vbTab & "[Tmp].* "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & "   SELECT "
                strSqlecf = strSqlecf & vbTab & "    I.[COO], "
                strSqlecf = strSqlecf & vbTab & "    E.[CPF/CNPJ], "
                ' I.E., Modelo NF, Emitente and Serie NF are string literals in both halves of the
                ' union. Every 50 line therefore carries the same values in those fields.
                strSqlecf = strSqlecf & vbTab & "    'ISENTO' as [I.E.], "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "    '01' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & "    'P' as [Emitente], "
                strSqlecf = strSqlecf & vbTab & "    '1' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & "    I.[CFOP], "
                ' Valor Total is the group's sum of Quantidade × Valor Liquido, cast to money.
                ' Example: 2 units at 10.00 plus 1 unit at 5.00 give 25.00.
                strSqlecf = strSqlecf & vbTab & "    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                ' Each tax column is a correlated subquery over the same table, matched on date,
                ' store, COO, Aliquota, PED and CFOP and filtered by Tributo. For Tributo 'T', 2
                ' units at 10.00 give a base of 20.00. ISNULL turns a group with no matching rows
                ' into 0 instead of NULL.
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                ' Valor ICMS multiplies the same 'T' amount by Aliquota / 100. Example: a base of
                ' 20.00 at Aliquota 18 gives 3.60 after the cast to money.
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                ' Rows with Tributo 'N' or 'I' are summed together into one column, and 'F' goes
                ' to Outras on the next line. A Tributo outside 'T', 'N', 'I' and 'F' lands in
                ' none of the four tax columns but still counts in Valor Total.
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                strSqlecf = strSqlecf & vbTab & "    I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "    I.[Cancelado] "
                strSqlecf = strSqlecf & "   FROM "
                ' Comma join with the matching conditions in WHERE. An item row appears only if an
                ' [ECF Log] row exists with the same date, store, PED and COO; that row supplies
                ' the CPF/CNPJ.
                strSqlecf = strSqlecf & vbTab & "    [ECF Item Log] I, [ECF Log] E "
                strSqlecf = strSqlecf & "   WHERE "
                ' The date bounds are inclusive at both ends. They and the store number are
                ' spliced into the SQL text through UsarCLS.C_dateCampo and C_numCampo.
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                strSqlecf = strSqlecf & "   AND "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                ' Grouping also by Aliquota and CFOP means one COO whose items use two aliquotas
                ' produces two 50 lines with the same NUMERO NF.
                strSqlecf = strSqlecf & "   GROUP BY "
                strSqlecf = strSqlecf & " " & vbTab & "    I.[COO], "
                strSqlecf = strSqlecf & vbTab & "    E.[CPF/CNPJ], "
                strSqlecf = strSqlecf & vbTab & "    I.[CFOP], "
                strSqlecf = strSqlecf & " " & vbTab & "    I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "    I.[Nº Loja], "
                strSqlecf = strSqlecf & vbTab & "    I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "    I.[Cancelado], "
                strSqlecf = strSqlecf & "   " & vbTab & "I.[PED] "
                ' UNION ALL keeps every row from both halves without removing repeats. The outer
                ' query here only orders the rows and does no further grouping.
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & "   SELECT "
                strSqlecf = strSqlecf & vbTab & "    I.[COO], "
                strSqlecf = strSqlecf & vbTab & "    E.[CPF/CNPJ], "
                strSqlecf = strSqlecf & vbTab & "    'ISENTO' as [I.E.], "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "    '01' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & "    'P' as [Emitente], "
                strSqlecf = strSqlecf & vbTab & "    '1' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & "    I.[CFOP], "
                strSqlecf = strSqlecf & vbTab & "    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                strSqlecf = strSqlecf & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                strSqlecf = strSqlecf & vbTab & "    I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "    I.[Cancelado] "
                strSqlecf = strSqlecf & "   FROM "
                ' The second half reads the Local tables with the same columns, filters and
                ' grouping, so both halves return the identical column list the union requires.
                strSqlecf = strSqlecf & vbTab & "    [ECF Item Log Local] I, [ECF Log Local] E "
                strSqlecf = strSqlecf & "   WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                strSqlecf = strSqlecf & "   AND "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                strSqlecf = strSqlecf & "   GROUP BY "
                strSqlecf = strSqlecf & " " & vbTab & "    I.[COO], "
                strSqlecf = strSqlecf & vbTab & "    E.[CPF/CNPJ], "
                strSqlecf = strSqlecf & vbTab & "    I.[CFOP], "
                strSqlecf = strSqlecf & " " & vbTab & "    I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "    I.[Nº Loja], "
                strSqlecf = strSqlecf & vbTab & "    I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "    I.[Cancelado], "
                strSqlecf = strSqlecf & vbTab & "    I.[PED] "
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                ' Lines come out ordered by date and then COO. Rows from the main and Local tables
                ' interleave when they share a date.
                strSqlecf = strSqlecf & "ORDER BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[COO]"
                ' Disposes any result set an earlier section left in dtsLocal before it is filled
                ' again. For this first query the variable is still Nothing and the test skips the
                ' call.
                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                ' RetornaConsulta runs the SQL on UsarCLS.ConexaoDados and reports success. On
                ' failure the whole function stops with False and writes no file, even if earlier
                ' sections already built lines.
                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                ' With zero rows, Reg50 stays empty and Reg50Quant stays 0, which also removes the
                ' 50 pair from record 90.
                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "TIPO", "50", 2)
                    ' CPF/CNPJ is cleaned with TextoLimpoPAF and written as a 14-wide numeric
                    ' field, while I.E. on the next line is written as text. UF repeats
                    ' ConfigEstado, as in record 10.
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "CNPJ", UsarCLS.TextoLimpoPAF(dtsLocal.Tables(0).Rows(intRegistro).Item("CPF/CNPJ"), False), 14, False)
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "INSCRICAO", UsarCLS.TextoLimpoPAF(dtsLocal.Tables(0).Rows(intRegistro).Item("I.E."), False), 14)
                    ' DATA EMISSAO is the row's Data Movimento passed through C_Date and
                    ' PeriodoFormatoPAF, the same route the period bounds take in record 10.
                    Reg50 = Reg50 & UsarCLS.PeriodoFormatoPAF("50", "DATA EMISSAO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "UF", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEstado, False), 2)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "MODELO NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Modelo NF"), 2, False)
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "SERIE NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Serie NF"), 3)
                    ' The COO fills the six-digit NUMERO NF field, and CFOP the four-digit field
                    ' after it.
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "NUMERO NF", dtsLocal.Tables(0).Rows(intRegistro).Item("COO"), 6, False)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "CFOP", dtsLocal.Tables(0).Rows(intRegistro).Item("CFOP"), 4, False)
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "EMITENTE", dtsLocal.Tables(0).Rows(intRegistro).Item("Emitente"), 1)
                    ' Money fields use width 13 and True as the last NumeroFormatoPAF argument,
                    ' while codes and counts pass False. ALIQUOTA ICMS also passes True, with
                    ' width 4.
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "VALOR TOTAL NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor Total"), 13, True)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "BASE CALCULO ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Base de Calculo ICMS"), 13, True)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "VALOR ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor ICMS"), 13, True)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "ISENTA OU NAO TRIBUTADA", dtsLocal.Tables(0).Rows(intRegistro).Item("Isenta ou nao-Tributada"), 13, True)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "OUTRAS", dtsLocal.Tables(0).Rows(intRegistro).Item("Outras"), 13, True)
                    Reg50 = Reg50 & UsarCLS.NumeroFormatoPAF("50", "ALIQUOTA ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), 4, True)
                    ' SITUACAO takes the group's raw Cancelado value as one character, and
                    ' vbNewLine ends the 50 line.
                    Reg50 = Reg50 & UsarCLS.StringFormatoPAF("50", "SITUACAO", dtsLocal.Tables(0).Rows(intRegistro).Item("Cancelado"), 1) & vbNewLine
                    ' The counter is advanced by turning the Integer into text, reading it back
                    ' with C_dblCampo and adding 1, then storing the result in the Integer. Every
                    ' family's counter is advanced this way.
                    Reg50Quant = C_dblCampo(CStr(Reg50Quant)) + 1
                Next
            End If

            Reg54Quant = 0
            ' Record 54 writes one line per item row, with no grouping. The rows are joined to
            ' [ECF Log] for CPF/CNPJ and ordered by date, COO and Numero Item across both tables.
            If itemGera54 Then
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & vbTab & "[Tmp].* "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "E.[CPF/CNPJ], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'01' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'1' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CFOP],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CST],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item],"
                ' Quantities and values are cast to money. Valor uses Valor Unitario rather than
                ' the Valor Liquido used by record 50, and Desconto is carried in a column of its
                ' own.
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Desconto] as [money]) as [Desconto], "
                ' Both ICMS bases hold the same gross amount, Quantidade × Valor Unitario. Any
                ' difference between the two written fields comes only from BaseCalculo, which
                ' receives a different flag for each.
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                ' IPI is the constant 0 cast to money, so the VALOR DO IPI field is always zero.
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(0 as [money]) as [IPI], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo] "
                strSqlecf = strSqlecf & "   FROM "
                strSqlecf = strSqlecf & vbTab & "    [ECF Item Log] I, [ECF Log] E "
                strSqlecf = strSqlecf & "   WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                strSqlecf = strSqlecf & "   AND "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "E.[CPF/CNPJ], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'01' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'1' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CFOP],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CST],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item],"
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item],"
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Desconto] as [money]) as [Desconto], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                strSqlecf = strSqlecf & vbTab & "  " & vbTab & "CAST(0 as [money]) as [IPI], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo] "
                strSqlecf = strSqlecf & "   FROM "
                strSqlecf = strSqlecf & vbTab & "    [ECF Item Log Local] I, [ECF Log Local] E "
                strSqlecf = strSqlecf & "   WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                strSqlecf = strSqlecf & "   AND "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                strSqlecf = strSqlecf & "ORDER BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[COO], "
                ' Ordering by Numero Item after COO keeps the items of one COO together and in
                ' sequence.
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Numero Item]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                ' Same per-row pattern as record 50: the fields are appended to Reg54 in layout
                ' order, the line is ended with vbNewLine and counted once.
                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    Reg54 = Reg54 & UsarCLS.StringFormatoPAF("54", "TIPO", "54", 2)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "CNPJ", UsarCLS.TextoLimpoPAF(dtsLocal.Tables(0).Rows(intRegistro).Item("CPF/CNPJ"), False), 14, False)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "MODELO NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Modelo NF"), 2, False)
                    Reg54 = Reg54 & UsarCLS.StringFormatoPAF("54", "SERIE NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Serie NF"), 3)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "NUMERO NF", dtsLocal.Tables(0).Rows(intRegistro).Item("COO"), 6, False)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "CFOP", dtsLocal.Tables(0).Rows(intRegistro).Item("CFOP"), 4, False)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "CST", dtsLocal.Tables(0).Rows(intRegistro).Item("CST"), 3, False)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "NUMERO DO ITEM", dtsLocal.Tables(0).Rows(intRegistro).Item("Numero Item"), 3, False)
                    Reg54 = Reg54 & UsarCLS.StringFormatoPAF("54", "CODIGO PRODUTO OU SERVICO", dtsLocal.Tables(0).Rows(intRegistro).Item("Código Item"), 14)
                    ' QUANTIDADE uses QuantidadeFormatoPAF with width 11, not NumeroFormatoPAF.
                    ' The value and discount fields that follow use width 12 with the money flag.
                    Reg54 = Reg54 & UsarCLS.QuantidadeFormatoPAF("54", "QUANTIDADE", dtsLocal.Tables(0).Rows(intRegistro).Item("Quantidade"), 11, True)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "VALOR DO PRODUTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor"), 12, True)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "VALOR DO DESCONTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Desconto"), 12, True)
                    ' BaseCalculo receives the row's Tributo and the gross base: False for the
                    ' ordinary base here, True for the substitution base on the next line. Its
                    ' result, not the raw column, is what gets formatted.
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "BASE CALCULO ICMS", BaseCalculo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tributo"), dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo ICMS"), False), 12, True)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "BASE CALCULO ICMS SUBSTITUICAO", BaseCalculo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tributo"), dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo ICMS ST"), True), 12, True)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "VALOR DO IPI", dtsLocal.Tables(0).Rows(intRegistro).Item("IPI"), 12, True)
                    Reg54 = Reg54 & UsarCLS.NumeroFormatoPAF("54", "ALIQUOTA ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), 4, True) & vbNewLine
                    Reg54Quant = C_dblCampo(CStr(Reg54Quant)) + 1
                Next
            End If

            Reg60Quant = 0
            ' Record 60 walks the [Mapa Resumo] rows of the period, one per date and ECF. For each
            ' row it emits the enabled subtypes in the order 60M, 60A, 60D, 60I; the 60R lines
            ' follow separately after the loop.
            If itemGera60 Then
                ' ================================================================================
                ' Reducao Z
                ' ================================================================================
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & vbTab & "R.*, "
                ' COO Começo is the COO of the latest earlier Mapa Resumo row for the same Nº
                ' Serie ECF, Nº ECF and store, plus 1. Example: if that row has COO 1500, this row
                ' starts at 1501. With no earlier row the subquery yields NULL.
                strSqlecf = strSqlecf & vbTab & "(SELECT TOP 1 [COO] + 1 FROM [Mapa Resumo] WHERE [Nº Serie ECF] = R.[Nº Serie ECF] AND [Nº ECF] = R.[Nº ECF] AND [Data Movimento] < R.[Data Movimento] AND [Nº Loja] = R.[Nº Loja] ORDER BY [Data Movimento] DESC) as [COO Começo] "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "[Mapa Resumo] R "
                strSqlecf = strSqlecf & "WHERE "
                ' Rows with a NULL Data Movimento are excluded. Ordering by date then Nº ECF keeps
                ' the lines of one day together.
                strSqlecf = strSqlecf & "   R.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND R.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND R.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND R.[Data Movimento] IS NOT NULL "
                strSqlecf = strSqlecf & "ORDER BY "
                strSqlecf = strSqlecf & vbTab & "R.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "R.[Nº ECF]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                ' A failed query here ends the function before any 60 lines exist. The 50 and 54
                ' text already built is discarded with the local variables.
                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                ' Loop over the Mapa Resumo rows. All subtypes below read the current row through
                ' intRegistro, including the inner 60D and 60I queries.
                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    ' A row whose COO Começo is NULL is skipped entirely and produces no 60M, 60A,
                    ' 60D or 60I lines. This is the case, for example, for the first Mapa Resumo
                    ' row stored for an ECF.
                    If Not IsDBNull(dtsLocal.Tables(0).Rows(intRegistro).Item("COO Começo")) Then
                        If itemGera60M Then
                            ' Type and subtype are written as one three-character field, here
                            ' "60M".
                            Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60M", "TIPO E SUBTIPO", "60M", 3)
                            Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60M", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                            Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60M", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "NUMERO DO ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº ECF"), 3, False)
                            ' MODELO DO DOCUMENTO FISCAL is the literal "2D", the same literal
                            ' later used by 60I.
                            Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60M", "MODELO DO DOCUMENTO FISCAL", "2D", 2)
                            ' COO INICIAL and COO FINAL bracket the day. Example: with COO Começo
                            ' 1501 and this row's COO 1620, the line reports 1501 to 1620.
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "COO INICIAL", dtsLocal.Tables(0).Rows(intRegistro).Item("COO Começo"), 6, False)
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "COO FINAL", dtsLocal.Tables(0).Rows(intRegistro).Item("COO"), 6, False)
                            ' CRZ and CRO go into six-digit and three-digit numeric fields.
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "CONTADOR Z", dtsLocal.Tables(0).Rows(intRegistro).Item("CRZ"), 6, False)
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "REINICIO DE OPERACAO", dtsLocal.Tables(0).Rows(intRegistro).Item("CRO"), 3, False)
                            ' Venda Bruta and Totalizador Geral use width 16 with the money flag.
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "MOVIMENTO DO DIA", dtsLocal.Tables(0).Rows(intRegistro).Item("Venda Bruta"), 16, True)
                            Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60M", "TG FINAL", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador Geral"), 16, True)
                            ' A 37-position blank field closes the 60M line before the line break.
                            Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60M", "BRANCOS", "", 37) & vbNewLine
                            Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                        End If

                        ' ================================================================================
                        ' Impressao de cupon fiscal emitido para cada TOTALIZADOR PARCIAIS (TRIBUTADO E ISENTO)
                        ' ================================================================================
                        If itemGera60A Then
                            ' TP 01 to TP 16 are handled by sixteen blocks that differ only in the
                            ' column suffix. A 60A line is written only when that Base Calculo TP
                            ' column is non-zero. Example: a day with bases only in TP 01 and TP
                            ' 04 yields exactly two lines from these blocks.
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 01") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                ' The ALIQUOTA text comes from TributoCampo, given the Tipo TP
                                ' column, the TP value and a fixed "N" as the third argument. The
                                ' result is fitted into four positions.
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 01"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 01"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 01"), 12, True)
                                ' 79 blank positions close each 60A line.
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Same block as TP 01, reading the TP 02 columns. The blocks down to
                            ' TP 16 repeat it with the next suffix.
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 02") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 02"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 02"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 02"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 03") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 03"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 03"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 03"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 04") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 04"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 04"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 04"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 05") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 05"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 05"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 05"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 06") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 06"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 06"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 06"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 07") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 07"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 07"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 07"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 08") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 08"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 08"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 08"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 09") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 09"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 09"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 09"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 10") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 10"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 10"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 10"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 11") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 11"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 11"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 11"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 12") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 12"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 12"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 12"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 13") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 13"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 13"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 13"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 14") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 14"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 14"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 14"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 15") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 15"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 15"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 15"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Last of the sixteen partial totalizer blocks. The five blocks that
                            ' follow read named totalizer columns instead of TP columns.
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 16") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tipo TP 16"), dtsLocal.Tables(0).Rows(intRegistro).Item("TP 16"), "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Base Calculo TP 16"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' The five named totalizers each have their own column and a literal
                            ' first argument to TributoCampo: "F" here, then "I", "N", "CANC" and
                            ' "DESC". All pass "0" and "N" as the other two arguments and are
                            ' skipped when their column is zero.
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Substituicao Tributaria de ICMS") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("F", "0", "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Substituicao Tributaria de ICMS"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Totalizador de Insencao de ICMS, labelled through TributoCampo("I",
                            ' "0", "N").
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Insencao de ICMS") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("I", "0", "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Insencao de ICMS"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Totalizador de Nao Incidencia de ICMS, labelled through
                            ' TributoCampo("N", "0", "N").
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Nao Incidencia de ICMS") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("N", "0", "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Nao Incidencia de ICMS"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Totalizador de Cancelamentos em ICMS, labelled through
                            ' TributoCampo("CANC", "0", "N").
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Cancelamentos em ICMS") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("CANC", "0", "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Cancelamentos em ICMS"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If

                            ' Totalizador de Descontos em ICMS, labelled through
                            ' TributoCampo("DESC", "0", "N"). Like every 60A block, it adds one
                            ' line to Reg60Quant when written.
                            If dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Descontos em ICMS") <> 0 Then
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("DESC", "0", "N"), 4)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", dtsLocal.Tables(0).Rows(intRegistro).Item("Totalizador de Descontos em ICMS"), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            End If
                        End If

                        ' ================================================================================
                        ' Impressao de Cupone Fiscal com Total por Item
                        ' ================================================================================
                        If itemGera60D Then
                            ' 60D summarises the items for one day and one ECF serial. The inner
                            ' SELECTs take item rows from both tables for the current Mapa Resumo
                            ' row's date and serial, grouped by Código Item, Aliquota, Tributo and
                            ' Cancelado.
                            strSqlecf = "SELECT "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Quantidade]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Imposto]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                            strSqlecf = strSqlecf & "FROM "
                            strSqlecf = strSqlecf & vbTab & "( "
                            strSqlecf = strSqlecf & vbTab & "SELECT "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & "       I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            ' Per-group sums: quantity; the gross Quantidade × Valor Unitario,
                            ' used again as the ICMS base; and tax on Valor Liquido × Aliquota /
                            ' 100. Example: 3 units at 4.00 liquid and Aliquota 12 give a tax of
                            ' 1.44.
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & "FROM "
                            strSqlecf = strSqlecf & "       [ECF Item Log] I "
                            strSqlecf = strSqlecf & vbTab & "WHERE "
                            ' Date and serial come from the current outer row. C_strCampo formats
                            ' the serial for the SQL text, and Cupom Fiscal = 1 restricts the item
                            ' rows.
                            strSqlecf = strSqlecf & "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            strSqlecf = strSqlecf & vbTab & "GROUP BY "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            ' The Local half repeats the same query. Each half is grouped on its
                            ' own, so an item present in both tables gives two inner rows.
                            strSqlecf = strSqlecf & "UNION ALL "
                            strSqlecf = strSqlecf & vbTab & "SELECT "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & "FROM "
                            strSqlecf = strSqlecf & "       [ECF Item Log Local] I "
                            strSqlecf = strSqlecf & vbTab & "WHERE "
                            strSqlecf = strSqlecf & "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            strSqlecf = strSqlecf & vbTab & "GROUP BY "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & ") "
                            strSqlecf = strSqlecf & "as "
                            strSqlecf = strSqlecf & vbTab & "[Tmp] "
                            ' The outer GROUP BY merges those two rows, summing quantity, value,
                            ' base and tax, so each Código Item, Aliquota, Tributo and Cancelado
                            ' combination yields one 60D line. Example: 2 units in the main table
                            ' and 1 in Local become a quantity of 3.
                            strSqlecf = strSqlecf & "GROUP BY "
                            strSqlecf = strSqlecf & "   [Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                            strSqlecf = strSqlecf & "ORDER BY "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item]"

                            ' dtsLocal1 is disposed and refilled once per Mapa Resumo row, while
                            ' dtsLocal keeps the outer rows.
                            If dtsLocal1 IsNot Nothing Then
                                dtsLocal1.Dispose()
                            End If

                            ' A failure here, inside the outer loop, still aborts the whole
                            ' function with False and discards every line built so far.
                            If Not RetornaConsulta(dtsLocal1, UsarCLS.ConexaoDados, strSqlecf, False) Then
                                FrmSintegra = False
                                Exit Function
                            End If
                            ' One 60D line per merged group. With no item rows for that day and
                            ' serial, the loop body never runs.
                            For dtsAux1_indice = 0 To dtsLocal1.Tables(0).Rows.Count - 1
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60D", "TIPO", "60D", 3)
                                ' DATA MOVIMENTO and NUMERO SERIE ECF are copied from the outer
                                ' Mapa Resumo row, not from dtsLocal1.
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60D", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60D", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60D", "CODIGO PRODUTO", dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Código Item"), 14)
                                Reg60 = Reg60 & UsarCLS.QuantidadeFormatoPAF("60D", "QUANTIDADE", dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Quantidade"), 13, True)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60D", "VALOR LIQUIDO", dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Valor"), 16, True)
                                ' BASE CALCULO ICMS and, two lines below, VALOR DO ICMS both pass
                                ' through BaseCalculo with the group's Tributo and False.
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60D", "BASE CALCULO ICMS", BaseCalculo(dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Tributo"), dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Base de Calculo ICMS"), False), 16, True)
                                ' Unlike 60A, the third argument to TributoCampo here is the
                                ' group's own Cancelado value.
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60D", "ALIQUOTA", TributoCampo(dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Tributo"), dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Aliquota"), dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Cancelado")), 4)
                                ' 19 spaces pad the end of the 60D line before vbNewLine.
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60D", "VALOR DO ICMS", BaseCalculo(dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Tributo"), dtsLocal1.Tables(0).Rows(dtsAux1_indice).Item("Imposto"), False), 13, True) & Space(19) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            Next
                        End If

                        ' ================================================================================
                        ' Impressao de Cupon Fiscal com Todas as vendas por COO
                        ' ================================================================================
                        If itemGera60I Then
                            ' 60I repeats the 60D query with COO and Numero Item added to the
                            ' selected, grouped and ordered columns. It therefore gives one line
                            ' per item position within each COO rather than one per product.
                            strSqlecf = "SELECT "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[COO], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Quantidade]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Imposto]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                            strSqlecf = strSqlecf & "FROM "
                            strSqlecf = strSqlecf & vbTab & "( "
                            strSqlecf = strSqlecf & vbTab & "SELECT "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & "       I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & "FROM "
                            strSqlecf = strSqlecf & "       [ECF Item Log] I "
                            strSqlecf = strSqlecf & vbTab & "WHERE "
                            ' Same filters as 60D: the outer row's date and serial, the configured
                            ' store and Cupom Fiscal = 1.
                            strSqlecf = strSqlecf & "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            strSqlecf = strSqlecf & vbTab & "GROUP BY "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & "UNION ALL "
                            strSqlecf = strSqlecf & vbTab & "SELECT "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            strSqlecf = strSqlecf & vbTab & "    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & "FROM "
                            strSqlecf = strSqlecf & "       [ECF Item Log Local] I "
                            strSqlecf = strSqlecf & vbTab & "WHERE "
                            strSqlecf = strSqlecf & "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            strSqlecf = strSqlecf & vbTab & "GROUP BY "
                            strSqlecf = strSqlecf & "       I.[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[COO], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                            strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                            strSqlecf = strSqlecf & vbTab & ") "
                            strSqlecf = strSqlecf & "as "
                            strSqlecf = strSqlecf & vbTab & "[Tmp] "
                            ' The outer grouping again merges matching main and Local rows, now
                            ' also per COO and Numero Item.
                            strSqlecf = strSqlecf & "GROUP BY "
                            strSqlecf = strSqlecf & "   [Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[COO], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                            strSqlecf = strSqlecf & "ORDER BY "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Nº Serie ECF], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[COO], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Numero Item], "
                            strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item]"

                            ' dtsLocal2 is the third result set, freed and refilled once per Mapa
                            ' Resumo row.
                            If dtsLocal2 IsNot Nothing Then
                                dtsLocal2.Dispose()
                            End If

                            If Not RetornaConsulta(dtsLocal2, UsarCLS.ConexaoDados, strSqlecf, False) Then
                                FrmSintegra = False
                                Exit Function
                            End If

                            ' One 60I line per merged row of the current day and ECF serial.
                            For dtsAux2_indice = 0 To dtsLocal2.Tables(0).Rows.Count - 1
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60I", "TIPO", "60I", 3)
                                Reg60 = Reg60 & UsarCLS.PeriodoFormatoPAF("60I", "DATA MOVIMENTO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60I", "NUMERO SERIE ECF", dtsLocal.Tables(0).Rows(intRegistro).Item("Nº Serie ECF"), 20)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60I", "MODELO DO DOCUMENTO", "2D", 2)
                                ' COO and Numero Item come from the inner row, while date and
                                ' serial come from the outer Mapa Resumo row.
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60I", "COO", dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("COO"), 6, False)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60I", "NUMERO DO ITEM", dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Numero Item"), 3, False)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60I", "CODIGO PRODUTO", dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Código Item"), 14)
                                Reg60 = Reg60 & UsarCLS.QuantidadeFormatoPAF("60I", "QUANTIDADE", dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Quantidade"), 13, True)
                                ' VALOR LIQUIDO has width 13 here, against 16 in 60D, and the base
                                ' and tax fields use 12.
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60I", "VALOR LIQUIDO", dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Valor"), 13, True)
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60I", "BASE CALCULO ICMS", BaseCalculo(dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Tributo"), dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Base de Calculo ICMS"), False), 12, True)
                                Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60I", "ALIQUOTA", TributoCampo(dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Tributo"), dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Aliquota"), dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Cancelado")), 4)
                                ' 16 spaces end the 60I line before vbNewLine.
                                Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60I", "VALOR DO ICMS", BaseCalculo(dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Tributo"), dtsLocal2.Tables(0).Rows(dtsAux2_indice).Item("Imposto"), False), 12, True) & Space(16) & vbNewLine
                                Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                            Next
                        End If
                    End If
                Next
            End If

            Reg60RQuant = 0
            ' 60R aggregates the whole period by month, year, Código Item, Aliquota, Tributo and
            ' Cancelado from both tables. It keeps only rows with Cupom Fiscal = 1 and Cancelado =
            ' 'N'. It runs once, outside the Mapa Resumo loop, so its lines follow all other 60
            ' lines in Reg60.
            If itemGera60R Then
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & "   [Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Quantidade]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & "       MONTH(I.[Data Movimento]) as [Mes], "
                strSqlecf = strSqlecf & "       YEAR(I.[Data Movimento]) as [Ano], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                ' Unlike 60D and 60I, this filter uses the period bounds instead of one day and
                ' one serial, and drops cancelled rows.
                strSqlecf = strSqlecf & "       I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & "       MONTH(I.[Data Movimento]), "
                strSqlecf = strSqlecf & "       YEAR(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & "       MONTH(I.[Data Movimento]) as [Mes], "
                strSqlecf = strSqlecf & "       YEAR(I.[Data Movimento]) as [Ano], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log Local] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & "       I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & "       MONTH(I.[Data Movimento]), "
                strSqlecf = strSqlecf & "       YEAR(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                ' The outer GROUP BY sums the main and Local partial results, so an item sold in
                ' the same month in both tables gives one 60R line.
                strSqlecf = strSqlecf & "GROUP BY "
                strSqlecf = strSqlecf & "   [Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                strSqlecf = strSqlecf & "ORDER BY "
                ' Lines are ordered by year, then month, then Código Item.
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                ' The loop reuses dtsLocal and intRegistro, which is possible because the Mapa
                ' Resumo rows are no longer needed here.
                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60R", "TIPO", "60R", 3)
                    ' Mes and Ano are joined as text by & without zero padding. Month 3 with a
                    ' four-digit year gives five digits and month 11 gives six, before
                    ' NumeroFormatoPAF fits the value into 6.
                    Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60R", "MES E ANO EMISSAO", dtsLocal.Tables(0).Rows(intRegistro).Item("Mes") & dtsLocal.Tables(0).Rows(intRegistro).Item("Ano"), 6, False)
                    Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60R", "CODIGO PRODUTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Código Item"), 14)
                    Reg60 = Reg60 & UsarCLS.QuantidadeFormatoPAF("60R", "QUANTIDADE", dtsLocal.Tables(0).Rows(intRegistro).Item("Quantidade"), 13, True)
                    Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60R", "VALOR BRUTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor"), 16, True)
                    Reg60 = Reg60 & UsarCLS.NumeroFormatoPAF("60R", "BASE CALCULO ICMS", BaseCalculo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tributo"), dtsLocal.Tables(0).Rows(intRegistro).Item("Base de Calculo ICMS"), False), 16, True)
                    ' ALIQUOTA goes through TributoCampo with the group's Cancelado, then 54
                    ' spaces end the line.
                    Reg60 = Reg60 & UsarCLS.StringFormatoPAF("60R", "ALIQUOTA", TributoCampo(dtsLocal.Tables(0).Rows(intRegistro).Item("Tributo"), dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), dtsLocal.Tables(0).Rows(intRegistro).Item("Cancelado")), 4) & Space(54) & vbNewLine
                    ' 60R lines are counted in Reg60Quant together with the other subtypes.
                    Reg60Quant = C_dblCampo(CStr(Reg60Quant)) + 1
                Next
            End If

            Reg61Quant = 0
            ' Record 61 summarises, per date and Aliquota, the item rows with CNFM = 1 and
            ' Cancelado = 'N'. It carries the fixed literals "02", "D" and "1" as model, series
            ' and subseries.
            If itemGera61 Then
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Modelo NF], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Serie NF], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Subserie NF], "
                strSqlecf = strSqlecf & vbTab & "MIN([Tmp].[Numero Inicial de Ordem]) as [Numero Inicial de Ordem], "
                strSqlecf = strSqlecf & vbTab & "MAX([Tmp].[Numero Final de Ordem]) as [Numero Final de Ordem], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor ICMS]) as [Valor ICMS], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Isenta ou nao-Tributada]) as [Isenta ou nao-Tributada], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Outras]) as [Outras], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota] "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'02' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'D' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'1' as [Subserie NF], "
                ' The first and last COO of each group come from correlated MIN and MAX subqueries
                ' over the same table. They match on date, store, Aliquota, CNFM and Cancelado,
                ' but not on COO.
                strSqlecf = strSqlecf & vbTab & vbTab & "(SELECT MIN(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                strSqlecf = strSqlecf & vbTab & vbTab & "(SELECT MAX(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                ' Same Tributo split as record 50: 'T' for base and tax, 'N' or 'I' for the exempt
                ' column, 'F' for Outras. Because the subqueries do not match on COO, each one
                ' covers the whole day for that Aliquota.
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log] I"
                strSqlecf = strSqlecf & vbTab & "WHERE "
                ' The inner halves also group by store and CNFM, but the outer query regroups only
                ' by date, model, series, subseries and Aliquota.
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & " " & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Loja], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CNFM], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'02' as [Modelo NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'D' as [Serie NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "'1' as [Subserie NF], "
                strSqlecf = strSqlecf & vbTab & vbTab & "(SELECT MIN(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                strSqlecf = strSqlecf & vbTab & vbTab & "(SELECT MAX(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log Local] I"
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & " " & vbTab & "I.[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nº Loja], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[CNFM], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                ' The outer query merges the main and Local halves: MIN and MAX of the COO bounds,
                ' sums of the amounts. Example: main COOs 120–180 and Local 100–150 for one date
                ' and Aliquota produce a line reporting 100 to 180.
                strSqlecf = strSqlecf & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Modelo NF], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Serie NF], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Subserie NF], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota] "
                strSqlecf = strSqlecf & "ORDER BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Data Movimento], "
                ' Lines are ordered by date, then by the merged COO range.
                strSqlecf = strSqlecf & vbTab & "[Numero Inicial de Ordem], "
                strSqlecf = strSqlecf & vbTab & "[Numero Final de Ordem]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    ' TIPO is followed by 28 spaces before DATA EMISSAO.
                    Reg61 = Reg61 & UsarCLS.StringFormatoPAF("61", "TIPO", "61", 2) & Space(28)
                    Reg61 = Reg61 & UsarCLS.PeriodoFormatoPAF("61", "DATA EMISSAO", C_Date(dtsLocal.Tables(0).Rows(intRegistro).Item("Data Movimento")), False)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "MODELO NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Modelo NF"), 2, False)
                    Reg61 = Reg61 & UsarCLS.StringFormatoPAF("61", "SERIE NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Serie NF"), 3)
                    Reg61 = Reg61 & UsarCLS.StringFormatoPAF("61", "SUBSERIE NF", dtsLocal.Tables(0).Rows(intRegistro).Item("Subserie NF"), 2)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "NUMERO INICIAL DE ORDEM", dtsLocal.Tables(0).Rows(intRegistro).Item("Numero Inicial de Ordem"), 6, False)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "NUMERO FINAL DE ORDEM", dtsLocal.Tables(0).Rows(intRegistro).Item("Numero Final de Ordem"), 6, False)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "VALOR TOTAL", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor"), 13, True)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "BASE DE CALCULO ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Base de Calculo ICMS"), 13, True)
                    ' VALOR DO ICMS uses width 12, while the other amounts in record 61 use 13.
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "VALOR DO ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor ICMS"), 12, True)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "ISENTA OU NAO TRIBUTADA", dtsLocal.Tables(0).Rows(intRegistro).Item("Isenta ou nao-Tributada"), 13, True)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "OUTRAS", dtsLocal.Tables(0).Rows(intRegistro).Item("Outras"), 13, True)
                    ' ALIQUOTA takes four positions with the money flag, then one trailing space
                    ' and the line break.
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61", "ALIQUOTA", dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), 4, True) & Space(1) & vbNewLine
                    Reg61Quant = C_dblCampo(CStr(Reg61Quant)) + 1
                Next
            End If

            Reg61RQuant = 0
            ' 61R is the monthly item summary for rows with CNFM = 1 and Cancelado = 'N'. It is
            ' built like 60R, but its lines go into Reg61.
            If itemGera61R Then
                strSqlecf = "SELECT "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Quantidade]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Valor]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & "SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & "    MONTH(I.[Data Movimento]) as [Mes], "
                strSqlecf = strSqlecf & vbTab & vbTab & "YEAR(I.[Data Movimento]) as [Ano], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & "    MONTH(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "YEAR(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & "    MONTH(I.[Data Movimento]) as [Mes], "
                strSqlecf = strSqlecf & vbTab & vbTab & "YEAR(I.[Data Movimento]) as [Ano], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                strSqlecf = strSqlecf & vbTab & vbTab & "CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log Local] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & vbTab & "    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                strSqlecf = strSqlecf & vbTab & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & "    MONTH(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "YEAR(I.[Data Movimento]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Código Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Tributo], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Cancelado] "
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                strSqlecf = strSqlecf & "GROUP BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Tributo], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Cancelado] "
                strSqlecf = strSqlecf & "ORDER BY "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Ano], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Mes], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    Reg61 = Reg61 & UsarCLS.StringFormatoPAF("61R", "TIPO", "61R", 3)
                    ' Mes and Ano are concatenated the same way as in 60R, without padding the
                    ' month.
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61R", "MES E ANO EMISSAO", dtsLocal.Tables(0).Rows(intRegistro).Item("Mes") & dtsLocal.Tables(0).Rows(intRegistro).Item("Ano"), 6, False)
                    Reg61 = Reg61 & UsarCLS.StringFormatoPAF("61R", "CODIGO PRODUTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Código Item"), 14)
                    Reg61 = Reg61 & UsarCLS.QuantidadeFormatoPAF("61R", "QUANTIDADE", dtsLocal.Tables(0).Rows(intRegistro).Item("Quantidade"), 13, True)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61R", "VALOR BRUTO", dtsLocal.Tables(0).Rows(intRegistro).Item("Valor"), 16, True)
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61R", "BASE CALCULO ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Base de Calculo ICMS"), 16, True)
                    ' Unlike 60R, ALIQUOTA is written numerically from the Aliquota column without
                    ' TributoCampo, and the base is written without passing through BaseCalculo.
                    Reg61 = Reg61 & UsarCLS.NumeroFormatoPAF("61R", "ALIQUOTA", dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), 4, True) & Space(54) & vbNewLine
                    ' 61R lines add to Reg61Quant, the same counter as the 61 lines.
                    Reg61Quant = C_dblCampo(CStr(Reg61Quant)) + 1
                Next
            End If

            Reg75Quant = 0
            ' Record 75 lists the items found in the period with Nome Item, Unidade and Aliquota.
            ' It reads both tables for the configured store, without any PED, Cupom Fiscal or CNFM
            ' filter.
            If itemGera75 Then
                strSqlecf = "SELECT "
                ' DISTINCT applies to the whole selected row, not only to the parenthesised Código
                ' Item. An item recorded with two names, units or aliquotas therefore yields one
                ' 75 line per combination.
                strSqlecf = strSqlecf & vbTab & "DISTINCT([Tmp].[Código Item]), "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Nome Item], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Unidade], "
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Aliquota] "
                strSqlecf = strSqlecf & "FROM "
                strSqlecf = strSqlecf & vbTab & "( "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "DISTINCT(I.[Código Item]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nome Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Unidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                strSqlecf = strSqlecf & "UNION ALL "
                strSqlecf = strSqlecf & vbTab & "SELECT "
                strSqlecf = strSqlecf & vbTab & vbTab & "DISTINCT(I.[Código Item]), "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Nome Item], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Unidade], "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Aliquota] "
                strSqlecf = strSqlecf & vbTab & "FROM "
                strSqlecf = strSqlecf & vbTab & vbTab & "[ECF Item Log Local] I "
                strSqlecf = strSqlecf & vbTab & "WHERE "
                strSqlecf = strSqlecf & vbTab & vbTab & "I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                strSqlecf = strSqlecf & vbTab & ") "
                strSqlecf = strSqlecf & "as "
                strSqlecf = strSqlecf & vbTab & "[Tmp] "
                strSqlecf = strSqlecf & "ORDER BY "
                ' Lines are ordered by Código Item.
                strSqlecf = strSqlecf & vbTab & "[Tmp].[Código Item]"

                If dtsLocal IsNot Nothing Then
                    dtsLocal.Dispose()
                End If

                If Not RetornaConsulta(dtsLocal, UsarCLS.ConexaoDados, strSqlecf, False) Then
                    FrmSintegra = False
                    Exit Function
                End If

                For intRegistro = 0 To dtsLocal.Tables(0).Rows.Count - 1
                    ' Every 75 line repeats the period's start and end dates from itemDataUm and
                    ' itemDataDois.
                    Reg75 = Reg75 & UsarCLS.StringFormatoPAF("75", "TIPO", "75", 2)
                    Reg75 = Reg75 & UsarCLS.PeriodoFormatoPAF("75", "DATA INICIAL", C_Date(itemDataUm), False)
                    Reg75 = Reg75 & UsarCLS.PeriodoFormatoPAF("75", "DATA FINAL", C_Date(itemDataDois), False)
                    ' Código Item is trimmed before being fitted into 14 positions.
                    Reg75 = Reg75 & UsarCLS.StringFormatoPAF("75", "CÓDIGO PRODUTO", Trim(dtsLocal.Tables(0).Rows(intRegistro).Item("Código Item")), 14)
                    ' MERCOSUL is written as an empty value padded to 8 positions.
                    Reg75 = Reg75 & UsarCLS.StringFormatoPAF("75", "MERCOSUL", "", 8)
                    ' Nome Item is cut to 53 characters with Mid and written into 53 positions.
                    Reg75 = Reg75 & UsarCLS.StringFormatoPAF("75", "DESCRICAO", Mid(dtsLocal.Tables(0).Rows(intRegistro).Item("Nome Item"), 1, 53), 53)
                    Reg75 = Reg75 & UsarCLS.StringFormatoPAF("75", "Unidade", dtsLocal.Tables(0).Rows(intRegistro).Item("Unidade"), 6)
                    ' IPI and both REDUCAO fields are literal zeros; only the ICMS field comes
                    ' from the data.
                    Reg75 = Reg75 & UsarCLS.NumeroFormatoPAF("75", "IPI", "0", 5, True)
                    Reg75 = Reg75 & UsarCLS.NumeroFormatoPAF("75", "ICMS", dtsLocal.Tables(0).Rows(intRegistro).Item("Aliquota"), 4, True)
                    Reg75 = Reg75 & UsarCLS.NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS %", "0", 5, True)
                    Reg75 = Reg75 & UsarCLS.NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS ST VALOR", "0", 13, True) & vbNewLine
                    ' Each distinct row adds one to Reg75Quant, which decides whether the 75 pair
                    ' appears in record 90.
                    Reg75Quant = C_dblCampo(CStr(Reg75Quant)) + 1
                Next
            End If

            ' Record 90 is built whatever the flags are. It holds a 30-character header (type, CGC
            ' and INSCRICAO at widths 2, 14 and 14), then a 10-character pair of family code and
            ' count for each family with lines, and finally the 99 pair.
            Reg90Total = 0
            Reg90 = UsarCLS.StringFormatoPAF("90", "TIPO", "90", 2)
            Reg90 = Reg90 & UsarCLS.StringFormatoPAF("90", "CGC", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCNPJ, False), 14)
            Reg90 = Reg90 & UsarCLS.StringFormatoPAF("90", "INSCRICAO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigIE, True), 14)
            ' A family is listed only if its count is non-zero. Example: 12 lines of 50 add "50"
            ' followed by 12 in an eight-digit field, and raise Reg90Total by 12.
            If Reg50Quant <> 0 Then
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 50", "50", 2, False)
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 50", Reg50Quant, 8, False)
                Reg90Total = Reg90Total + Reg50Quant
            End If

            ' The 54 pair follows the same rule, using Reg54Quant.
            If Reg54Quant <> 0 Then
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 54", "54", 2, False)
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 54", Reg54Quant, 8, False)
                Reg90Total = Reg90Total + Reg54Quant
            End If

            ' Reg60Quant already includes every 60M, 60A, 60D, 60I and 60R line, so record 90
            ' lists one pair for all of them.
            If Reg60Quant <> 0 Then
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 60", "60", 2, False)
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 60", Reg60Quant, 8, False)
                Reg90Total = Reg90Total + Reg60Quant
            End If

            ' Reg61Quant likewise covers both the 61 and 61R lines.
            If Reg61Quant <> 0 Then
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 61", "61", 2, False)
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 61", Reg61Quant, 8, False)
                Reg90Total = Reg90Total + Reg61Quant
            End If

            ' The 75 pair closes the family list before the 99 pair.
            If Reg75Quant <> 0 Then
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 75", "75", 2, False)
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 75", Reg75Quant, 8, False)
                Reg90Total = Reg90Total + Reg75Quant
            End If

            ' Pair 99 carries the grand total of the file.
            Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS", "99", 2, False)
            ' The grand total is Reg90Total plus 3. Example: counts 12, 40 and 30 for 50, 54 and
            ' 60 give 85. The 3 matches the uncounted 10, 11 and single 90 line when itemGera10 is
            ' on and record 90 fits on one line.
            Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL", CStr(Reg90Total + 3), 8, False)

            ' At the stated widths, the record is 30 characters plus 10 per pair. Example: three
            ' families plus the 99 pair give 70 characters, which takes this branch.
            If Len(Reg90) <= 120 Then
                ' Pads to 125 characters and appends the one-digit count of 90 lines, here 1,
                ' giving a 126-character line. A 70-character record receives 55 spaces.
                Reg90 = Reg90 & Space(125 - Len(Reg90))
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", "1", 1, False)
            Else
                ' Longer records are split. Every output line repeats the 30-character header,
                ' holds at most 90 characters of pairs, and is padded to 125 before the count of
                ' 90 lines is appended.
                F1 = Reg90
                ' Num75 is everything after the header, starting at character 31, which is the
                ' pair list alone.
                Num75 = Mid(Reg90, 31)
                ' Reg90Num90 starts at 2, because this branch runs only when the pairs exceed 90
                ' characters.
                Reg90Num90 = 2
                ' Counts one more line for each further 90-character slice. Example: 200
                ' characters of pairs leave 111 from position 90, so the count becomes 3; from
                ' position 180 only 21 remain, so the loop stops at 3.
                For Reg90NLinhas = 1 To 9
                    cont = 90 * Reg90NLinhas

                    If Len(Mid(Num75, cont)) <= 90 Then
                        Exit For
                    Else
                        Reg90Num90 = Reg90Num90 + 1
                    End If
                Next

                ' The first line is characters 1 to 120 of the unsplit record taken through Meio,
                ' that is the header plus the first 90 characters of pairs. It is then padded to
                ' 125 and followed by the line count.
                Reg90 = Meio(F1, 1, 120)
                Reg90 = Reg90 & Space(125 - Len(Reg90))
                Reg90 = Reg90 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", Reg90Num90, 1, False)

                ' Each further line takes the next 90-character slice of Num75 after contLinha.
                ' The loop stops at the ninth slice at most, or earlier when the last slice is
                ' reached.
                For Reg90NLinhas = 1 To 9
                    contLinha = 90 * Reg90NLinhas

                    ' Example with 200 characters of pairs: at contLinha 90, 110 characters
                    ' remain, so slice 91–180 is written and the loop continues. At 180, 20
                    ' remain, so slice 181–200 is written as the last line, matching the count of
                    ' 3.
                    If Len(Mid(Num75, contLinha + 1)) > 90 Then
                        Reg90 = Reg90 & vbNewLine
                        ' Each continuation line begins with the first 30 characters of F1,
                        ' repeating the type, CGC and INSCRICAO header.
                        Reg90tmp2 = Meio(F1, 1, 30)
                        Reg90tmp2 = Reg90tmp2 & Meio(Num75, contLinha + 1, 90)
                        Reg90tmp2 = Reg90tmp2 & Space(125 - Len(Reg90tmp2))
                        Reg90tmp2 = Reg90tmp2 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", Reg90Num90, 1, False)
                        Reg90 = Reg90 & Reg90tmp2
                    Else
                        ' Final slice: same layout as above, after which the loop ends so no empty
                        ' continuation line is produced.
                        Reg90 = Reg90 & vbNewLine
                        Reg90tmp2 = Meio(F1, 1, 30)
                        Reg90tmp2 = Reg90tmp2 & Meio(Num75, contLinha + 1, 90)
                        Reg90tmp2 = Reg90tmp2 & Space(125 - Len(Reg90tmp2))
                        Reg90tmp2 = Reg90tmp2 & UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", Reg90Num90, 1, False)
                        Reg90 = Reg90 & Reg90tmp2
                        Exit For
                    End If
                Next
            End If

            ' Families are joined in the fixed order 10, 11, 50, 54, 60, 61, 75, 90. Each block
            ' ends with a line break except record 90, whose last line has none.
            Strings = Strings & Reg10
            Strings = Strings & Reg11
            Strings = Strings & Reg50
            Strings = Strings & Reg54
            Strings = Strings & Reg60
            Strings = Strings & Reg61
            Strings = Strings & Reg75
            Strings = Strings & Reg90

            ' Grava Arquivos
            arqName = "C:\Ms\SelleRioNet\" & UsarCLS.paf_laudo & Replace(C_Date(gx), "/", "") & Replace(C_Hora(gx), ":", "") & ".txt"
            ' The path assigned just above joins a fixed folder, UsarCLS.paf_laudo and the start
            ' timestamp with "/" and ":" removed. It is returned through arqName even if writing
            ' fails. The function result mirrors WriteFileIO's, which is called with True as its
            ' third argument.
            If UsarCLS.WriteFileIO(arqName, Strings, True) = True Then
                FrmSintegra = True
            Else
                FrmSintegra = False
            End If

        Catch e As Exception
            ' Any exception thrown in the body is shown to the user, and the function returns the
            ' False set at the start. arqName keeps whatever value it held when the exception
            ' occurred.
            MsgBox(e.Message)
        End Try
    End Function

End Class
