' Builds a Sintegra text file for one store from its fiscal printer logs, producing the record
' families one after another; each family runs one SQL Server query, and record 60 may run two
' more per reduction row, whose rows are formatted field by field through the UsarCLS PAF
' formatters into fixed-width lines. Each family's lines collect in their own string, and the
' detail families 50 to 75 increase a counter for every line they write. Record 90 must be built
' after all detail families because its pairs and grand total read those counters. Result sets,
' field buffers and loop indexes are shared by the sections and reused in turn, so each section
' resets what it uses before filling it. Once record 90 is done, the family strings are joined in
' a fixed order and written to one text file. Option Strict Off lets the code pass DataRow values,
' typed Object, straight into the formatters and compare them with numbers.
Option Strict Off
Option Explicit On

Imports ClassesMisterChefNet.Classes
Imports MisterChefNetECF.ECF


Imports MisterChefNetECF.ECF.InterECF.Modelos

Imports TecladoTouch
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports Xceed.Chart
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Security
Imports System.Security.Cryptography

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

#Region " ARQUIVOS FISCAL "

#Region " SINTEGRA "

    ''' <summary>
    ''' Builds the Sintegra text for store UsarCLS.ConfigLoja over the inclusive range
    ''' itemDataUm to itemDataDois. Each record type is switched by its itemGera flag. Every
    ''' section reads both ECF Item Log and ECF Item Log Local, with their header tables where
    ''' needed, combined with UNION ALL. On success arqName receives the path of the file and
    ''' the result is True; a failed query or any exception gives False.
    ''' </summary>
    Function FrmSintegra(ByRef arqName As String) As Boolean

        ' Holds the main result of whichever section is running. Record 60 keeps it unchanged for
        ' its whole outer loop, because 60M, 60A, 60D and 60I all read dados.Tables(0).Rows(i)
        ' while the inner queries go into dados1 and dados11. Every later section disposes it and
        ' refills it, so rows from one section never carry into the next.
        Dim dados As DataSet
        ' Holds the 60D item totals of the current Mapa Resumo row only. When itemGera60D is set,
        ' it is disposed and refilled once for each reduction row, so its rows never mix two
        ' reductions.
        Dim dados1 As DataSet
        ' Plays the same role as dados1, for the per-receipt 60I items. When itemGera60I is set,
        ' it is refilled once per reduction row.
        Dim dados11 As DataSet
        ' Each Lin variable holds the finished text of one record family, with every line already
        ' ended by vbNewLine. Lin10 and Lin11 are set with a single assignment, and Lin90 starts
        ' with one. The others grow with += one line at a time. Lin60 receives 60M, 60A, 60D, 60I
        ' and 60R, and Lin61 receives 61 and 61R, so each family's text is already in file order
        ' when the strings are joined at the end.
        Dim Lin10 As String
        Dim Lin11 As String
        Dim Lin50 As String
        Dim Lin54 As String
        Dim Lin60 As String
        Dim Lin61 As String
        Dim Lin75 As String
        Dim Lin90 As String
        ' The whole file. It is assembled only after record 90 is ready, by joining the Lin
        ' variables. It begins as Nothing, and the first += treats that as an empty string.
        Dim Texto As String
        ' atual is a String, so the Date returned by Now is converted to text on assignment, which
        ' Option Strict Off allows. The text follows the current culture's date and time format,
        ' and C_Date and C_Hora later receive that text when the file name is built.
        Dim atual As String

        ' Used only when record 90 needs more than one line. It then holds the totals part of
        ' Lin90, everything after the 30-column head.
        Dim textoTmp As String

        ' Field buffers for the record being built. Seventeen are declared because record 50, the
        ' widest record, fills every one of them.
        Dim campo1 As String
        Dim campo2 As String
        Dim campo3 As String
        Dim campo4 As String
        Dim campo5 As String
        Dim campo6 As String
        Dim campo7 As String
        Dim campo8 As String
        Dim campo9 As String
        Dim campo10 As String
        Dim campo11 As String
        Dim campo12 As String
        Dim campo13 As String
        Dim campo14 As String
        Dim campo15 As String
        Dim campo16 As String
        Dim campo17 As String

        ' Line counters per record family. Record 90 reads the counters of 50, 54, 60, 61 and 75.
        ' Each of these is reset to zero at the start of its section, so a family whose flag is
        ' off reports zero and gets no pair in record 90.
        Dim totalRegistro10 As Integer
        Dim totalRegistro11 As Integer
        Dim totalRegistro50 As Integer
        Dim totalRegistro54 As Integer
        Dim totalRegistro60 As Integer
        Dim totalRegistro60R As Integer
        Dim totalRegistro61 As Integer
        Dim totalRegistro61R As Integer
        Dim totalRegistro75 As Integer
        ' Collects the sum of the detail counters that receive a pair in record 90 and feeds the
        ' grand total of the 99 pair.
        Dim totalRegistro90 As Integer

        ' i walks the main result dados in every section. Inside the 60 loop, j walks dados1 and k
        ' walks dados11, so the inner loops never disturb the reduction row index i.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        ' Each section starts SQL with a plain assignment and then appends to it, so no text
        ' carries over from the previous section's query. Dates, the store and the serial are
        ' placed into the text through the UsarCLS C_ helpers.
        Dim SQL As String

        ' A query that fails returns False directly from inside the Try. Only exceptions thrown by
        ' the queries, formatters or file helper reach the Catch.
        Try

            ' The timestamp for the file name is taken here, once. It marks the start of
            ' generation, however long the queries take.
            atual = Now

            '10-Registro do Estabelecimento
            totalRegistro10 = 0
            ' Records 10 and 11 are both governed by itemGera10; record 11 has no flag of its
            ' own. When the flag is off, Lin10 and Lin11 stay Nothing and the file begins with
            ' the first detail record.
            If itemGera10 Then
                ' Every UsarCLS formatter call takes the record type, a field label, the value and
                ' a width, in that order. The width is the number of columns the field takes in
                ' the fixed-width line, and the record type and label travel with the value into
                ' the formatter.
                campo1 = UsarCLS.StringFormatoPAF("10", "TIPO", "10", 2)
                ' CNPJ and inscrição are the same two values that head record 90, where they are
                ' cleaned the same way. Inscrição is the only configuration value cleaned with
                ' TextoLimpoPAF's second argument set to True; every other call passes False.
                campo2 = UsarCLS.StringFormatoPAF("10", "CGC", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCNPJ, False), 14)
                campo3 = UsarCLS.StringFormatoPAF("10", "INSCRICAO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigIE, True), 14)
                ' Contribuinte and município are cut to 35 and 30 characters before
                ' formatting, the same widths that are passed.
                campo4 = UsarCLS.StringFormatoPAF("10", "CONTRIBUINTE", Meio(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigProprietarioLicenca, False), 1, 35), 35)
                campo5 = UsarCLS.StringFormatoPAF("10", "MUNICIPIO", Mid(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCidade, False), 1, 30), 30)
                campo6 = UsarCLS.StringFormatoPAF("10", "ESTADO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEstado, False), 2)
                ' Fax here, and telephone in record 11, go through StringConverteEFD instead of a
                ' UsarCLS formatter, at widths 10 and 12. The fax is trimmed before cleaning; the
                ' telephone is not.
                campo7 = StringConverteEFD("10", "FAX", Trim(UsarCLS.TextoLimpoPAF(UsarCLS.ConfigFax, False)), 10, False, True)
                ' Both ends of the requested period are passed through C_Date to the same period
                ' formatter that writes the sale dates of records 50, 60 and 61 and the period of
                ' record 75.
                campo8 = UsarCLS.PeriodoFormatoPAF("10", "DATA INICIAL", C_Date(itemDataUm), False)
                campo9 = UsarCLS.PeriodoFormatoPAF("10", "DATA FINAL", C_Date(itemDataDois), False)
                ' Convênio, natureza das operações and finalidade are fixed one-character codes
                ' written as constants. None of them is read from configuration.
                campo10 = UsarCLS.StringFormatoPAF("10", "CONVENIO", "3", 1)
                campo11 = UsarCLS.StringFormatoPAF("10", "NATUREZA OPERACAO", "3", 1)
                campo12 = UsarCLS.StringFormatoPAF("10", "FINALIDADE", "1", 1)
                ' Each record's line break is part of its last field. The campo variables are
                ' shared by all records. Only those listed in each concatenation are written;
                ' higher-numbered ones still hold values from earlier records.
                campo13 = vbNewLine

                ' Record 10 is exactly one line, so Lin10 is assigned once rather than appended
                ' to.
                Lin10 = campo1 & campo2 & campo3 & _
                        campo4 & campo5 & campo6 & _
                        campo7 & campo8 & campo9 & _
                        campo10 & campo11 & campo12 & campo13
            End If

            '11-Registro do Estabelecimento
            totalRegistro11 = 0
            If itemGera10 Then
                ' Record 11 is written under the same flag as record 10 and directly after it, so
                ' the two are either both present or both absent.
                campo1 = UsarCLS.StringFormatoPAF("11", "TIPO", "11", 2)
                campo2 = UsarCLS.StringFormatoPAF("11", "LOGRADOURO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEndereco, False), 34)
                ' Número and CEP go through the numeric formatter and the other address parts
                ' through the string formatter. Widths are 34 for logradouro, 5 for número, 22 for
                ' complemento, 15 for bairro, 8 for CEP and 28 for contato.
                campo3 = UsarCLS.NumeroFormatoPAF("11", "NUMERO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigNumero, False), 5, False, 2)
                campo4 = UsarCLS.StringFormatoPAF("11", "COMPLEMENTO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigComplemento, False), 22)
                ' Bairro and contato come from the "Sintegra" section of arqConfig. The other
                ' address fields come from UsarCLS properties.
                campo5 = UsarCLS.StringFormatoPAF("11", "BAIRRO", ReadConfig("Sintegra", "BAIRRO", "", UsarCLS.arqConfig), 15)
                campo6 = UsarCLS.NumeroFormatoPAF("11", "CEP", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCEP, False), 8, False, 2)
                ' The two ReadConfig calls differ only in key and third argument: an empty string
                ' for BAIRRO and the text CONTATO for Contato.
                campo7 = UsarCLS.StringFormatoPAF("11", "CONTATO", ReadConfig("Sintegra", "Contato", "CONTATO", UsarCLS.arqConfig), 28)
                campo8 = StringConverteEFD("11", "TELEFONE", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigTelefone, False), 12, False, True)
                campo9 = vbNewLine

                ' Record 11 is also a single line, with its line break carried in campo9.
                Lin11 = campo1 & campo2 & campo3 & _
                        campo4 & campo5 & campo6 & _
                        campo7 & campo8 & campo9
            End If

            '50-Registro Nota Fiscal
            totalRegistro50 = 0

            If itemGera50 Then

                ' Record 50 gets one line per COO, CPF/CNPJ, CFOP, rate and cancel flag, for
                ' PED = 1 items in the period. Each half of the UNION ALL joins an item table
                ' to its header table on date, store, PED and COO, one half for ECF Item Log
                ' and one for the Local pair. The outer ORDER BY interleaves both halves by
                ' date and COO. Model '01', series '1', emitter 'P' and I.E. 'ISENTO' are
                ' fixed in the query.
                SQL = "SELECT "
                ' The union is wrapped as derived table Tmp so that one ORDER BY sorts the rows of
                ' both log tables together. Neither inner half has an ORDER BY of its own.
                SQL += "	[Tmp].* "
                SQL += "FROM "
                SQL += "	( "
                SQL += "   SELECT "
                SQL += "	    I.[COO], "
                SQL += "	    E.[CPF/CNPJ], "
                SQL += "	    'ISENTO' as [I.E.], "
                SQL += "	    I.[Data Movimento], "
                SQL += "	    '01' as [Modelo NF], "
                SQL += "	    'P' as [Emitente], "
                SQL += "	    '1' as [Serie NF], "
                SQL += "	    I.[CFOP], "
                ' Valor Total is the group's sum of quantity times Valor Liquido. Example: items
                ' of 2 × 5.00 and 1 × 3.00 in the same group give 13.00. The CAST to money keeps
                ' four decimal places.
                SQL += "	    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                ' The four split columns are correlated subqueries on the item table alone. Each
                ' matches the group's date, store, COO, rate, PED and CFOP plus a Tributo code,
                ' but not Cancelado, so it sums the items with those keys whatever their cancel
                ' flag. ISNULL turns an empty match into 0.
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                SQL += "	    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                SQL += "	    I.[Aliquota], "
                SQL += "	    I.[Cancelado] "
                SQL += "   FROM "
                ' The comma join, with its conditions in WHERE, acts as an inner join. Items whose
                ' COO has no ECF Log row for the same date, store and PED are left out, and
                ' CPF/CNPJ comes from the matching header row. If one item matched several header
                ' rows, it would enter the SUM of Valor Total once per match. The subqueries read
                ' the item table alone and would not change.
                SQL += "	    [ECF Item Log] I, [ECF Log] E "
                SQL += "   WHERE "
                ' The date range is inclusive at both ends (>= and <=), and only the
                ' configured store is read.
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                SQL += "   AND "
                SQL += "	    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                ' Nº Loja and PED are fixed by the WHERE clause, so grouping on them splits
                ' nothing. They are listed because the correlated subqueries in the select list
                ' refer to I.[Nº Loja] and I.[PED], and SQL Server only accepts outer columns
                ' there that are grouping columns.
                SQL += "   GROUP BY "
                SQL += " 	    I.[COO], "
                SQL += "	    E.[CPF/CNPJ], "
                SQL += "	    I.[CFOP], "
                SQL += " 	    I.[Data Movimento], "
                SQL += "	    I.[Nº Loja], "
                SQL += "	    I.[Aliquota], "
                ' Grouping on Cancelado means that a COO with both cancelled and uncancelled items
                ' at the same rate and CFOP gives two 50 lines, one per flag, and SITUACAO shows
                ' each flag.
                SQL += "	    I.[Cancelado], "
                SQL += "   	I.[PED] "

                ' UNION ALL keeps both halves in full, so a COO logged in both table pairs yields
                ' a 50 line from each. Nothing merges them afterwards.
                SQL += "UNION ALL "

                SQL += "   SELECT "
                SQL += "	    I.[COO], "
                SQL += "	    E.[CPF/CNPJ], "
                SQL += "	    'ISENTO' as [I.E.], "
                SQL += "	    I.[Data Movimento], "
                SQL += "	    '01' as [Modelo NF], "
                SQL += "	    'P' as [Emitente], "
                SQL += "	    '1' as [Serie NF], "
                SQL += "	    I.[CFOP], "
                SQL += "	    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                SQL += "	    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                SQL += "	    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                SQL += "	    I.[Aliquota], "
                SQL += "	    I.[Cancelado] "
                SQL += "   FROM "
                SQL += "	    [ECF Item Log Local] I, [ECF Log Local] E "
                SQL += "   WHERE "
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                SQL += "   AND "
                SQL += "	    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                SQL += "   GROUP BY "
                SQL += " 	    I.[COO], "
                SQL += "	    E.[CPF/CNPJ], "
                SQL += "	    I.[CFOP], "
                SQL += " 	    I.[Data Movimento], "
                SQL += "	    I.[Nº Loja], "
                SQL += "	    I.[Aliquota], "
                SQL += "	    I.[Cancelado], "
                SQL += "	    I.[PED] "
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                SQL += "ORDER BY "
                SQL += "	[Tmp].[Data Movimento], "
                ' Rows that share a date and COO, such as the different rates of one receipt, have
                ' no further sort key. Their order relative to each other is whatever SQL Server
                ' returns.
                SQL += "	[Tmp].[COO]"

                ' dados is reused for the main query of every section. The previous result is
                ' disposed before the next query fills the variable; on first use it is
                ' Nothing and nothing is disposed.
                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                ' A failed query ends the whole generation with False before any file is
                ' written. arqName then keeps its incoming value.
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If
                ' One 50 line is written per result row. An empty result leaves Lin50 as Nothing
                ' and totalRegistro50 at zero, so record 90 gets no 50 pair.
                For i = 0 To dados.Tables(0).Rows.Count - 1
                    campo1 = UsarCLS.StringFormatoPAF("50", "TIPO", "50", 2)
                    ' The buyer's CPF/CNPJ from the header is cleaned and then formatted as a
                    ' 14-wide number. UF, by contrast, is always the store's own state from
                    ' configuration, not the buyer's.
                    campo2 = UsarCLS.NumeroFormatoPAF("50", "CNPJ", UsarCLS.TextoLimpoPAF(dados.Tables(0).Rows(i)("CPF/CNPJ"), False), 14, False, 2)
                    campo3 = UsarCLS.StringFormatoPAF("50", "INSCRICAO", UsarCLS.TextoLimpoPAF(dados.Tables(0).Rows(i)("I.E."), False), 14)
                    campo4 = UsarCLS.PeriodoFormatoPAF("50", "DATA EMISSAO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                    campo5 = UsarCLS.StringFormatoPAF("50", "UF", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigEstado, False), 2)
                    ' Modelo NF and Serie NF are the query constants '01' and '1'. The model goes
                    ' through the numeric formatter at width 2, and the series through the string
                    ' formatter at width 3.
                    campo6 = UsarCLS.NumeroFormatoPAF("50", "MODELO NF", (dados.Tables(0).Rows(i)("Modelo NF")), 2, False, 2)
                    campo7 = UsarCLS.StringFormatoPAF("50", "SERIE NF", (dados.Tables(0).Rows(i)("Serie NF")), 3)
                    ' The receipt COO is written as the document number, at width 6.
                    campo8 = UsarCLS.NumeroFormatoPAF("50", "NUMERO NF", (dados.Tables(0).Rows(i)("COO")), 6, False, 2)
                    ' CFOP comes from the item rows and is the same for the whole group, because
                    ' the query groups on it. It is written as a number at width 4.
                    campo9 = UsarCLS.NumeroFormatoPAF("50", "CFOP", (dados.Tables(0).Rows(i)("CFOP")), 4, False, 2)
                    campo10 = UsarCLS.StringFormatoPAF("50", "EMITENTE", (dados.Tables(0).Rows(i)("Emitente")), 1)
                    ' The five money columns use width 13 and pass True and 2 to NumeroFormatoPAF,
                    ' while code-like numbers such as COO and CFOP pass False and 2. The rate, two
                    ' lines below, uses width 4 with True and 2.
                    campo11 = UsarCLS.NumeroFormatoPAF("50", "VALOR TOTAL NF", (dados.Tables(0).Rows(i)("Valor Total")), 13, True, 2)
                    campo12 = UsarCLS.NumeroFormatoPAF("50", "BASE CALCULO ICMS", (dados.Tables(0).Rows(i)("Base de Calculo ICMS")), 13, True, 2)
                    campo13 = UsarCLS.NumeroFormatoPAF("50", "VALOR ICMS", (dados.Tables(0).Rows(i)("Valor ICMS")), 13, True, 2)
                    campo14 = UsarCLS.NumeroFormatoPAF("50", "ISENTA OU NAO TRIBUTADA", (dados.Tables(0).Rows(i)("Isenta ou nao-Tributada")), 13, True, 2)
                    campo15 = UsarCLS.NumeroFormatoPAF("50", "OUTRAS", (dados.Tables(0).Rows(i)("Outras")), 13, True, 2)
                    campo16 = UsarCLS.NumeroFormatoPAF("50", "ALIQUOTA ICMS", (dados.Tables(0).Rows(i)("Aliquota")), 4, True, 2)
                    ' SITUACAO takes the Cancelado column as it is. The line break is attached
                    ' to the last field, so every record ends with vbNewLine.
                    campo17 = UsarCLS.StringFormatoPAF("50", "SITUACAO", (dados.Tables(0).Rows(i)("Cancelado")), 1) & vbNewLine

                    ' Lin50 starts as Nothing. VB string concatenation treats Nothing as an
                    ' empty string, so the first += works. A section that is switched off
                    ' leaves its Lin variable Nothing, and it adds nothing to Texto.
                    Lin50 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                            campo6 & campo7 & campo8 & campo9 & campo10 & _
                            campo11 & campo12 & campo13 & campo14 & campo15 & _
                            campo16 & campo17

                    ' The count is one per row. It later decides whether a "50" pair is
                    ' written in record 90.
                    totalRegistro50 = C_dblCampo(totalRegistro50) + 1
                Next i

            End If

            '54-Itens da Nota Fiscal
            totalRegistro54 = 0

            If itemGera54 Then

                ' Record 54 gets one line per logged item, with no grouping. It uses the same
                ' PED = 1 filter and the same table pairs as record 50, ordered by date, COO
                ' and item number. Value is quantity × Valor Unitario, before discount, and
                ' Desconto is a column of its own. Example: 3 × 4.50 gives a value of 13.50.
                ' IPI is fixed at 0.
                SQL = "SELECT "
                SQL += "	[Tmp].* "
                SQL += "FROM "
                SQL += "	( "
                SQL += "	SELECT "
                SQL += "		I.[Data Movimento], "
                SQL += "		E.[CPF/CNPJ], "
                SQL += "		'01' as [Modelo NF], "
                SQL += "		'1' as [Serie NF], "
                SQL += "		I.[COO], "
                SQL += "		I.[CFOP],"
                ' CST, item number and item code come straight from each item row. None of them
                ' appears in record 50's query.
                SQL += "		I.[CST],"
                SQL += "		I.[Numero Item],"
                SQL += "		I.[Código Item],"
                SQL += "	  	CAST(I.[Quantidade] as [money]) as [Quantidade], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                SQL += "	  	CAST(I.[Desconto] as [money]) as [Desconto], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                SQL += "	  	CAST(0 as [money]) as [IPI], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo] "
                SQL += "   FROM "
                SQL += "	    [ECF Item Log] I, [ECF Log] E "
                SQL += "   WHERE "
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                SQL += "   AND "
                ' With no GROUP BY, each item row that joins a header row yields exactly one 54
                ' line. Item rows with no header are dropped by the inner join, as in record 50.
                SQL += "	    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                SQL += "UNION ALL "
                SQL += "	SELECT "
                SQL += "		I.[Data Movimento], "
                SQL += "		E.[CPF/CNPJ], "
                SQL += "		'01' as [Modelo NF], "
                SQL += "		'1' as [Serie NF], "
                SQL += "		I.[COO], "
                SQL += "		I.[CFOP],"
                SQL += "		I.[CST],"
                SQL += "		I.[Numero Item],"
                SQL += "		I.[Código Item],"
                SQL += "	  	CAST(I.[Quantidade] as [money]) as [Quantidade], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                SQL += "	  	CAST(I.[Desconto] as [money]) as [Desconto], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                SQL += "	  	CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                SQL += "	  	CAST(0 as [money]) as [IPI], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo] "
                SQL += "   FROM "
                SQL += "	    [ECF Item Log Local] I, [ECF Log Local] E "
                SQL += "   WHERE "
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[PED] = 1 "
                SQL += "   AND "
                SQL += "	    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                SQL += "ORDER BY "
                SQL += "	[Tmp].[Data Movimento], "
                SQL += "	[Tmp].[COO], "
                ' Numero Item, the third sort key, puts items in receipt order inside each COO.
                ' Items from the two tables with the same date and COO interleave by item number.
                SQL += "	[Tmp].[Numero Item]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If
                ' One 54 line per row, so the counter ends equal to the number of item rows
                ' returned.
                For i = 0 To dados.Tables(0).Rows.Count - 1
                    campo1 = UsarCLS.StringFormatoPAF("54", "TIPO", "54", 2)
                    campo2 = UsarCLS.NumeroFormatoPAF("54", "CNPJ", UsarCLS.TextoLimpoPAF(dados.Tables(0).Rows(i)("CPF/CNPJ"), False), 14, False, 2)
                    campo3 = UsarCLS.NumeroFormatoPAF("54", "MODELO NF", (dados.Tables(0).Rows(i)("Modelo NF")), 2, False, 2)
                    campo4 = UsarCLS.StringFormatoPAF("54", "SERIE NF", (dados.Tables(0).Rows(i)("Serie NF")), 3)
                    ' As in record 50, the COO fills the document number field at width 6, and the
                    ' model and series are the query constants.
                    campo5 = UsarCLS.NumeroFormatoPAF("54", "NUMERO NF", (dados.Tables(0).Rows(i)("COO")), 6, False, 2)
                    campo6 = UsarCLS.NumeroFormatoPAF("54", "CFOP", (dados.Tables(0).Rows(i)("CFOP")), 4, False, 2)
                    campo7 = UsarCLS.NumeroFormatoPAF("54", "CST", (dados.Tables(0).Rows(i)("CST")), 3, False, 2)
                    campo8 = UsarCLS.NumeroFormatoPAF("54", "NUMERO DO ITEM", (dados.Tables(0).Rows(i)("Numero Item")), 3, False, 2)
                    campo9 = UsarCLS.StringFormatoPAF("54", "CODIGO PRODUTO OU SERVICO", (dados.Tables(0).Rows(i)("Código Item")), 14)
                    ' Quantity goes through QuantidadeFormatoPAF rather than the numeric
                    ' formatter, at width 11. Records 60D, 60I, 60R and 61R use the same helper at
                    ' width 13.
                    campo10 = UsarCLS.QuantidadeFormatoPAF("54", "QUANTIDADE", (dados.Tables(0).Rows(i)("Quantidade")), 11, True)
                    campo11 = UsarCLS.NumeroFormatoPAF("54", "VALOR DO PRODUTO", (dados.Tables(0).Rows(i)("Valor")), 12, True, 2)
                    campo12 = UsarCLS.NumeroFormatoPAF("54", "VALOR DO DESCONTO", (dados.Tables(0).Rows(i)("Desconto")), 12, True, 2)
                    ' Both base fields start from the same gross amount. BaseCalculo receives
                    ' the Tributo with False here, and with True for the substitution base on
                    ' the next line.
                    campo13 = UsarCLS.NumeroFormatoPAF("54", "BASE CALCULO ICMS", BaseCalculo((dados.Tables(0).Rows(i)("Tributo")), (dados.Tables(0).Rows(i)("Base Calculo ICMS")), False), 12, True, 2)
                    campo14 = UsarCLS.NumeroFormatoPAF("54", "BASE CALCULO ICMS SUBSTITUICAO", BaseCalculo((dados.Tables(0).Rows(i)("Tributo")), (dados.Tables(0).Rows(i)("Base Calculo ICMS ST")), True), 12, True, 2)
                    ' IPI is the query constant 0, formatted as a money field at width 12 like the
                    ' other amounts of this record.
                    campo15 = UsarCLS.NumeroFormatoPAF("54", "VALOR DO IPI", (dados.Tables(0).Rows(i)("IPI")), 12, True, 2)
                    campo16 = UsarCLS.NumeroFormatoPAF("54", "ALIQUOTA ICMS", (dados.Tables(0).Rows(i)("Aliquota")), 4, True, 2) & vbNewLine

                    Lin54 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                             campo6 & campo7 & campo8 & campo9 & campo10 & _
                             campo11 & campo12 & campo13 & campo14 & campo15 & _
                             campo16

                    totalRegistro54 = C_dblCampo(totalRegistro54) + 1
                Next i

            End If

            '60-Mapa Resumo
            totalRegistro60 = 0

            If itemGera60 Then

                ' R.* brings back every Mapa Resumo column of the reduction. 60M uses its COO,
                ' CRZ, CRO, Venda Bruta and Totalizador Geral. 60A uses the sixteen TP slots, each
                ' with its Tipo and Base Calculo column, and the five totalizers.
                SQL = "SELECT "
                SQL += "	R.*, "
                ' COO Começo is one past the COO of the latest earlier reduction of the same
                ' printer serial and number in this store. TOP 1 with ORDER BY date DESC picks
                ' the nearest earlier date. Example: if the previous reduction closed at COO
                ' 1520, this reduction's 60M starts at 1521. When no earlier reduction exists
                ' the value is NULL, and the loop below writes no 60M for that row; its 60A,
                ' 60D and 60I lines are still written.
                SQL += "	(SELECT TOP 1 [COO] + 1 FROM [Mapa Resumo] WHERE [Nº Serie ECF] = R.[Nº Serie ECF] AND [Nº ECF] = R.[Nº ECF] AND [Data Movimento] < R.[Data Movimento] AND [Nº Loja] = R.[Nº Loja] ORDER BY [Data Movimento] DESC) as [COO Começo] "
                SQL += "FROM "
                SQL += "	[Mapa Resumo] R "
                SQL += "WHERE "
                ' Both bounds are inclusive, as everywhere else. The COO Começo subquery searches
                ' Mapa Resumo without the period bounds, so a reduction on the first day of the
                ' period still finds one from before the period.
                SQL += "   R.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND R.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND R.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND R.[Data Movimento] IS NOT NULL "
                SQL += "ORDER BY "
                SQL += "	R.[Data Movimento], "
                SQL += "	R.[Nº ECF]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If
                ' Each Mapa Resumo row is one reduction of one printer on one day. Row order,
                ' by date and then ECF number, fixes the order of lines in Lin60. Within a row
                ' the order is 60M, then its 60A lines, then 60D, then 60I.
                For i = 0 To dados.Tables(0).Rows.Count - 1

                    '60M - Registro Mestre

                        If itemGera60M AndAlso Not IsDBNull(dados.Tables(0).Rows(i)("COO Começo")) Then

                            ' Every 60 subtype begins with the same three fields: the subtype code
                            ' at width 3, the reduction's date, and the printer serial at width
                            ' 20.
                            campo1 = UsarCLS.StringFormatoPAF("60M", "TIPO E SUBTIPO", "60M", 3)
                            campo2 = UsarCLS.PeriodoFormatoPAF("60M", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                            campo3 = UsarCLS.StringFormatoPAF("60M", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                            campo4 = UsarCLS.NumeroFormatoPAF("60M", "NUMERO DO ECF", (dados.Tables(0).Rows(i)("Nº ECF")), 3, False, 2)
                            ' The document model is the fixed code 2D, the same value that 60I
                            ' writes, and is not read from Mapa Resumo.
                            campo5 = UsarCLS.StringFormatoPAF("60M", "MODELO DO DOCUMENTO FISCAL", "2D", 2)
                            ' COO INICIAL is the derived COO Começo and COO FINAL is this
                            ' reduction's own COO. Example: COO Começo 1521 and COO 1604 give a
                            ' range from 1521 to 1604.
                            campo6 = UsarCLS.NumeroFormatoPAF("60M", "COO INICIAL", (dados.Tables(0).Rows(i)("COO Começo")), 6, False, 2)
                            campo7 = UsarCLS.NumeroFormatoPAF("60M", "COO FINAL", (dados.Tables(0).Rows(i)("COO")), 6, False, 2)
                            ' CRZ and CRO are copied from the row as numbers, at widths 6 and 3.
                            campo8 = UsarCLS.NumeroFormatoPAF("60M", "CONTADOR Z", (dados.Tables(0).Rows(i)("CRZ")), 6, False, 2)
                            campo9 = UsarCLS.NumeroFormatoPAF("60M", "REINICIO DE OPERACAO", (dados.Tables(0).Rows(i)("CRO")), 3, False, 2)
                            ' Venda Bruta and Totalizador Geral go into 16-column fields, and
                            ' 37 blanks close the line.
                            campo10 = UsarCLS.NumeroFormatoPAF("60M", "MOVIMENTO DO DIA", (dados.Tables(0).Rows(i)("Venda Bruta")), 16, True, 2)
                            campo11 = UsarCLS.NumeroFormatoPAF("60M", "TG FINAL", (dados.Tables(0).Rows(i)("Totalizador Geral")), 16, True, 2)
                            campo12 = UsarCLS.StringFormatoPAF("60M", "BRANCOS", "", 37) & vbNewLine

                            Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                     campo6 & campo7 & campo8 & campo9 & campo10 & _
                                     campo11 & campo12

                            ' Each 60M adds one to the shared 60 counter, which every 60 subtype
                            ' and 60R increase in the same way.
                            totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                        End If

                        '60A - Registro Analitico
                        If itemGera60A Then
                            ' One 60A line is written per nonzero total; zero totals are left
                            ' out. The sixteen TP slots each carry their own type and rate.
                            ' The five fixed totals after them go to TributoCampo with the
                            ' codes F, I, N, CANC and DESC and rate "0". Every 60A line ends
                            ' with 79 blanks.
                            If (dados.Tables(0).Rows(i)("Base Calculo TP 01") <> 0) Then
                                ' The test above compares a DataRow value, typed Object, with 0.
                                ' Option Strict Off lets that comparison bind at run time to the
                                ' value's own type.
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                ' TributoCampo receives the slot's type, its rate and the constant
                                ' N. In 60D, 60I and 60R the third argument is the item's
                                ' Cancelado value instead, while 60A always passes N there.
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 01")), (dados.Tables(0).Rows(i)("TP 01")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 01")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            ' TP 02 through TP 16 repeat the TP 01 block with only the column
                            ' suffix changed. Any change to the 60A layout must be made in all
                            ' sixteen blocks and in the five totalizer blocks that follow.
                            If (dados.Tables(0).Rows(i)("Base Calculo TP 02") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 02")), (dados.Tables(0).Rows(i)("TP 02")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 02")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 03") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 03")), (dados.Tables(0).Rows(i)("TP 03")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 03")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 04") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 04")), (dados.Tables(0).Rows(i)("TP 04")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 04")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 05") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 05")), (dados.Tables(0).Rows(i)("TP 05")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 05")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 06") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 06")), (dados.Tables(0).Rows(i)("TP 06")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 06")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 07") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 07")), (dados.Tables(0).Rows(i)("TP 07")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 07")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 08") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 08")), (dados.Tables(0).Rows(i)("TP 08")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 08")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 09") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 09")), (dados.Tables(0).Rows(i)("TP 09")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 09")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 10") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 10")), (dados.Tables(0).Rows(i)("TP 10")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 10")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 11") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 11")), (dados.Tables(0).Rows(i)("TP 11")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 11")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 12") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 12")), (dados.Tables(0).Rows(i)("TP 12")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 12")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 13") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 13")), (dados.Tables(0).Rows(i)("TP 13")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 13")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 14") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 14")), (dados.Tables(0).Rows(i)("TP 14")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 14")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 15") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 15")), (dados.Tables(0).Rows(i)("TP 15")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 15")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Base Calculo TP 16") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tipo TP 16")), (dados.Tables(0).Rows(i)("TP 16")), "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Base Calculo TP 16")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            ' The five totalizers follow the sixteen slots in a fixed order:
                            ' substituição tributária, isenção, não incidência, cancelamentos and
                            ' descontos. Their values are read by column name. Their code comes
                            ' from the constant passed to TributoCampo, not from a Tipo column.
                            If (dados.Tables(0).Rows(i)("Totalizador de Substituicao Tributaria de ICMS") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("F", "0", "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Totalizador de Substituicao Tributaria de ICMS")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Totalizador de Insencao de ICMS") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("I", "0", "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Totalizador de Insencao de ICMS")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Totalizador de Nao Incidencia de ICMS") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("N", "0", "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Totalizador de Nao Incidencia de ICMS")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Totalizador de Cancelamentos em ICMS") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("CANC", "0", "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Totalizador de Cancelamentos em ICMS")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                            If (dados.Tables(0).Rows(i)("Totalizador de Descontos em ICMS") <> 0) Then
                                campo1 = UsarCLS.StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60A", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("DESC", "0", "N"), 4)
                                campo5 = UsarCLS.NumeroFormatoPAF("60A", "VALOR ACUMULADO", (dados.Tables(0).Rows(i)("Totalizador de Descontos em ICMS")), 12, True, 2)
                                campo6 = UsarCLS.StringFormatoPAF("60A", "BRANCOS", "", 79) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6

                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            End If

                        End If

                        '60D-Registro de Itens por Reducao Z
                        If itemGera60D Then
                            ' The items of this reduction are read per Mapa Resumo row, using
                            ' that row's date and serial, and only receipt items (Cupom Fiscal
                            ' = 1). Each log table is grouped on its own, and the outer GROUP
                            ' BY sums the two. An item found in both tables therefore gives
                            ' one line. Example: quantity 2 in ECF Item Log and 3 in ECF Item
                            ' Log Local, with the same rate, tributo and cancel flag, yield
                            ' one 60D line with quantity 5. Cancelled and uncancelled sales of
                            ' one item stay on separate lines because Cancelado is a grouping
                            ' column.
                            SQL = "SELECT "
                            SQL += "	[Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            SQL += "	[Tmp].[Código Item], "
                            SQL += "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                            SQL += "	SUM([Tmp].[Valor]) as [Valor], "
                            SQL += "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            SQL += "	SUM([Tmp].[Imposto]) as [Imposto], "
                            SQL += "	[Tmp].[Aliquota], "
                            SQL += "	[Tmp].[Tributo], "
                            SQL += "	[Tmp].[Cancelado] "
                            SQL += "FROM "
                            SQL += "	( "
                            SQL += "	SELECT "
                            SQL += "       I.[Data Movimento], "
                            SQL += "       I.[Nº Serie ECF], "
                            SQL += "		I.[Código Item], "
                            ' Casting to money keeps four decimal places, so each half rounds a
                            ' quantity to four places before the outer SUM adds the two halves.
                            SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL += "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	FROM "
                            SQL += "       [ECF Item Log] I "
                            SQL += "	WHERE "
                            ' The filter uses this reduction's date and printer serial, not the
                            ' requested period, so each 60D query covers one day of one printer.
                            ' Cupom Fiscal = 1 takes the place of the PED = 1 filter used by
                            ' records 50 and 54, and the store still comes from configuration.
                            SQL += "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dados.Tables(0).Rows(i)("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dados.Tables(0).Rows(i)("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL += "	GROUP BY "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[Código Item], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "UNION ALL "
                            SQL += "	SELECT "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[Código Item], "
                            SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL += "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	FROM "
                            SQL += "       [ECF Item Log Local] I "
                            SQL += "	WHERE "
                            SQL += "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dados.Tables(0).Rows(i)("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dados.Tables(0).Rows(i)("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL += "	GROUP BY "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[Código Item], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	) "
                            SQL += "as "
                            SQL += "	[Tmp] "
                            SQL += "GROUP BY "
                            SQL += "   [Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            SQL += "	[Tmp].[Código Item], "
                            SQL += "	[Tmp].[Aliquota], "
                            SQL += "	[Tmp].[Tributo], "
                            SQL += "	[Tmp].[Cancelado] "
                            SQL += "ORDER BY "
                            SQL += "	[Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            ' Lines come out in item-code order within a single date and serial. A
                            ' product with two rates, tributo codes or cancel flags therefore
                            ' gives adjacent lines.
                            SQL += "	[Tmp].[Código Item]"

                            ' dados1 here, and dados11 for 60I, are kept apart from dados
                            ' because the outer loop still reads dados.Tables(0).Rows(i) after
                            ' this query. Refilling dados would replace the rows the loop
                            ' walks by index.
                            If Not (dados1 Is Nothing) Then
                                dados1.Dispose()
                            End If
                            If Not (RetornaConsulta(dados1, UsarCLS.ConexaoDados, SQL, False)) Then
                                Return (False)
                            End If

                            ' When a reduction has no matching items, the query returns zero rows
                            ' and the loop body never runs, so that reduction gets no 60D lines.
                            For j = 0 To dados1.Tables(0).Rows.Count - 1

                                ' Date and serial are taken from the Mapa Resumo row rather
                                ' than from dados1; the WHERE clause makes them equal.
                                campo1 = UsarCLS.StringFormatoPAF("60D", "TIPO", "60D", 3)
                                campo2 = UsarCLS.PeriodoFormatoPAF("60D", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60D", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60D", "CODIGO PRODUTO", (dados1.Tables(0).Rows(j)("Código Item")), 14)
                                campo5 = UsarCLS.QuantidadeFormatoPAF("60D", "QUANTIDADE", (dados1.Tables(0).Rows(j)("Quantidade")), 13, True)
                                campo6 = UsarCLS.NumeroFormatoPAF("60D", "VALOR LIQUIDO", (dados1.Tables(0).Rows(j)("Valor")), 16, True, 2)
                                ' BaseCalculo receives the item's Tributo along with each amount:
                                ' the base here, and the tax on the ICMS field below. Its result,
                                ' not the raw column, is what gets formatted.
                                campo7 = UsarCLS.NumeroFormatoPAF("60D", "BASE CALCULO ICMS", BaseCalculo((dados1.Tables(0).Rows(j)("Tributo")), (dados1.Tables(0).Rows(j)("Base de Calculo ICMS")), False), 16, True, 2)
                                ' Here TributoCampo receives the item group's Cancelado as its
                                ' third argument, so the cancel flag reaches the code written in
                                ' ALIQUOTA.
                                campo8 = UsarCLS.StringFormatoPAF("60D", "ALIQUOTA", TributoCampo((dados1.Tables(0).Rows(j)("Tributo")), (dados1.Tables(0).Rows(j)("Aliquota")), (dados1.Tables(0).Rows(j)("Cancelado"))), 4)
                                ' Valor and the base use quantity × Valor Unitario, while
                                ' Imposto uses quantity × Valor Liquido × Aliquota / 100. The
                                ' ICMS field is followed by 19 blanks.
                                campo9 = UsarCLS.NumeroFormatoPAF("60D", "VALOR DO ICMS", BaseCalculo((dados1.Tables(0).Rows(j)("Tributo")), (dados1.Tables(0).Rows(j)("Imposto")), False), 13, True, 2) & Space(19) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6 & campo7 & campo8 & campo9

                                ' Each 60D line is counted in the same 60 counter as the 60M and
                                ' 60A lines of this reduction.
                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            Next
                        End If

                        '60I-Registro de Itens por Cupom Fiscal
                        If itemGera60I Then
                            ' This query merges the two tables the same way as 60D, with COO
                            ' and item number added to the keys, so each line is one item of
                            ' one receipt.
                            SQL = "SELECT "
                            SQL += "	[Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            SQL += "	[Tmp].[COO], "
                            SQL += "	[Tmp].[Numero Item], "
                            SQL += "	[Tmp].[Código Item], "
                            SQL += "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                            SQL += "	SUM([Tmp].[Valor]) as [Valor], "
                            SQL += "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            SQL += "	SUM([Tmp].[Imposto]) as [Imposto], "
                            SQL += "	[Tmp].[Aliquota], "
                            SQL += "	[Tmp].[Tributo], "
                            SQL += "	[Tmp].[Cancelado] "
                            SQL += "FROM "
                            SQL += "	( "
                            SQL += "	SELECT "
                            SQL += "       I.[Data Movimento], "
                            SQL += "       I.[Nº Serie ECF], "
                            SQL += "		I.[COO], "
                            SQL += "		I.[Numero Item], "
                            SQL += "		I.[Código Item], "
                            SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL += "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	FROM "
                            SQL += "       [ECF Item Log] I "
                            SQL += "	WHERE "
                            SQL += "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dados.Tables(0).Rows(i)("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dados.Tables(0).Rows(i)("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL += "	GROUP BY "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[COO], "
                            SQL += "		I.[Numero Item], "
                            SQL += "		I.[Código Item], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "UNION ALL "
                            SQL += "	SELECT "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[COO], "
                            SQL += "		I.[Numero Item], "
                            SQL += "		I.[Código Item], "
                            SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL += "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	FROM "
                            SQL += "       [ECF Item Log Local] I "
                            SQL += "	WHERE "
                            SQL += "       I.[Data Movimento] = " & UsarCLS.C_dateCampo(dados.Tables(0).Rows(i)("Data Movimento")) & " AND I.[Nº Serie ECF] = " & UsarCLS.C_strCampo(dados.Tables(0).Rows(i)("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL += "	GROUP BY "
                            SQL += "       I.[Data Movimento], "
                            SQL += "		I.[Nº Serie ECF], "
                            SQL += "		I.[COO], "
                            SQL += "		I.[Numero Item], "
                            SQL += "		I.[Código Item], "
                            SQL += "		I.[Aliquota], "
                            SQL += "		I.[Tributo], "
                            SQL += "		I.[Cancelado] "
                            SQL += "	) "
                            SQL += "as "
                            SQL += "	[Tmp] "
                            SQL += "GROUP BY "
                            SQL += "   [Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            SQL += "	[Tmp].[COO], "
                            SQL += "	[Tmp].[Numero Item], "
                            SQL += "	[Tmp].[Código Item], "
                            SQL += "	[Tmp].[Aliquota], "
                            SQL += "	[Tmp].[Tributo], "
                            SQL += "	[Tmp].[Cancelado] "
                            SQL += "ORDER BY "
                            SQL += "	[Tmp].[Data Movimento], "
                            SQL += "	[Tmp].[Nº Serie ECF], "
                            SQL += "	[Tmp].[COO], "
                            SQL += "	[Tmp].[Numero Item], "
                            ' Ordering by COO and then item number lists each receipt's items in
                            ' sequence. Código Item, the last key, only matters when one item
                            ' number appears with two codes.
                            SQL += "	[Tmp].[Código Item]"

                            If Not (dados11 Is Nothing) Then
                                dados11.Dispose()
                            End If
                            If Not (RetornaConsulta(dados11, UsarCLS.ConexaoDados, SQL, False)) Then
                                Return (False)
                            End If

                            ' The model is fixed at "2D", as in 60M, and 16 blanks close each
                            ' line.
                            For k = 0 To dados11.Tables(0).Rows.Count - 1

                                campo1 = UsarCLS.StringFormatoPAF("60I", "TIPO", "60I", 3)
                                ' The date and serial again come from the Mapa Resumo row, which
                                ' matches the filter that selected these items.
                                campo2 = UsarCLS.PeriodoFormatoPAF("60I", "DATA MOVIMENTO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                                campo3 = UsarCLS.StringFormatoPAF("60I", "NUMERO SERIE ECF", (dados.Tables(0).Rows(i)("Nº Serie ECF")), 20)
                                campo4 = UsarCLS.StringFormatoPAF("60I", "MODELO DO DOCUMENTO", "2D", 2)
                                ' COO and item number, at widths 6 and 3, identify the item. Rows
                                ' from the two tables with the same COO and item number were
                                ' summed into one line by the outer GROUP BY.
                                campo5 = UsarCLS.NumeroFormatoPAF("60I", "COO", (dados11.Tables(0).Rows(k)("COO")), 6, False, 2)
                                campo6 = UsarCLS.NumeroFormatoPAF("60I", "NUMERO DO ITEM", (dados11.Tables(0).Rows(k)("Numero Item")), 3, False, 2)
                                campo7 = UsarCLS.StringFormatoPAF("60I", "CODIGO PRODUTO", (dados11.Tables(0).Rows(k)("Código Item")), 14)
                                campo8 = UsarCLS.QuantidadeFormatoPAF("60I", "QUANTIDADE", (dados11.Tables(0).Rows(k)("Quantidade")), 13, True)
                                campo9 = UsarCLS.NumeroFormatoPAF("60I", "VALOR LIQUIDO", (dados11.Tables(0).Rows(k)("Valor")), 13, True, 2)
                                ' Widths differ from 60D: 13 for the value, 12 for the base and 12
                                ' for the tax here, against 16, 16 and 13 there.
                                campo10 = UsarCLS.NumeroFormatoPAF("60I", "BASE CALCULO ICMS", BaseCalculo((dados11.Tables(0).Rows(k)("Tributo")), (dados11.Tables(0).Rows(k)("Base de Calculo ICMS")), False), 12, True, 2)
                                campo11 = UsarCLS.StringFormatoPAF("60I", "ALIQUOTA", TributoCampo((dados11.Tables(0).Rows(k)("Tributo")), (dados11.Tables(0).Rows(k)("Aliquota")), (dados11.Tables(0).Rows(k)("Cancelado"))), 4)
                                campo12 = UsarCLS.NumeroFormatoPAF("60I", "VALOR DO ICMS", BaseCalculo((dados11.Tables(0).Rows(k)("Tributo")), (dados11.Tables(0).Rows(k)("Imposto")), False), 12, True, 2) & Space(16) & vbNewLine

                                Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                                         campo6 & campo7 & campo8 & campo9 & campo10 & _
                                         campo11 & campo12

                                ' 60I lines join the 60 counter as well, so the single 60 pair in
                                ' record 90 covers them too.
                                totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                            Next
                        End If

                Next i

            End If

            '60R-Resumo Mensal
            totalRegistro60R = 0

            If itemGera60R Then

                ' This is the monthly summary over the whole period, keyed by month, year,
                ' item, rate and tributo. Only uncancelled receipt items count (Cupom Fiscal =
                ' 1, Cancelado = 'N'), so Cancelado has a single value in every group. A
                ' period that spans a month boundary gives separate lines for each month.
                SQL = "SELECT "
                SQL += "   [Tmp].[Mes], "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Código Item], "
                SQL += "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                SQL += "	SUM([Tmp].[Valor]) as [Valor], "
                SQL += "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL += "	[Tmp].[Aliquota], "
                SQL += "	[Tmp].[Tributo], "
                SQL += "	[Tmp].[Cancelado] "
                SQL += "FROM "
                SQL += "	( "
                SQL += "	SELECT "
                ' Month and year replace the date in the grouping of both halves, so every day of
                ' a month folds into one row per item, rate and tributo. Example: an item sold 3
                ' units on the 2nd and 4 on the 20th of the same month, at the same rate, gives
                ' one 60R line with quantity 7.
                SQL += "       MONTH(I.[Data Movimento]) as [Mes], "
                SQL += "       YEAR(I.[Data Movimento]) as [Ano], "
                SQL += "		I.[Código Item], "
                SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                ' Valor and the base are both quantity times Valor Unitario, the gross amount
                ' before discount, as in 60D and 60I. Record 61 uses Valor Liquido instead.
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log] I "
                SQL += "	WHERE "
                SQL += "       I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "       MONTH(I.[Data Movimento]), "
                SQL += "       YEAR(I.[Data Movimento]), "
                SQL += "		I.[Código Item], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "UNION ALL "
                SQL += "	SELECT "
                SQL += "       MONTH(I.[Data Movimento]) as [Mes], "
                SQL += "       YEAR(I.[Data Movimento]) as [Ano], "
                SQL += "		I.[Código Item], "
                SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log Local] I "
                SQL += "	WHERE "
                SQL += "       I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "       MONTH(I.[Data Movimento]), "
                SQL += "       YEAR(I.[Data Movimento]), "
                SQL += "		I.[Código Item], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                SQL += "GROUP BY "
                SQL += "   [Tmp].[Mes], "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Código Item], "
                SQL += "	[Tmp].[Aliquota], "
                SQL += "	[Tmp].[Tributo], "
                SQL += "	[Tmp].[Cancelado] "
                SQL += "ORDER BY "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Mes], "
                ' Sorting by year before month keeps months in calendar order when the period
                ' crosses a year end.
                SQL += "	[Tmp].[Código Item]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If

                ' One 60R line per row. These lines come after every line of the reduction loop
                ' because this section runs after it.
                For i = 0 To dados.Tables(0).Rows.Count - 1

                    campo1 = UsarCLS.StringFormatoPAF("60R", "TIPO", "60R", 3)
                    ' Mes and Ano are joined as text with no padding. Months 1 to 9 give five
                    ' characters and months 10 to 12 give six; the width passed is 6.
                    campo2 = UsarCLS.NumeroFormatoPAF("60R", "MES E ANO EMISSAO", (dados.Tables(0).Rows(i)("Mes") & dados.Tables(0).Rows(i)("Ano")), 6, False, 2)
                    campo3 = UsarCLS.StringFormatoPAF("60R", "CODIGO PRODUTO", (dados.Tables(0).Rows(i)("Código Item")), 14)
                    ' Quantity is written at width 13, and both the gross value and the base at
                    ' width 16, the same widths as in 60D.
                    campo4 = UsarCLS.QuantidadeFormatoPAF("60R", "QUANTIDADE", (dados.Tables(0).Rows(i)("Quantidade")), 13, True)
                    campo5 = UsarCLS.NumeroFormatoPAF("60R", "VALOR BRUTO", (dados.Tables(0).Rows(i)("Valor")), 16, True, 2)
                    ' The base goes through BaseCalculo with the row's Tributo, as in 60D and 60I.
                    ' The rate goes through TributoCampo with the row's Cancelado, which the query
                    ' fixes at N.
                    campo6 = UsarCLS.NumeroFormatoPAF("60R", "BASE CALCULO ICMS", BaseCalculo((dados.Tables(0).Rows(i)("Tributo")), (dados.Tables(0).Rows(i)("Base de Calculo ICMS")), False), 16, True, 2)
                    campo7 = UsarCLS.StringFormatoPAF("60R", "ALIQUOTA", TributoCampo((dados.Tables(0).Rows(i)("Tributo")), (dados.Tables(0).Rows(i)("Aliquota")), (dados.Tables(0).Rows(i)("Cancelado"))), 4) & Space(54) & vbNewLine

                    ' 60R lines go into Lin60 and totalRegistro60. In the file they follow all
                    ' per-reduction 60 lines and are counted in the single "60" pair of record
                    ' 90.
                    Lin60 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                             campo6 & campo7

                    totalRegistro60 = C_dblCampo(totalRegistro60) + 1
                Next

            End If

            '61-Totalizacao Diaria
            totalRegistro61 = 0

            If itemGera61 Then

                ' One 61 line is written per day and rate, for items flagged CNFM = 1 and not
                ' cancelled. Model "02", series "D" and subseries "1" are fixed. The inner
                ' queries take the MIN and MAX COO per table, and the outer query keeps the
                ' lowest start and the highest end across both. Example: COO 100 to 140 in ECF
                ' Item Log and 141 to 150 in the Local table give one line from 100 to 150.
                SQL = "SELECT "
                SQL += "	[Tmp].[Data Movimento], "
                SQL += "	[Tmp].[Modelo NF], "
                SQL += "	[Tmp].[Serie NF], "
                SQL += "	[Tmp].[Subserie NF], "
                SQL += "	MIN([Tmp].[Numero Inicial de Ordem]) as [Numero Inicial de Ordem], "
                SQL += "	MAX([Tmp].[Numero Final de Ordem]) as [Numero Final de Ordem], "
                SQL += "	SUM([Tmp].[Valor]) as [Valor], "
                SQL += "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL += "	SUM([Tmp].[Valor ICMS]) as [Valor ICMS], "
                SQL += "	SUM([Tmp].[Isenta ou nao-Tributada]) as [Isenta ou nao-Tributada], "
                SQL += "	SUM([Tmp].[Outras]) as [Outras], "
                SQL += "	[Tmp].[Aliquota] "
                SQL += "FROM "
                SQL += "	( "
                SQL += "	SELECT "
                SQL += "		I.[Data Movimento], "
                SQL += "		'02' as [Modelo NF], "
                SQL += "		'D' as [Serie NF], "
                SQL += "		'1' as [Subserie NF], "
                ' The MIN and MAX subqueries match on the same keys as the GROUP BY below, so
                ' they give the first and last COO of the group itself.
                SQL += "		(SELECT MIN(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                SQL += "		(SELECT MAX(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                ' Valor here is quantity times Valor Liquido, as in record 50, not Valor Unitario
                ' as in records 54 and 60D. The base subquery also uses Valor Liquido.
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                ' The group total is split by Tributo in the same way as record 50, but
                ' matched on day, rate, CNFM and cancel flag instead of on COO.
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                SQL += "		I.[Aliquota] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log] I"
                SQL += "	WHERE "
                ' CNFM = 1 selects items differently from 60D and 60I, which use Cupom Fiscal = 1,
                ' and there is no PED filter. Cancelled items are excluded, so every subquery
                ' matches only the flag N.
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "	 	I.[Data Movimento], "
                SQL += "		I.[Nº Loja], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[CNFM], "
                ' Nº Loja, CNFM and Cancelado are fixed by the WHERE clause, so grouping on them
                ' adds no split. They are listed because the correlated subqueries refer to them.
                SQL += "		I.[Cancelado] "

                SQL += "UNION ALL "

                SQL += "	SELECT "
                SQL += "		I.[Data Movimento], "
                SQL += "		'02' as [Modelo NF], "
                SQL += "		'D' as [Serie NF], "
                SQL += "		'1' as [Subserie NF], "
                SQL += "		(SELECT MIN(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                SQL += "		(SELECT MAX(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                SQL += "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                SQL += "		I.[Aliquota] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log Local] I"
                SQL += "	WHERE "
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "	 	I.[Data Movimento], "
                SQL += "		I.[Nº Loja], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[CNFM], "
                SQL += "		I.[Cancelado] "
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                ' Modelo, série and subsérie are constants, so grouping on them splits no rows.
                ' They must be listed because the outer select returns them unaggregated. The
                ' effective key is day and rate.
                SQL += "GROUP BY "
                SQL += "	[Tmp].[Data Movimento], "
                SQL += "	[Tmp].[Modelo NF], "
                SQL += "	[Tmp].[Serie NF], "
                SQL += "	[Tmp].[Subserie NF], "
                SQL += "	[Tmp].[Aliquota] "
                SQL += "ORDER BY "
                SQL += "	[Tmp].[Data Movimento], "
                ' Within a day, lines are ordered by the combined first and last COO, not by rate.
                SQL += "	[Numero Inicial de Ordem], "
                SQL += "	[Numero Final de Ordem]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If
                ' One 61 line per day and rate. A day without CNFM items in the period produces no
                ' line.
                For i = 0 To dados.Tables(0).Rows.Count - 1
                    ' 28 blanks follow the type, ahead of the date.
                    campo1 = UsarCLS.StringFormatoPAF("61", "TIPO", "61", 2) & Space(28)
                    campo2 = UsarCLS.PeriodoFormatoPAF("61", "DATA EMISSAO", C_Date(dados.Tables(0).Rows(i)("Data Movimento")), False)
                    ' Model 02 is formatted as a number at width 2. Series D and subseries 1 are
                    ' strings at widths 3 and 2.
                    campo3 = UsarCLS.NumeroFormatoPAF("61", "MODELO NF", (dados.Tables(0).Rows(i)("Modelo NF")), 2, False, 2)
                    campo4 = UsarCLS.StringFormatoPAF("61", "SERIE NF", (dados.Tables(0).Rows(i)("Serie NF")), 3)
                    campo5 = UsarCLS.StringFormatoPAF("61", "SUBSERIE NF", (dados.Tables(0).Rows(i)("Subserie NF")), 2)
                    ' The first and last COO are the day-and-rate range from the query, each at
                    ' width 6.
                    campo6 = UsarCLS.NumeroFormatoPAF("61", "NUMERO INICIAL DE ORDEM", (dados.Tables(0).Rows(i)("Numero Inicial de Ordem")), 6, False, 2)
                    campo7 = UsarCLS.NumeroFormatoPAF("61", "NUMERO FINAL DE ORDEM", (dados.Tables(0).Rows(i)("Numero Final de Ordem")), 6, False, 2)
                    campo8 = UsarCLS.NumeroFormatoPAF("61", "VALOR TOTAL", (dados.Tables(0).Rows(i)("Valor")), 13, True, 2)
                    campo9 = UsarCLS.NumeroFormatoPAF("61", "BASE DE CALCULO ICMS", (dados.Tables(0).Rows(i)("Base de Calculo ICMS")), 13, True, 2)
                    ' The ICMS value uses width 12, while the other four money fields of this
                    ' record use 13.
                    campo10 = UsarCLS.NumeroFormatoPAF("61", "VALOR DO ICMS", (dados.Tables(0).Rows(i)("Valor ICMS")), 12, True, 2)
                    campo11 = UsarCLS.NumeroFormatoPAF("61", "ISENTA OU NAO TRIBUTADA", (dados.Tables(0).Rows(i)("Isenta ou nao-Tributada")), 13, True, 2)
                    campo12 = UsarCLS.NumeroFormatoPAF("61", "OUTRAS", (dados.Tables(0).Rows(i)("Outras")), 13, True, 2)
                    ' One trailing blank closes each 61 line.
                    campo13 = UsarCLS.NumeroFormatoPAF("61", "ALIQUOTA", (dados.Tables(0).Rows(i)("Aliquota")), 4, True, 2) & Space(1) & vbNewLine

                    Lin61 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                             campo6 & campo7 & campo8 & campo9 & campo10 & _
                             campo11 & campo12 & campo13

                    totalRegistro61 = C_dblCampo(totalRegistro61) + 1
                Next i

            End If

            '61R-Resumo Mensal
            totalRegistro61R = 0

            If itemGera61R Then

                ' 61R is built like 60R but for CNFM = 1 items. Its lines go into Lin61 and
                ' totalRegistro61, so record 90 reports them under "61". Unlike 60R, the rate
                ' is written as a number, without TributoCampo.
                SQL = "SELECT "
                SQL += "	[Tmp].[Mes], "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Código Item], "
                SQL += "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                SQL += "	SUM([Tmp].[Valor]) as [Valor], "
                SQL += "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL += "	[Tmp].[Aliquota], "
                SQL += "	[Tmp].[Tributo], "
                SQL += "	[Tmp].[Cancelado] "
                SQL += "FROM "
                SQL += "	( "
                SQL += "	SELECT "
                SQL += "	    MONTH(I.[Data Movimento]) as [Mes], "
                SQL += "		YEAR(I.[Data Movimento]) as [Ano], "
                SQL += "		I.[Código Item], "
                SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log] I "
                SQL += "	WHERE "
                ' The filter matches record 61: CNFM items that are not cancelled, within the
                ' period and store. The grouping by month matches 60R.
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "	    MONTH(I.[Data Movimento]), "
                SQL += "		YEAR(I.[Data Movimento]), "
                SQL += "		I.[Código Item], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "UNION ALL "
                SQL += "	SELECT "
                SQL += "	    MONTH(I.[Data Movimento]) as [Mes], "
                SQL += "		YEAR(I.[Data Movimento]) as [Ano], "
                SQL += "		I.[Código Item], "
                SQL += "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL += "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log Local] I "
                SQL += "	WHERE "
                SQL += "	    I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL += "	GROUP BY "
                SQL += "	    MONTH(I.[Data Movimento]), "
                SQL += "		YEAR(I.[Data Movimento]), "
                SQL += "		I.[Código Item], "
                SQL += "		I.[Aliquota], "
                SQL += "		I.[Tributo], "
                SQL += "		I.[Cancelado] "
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                SQL += "GROUP BY "
                SQL += "	[Tmp].[Mes], "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Código Item], "
                SQL += "	[Tmp].[Aliquota], "
                SQL += "	[Tmp].[Tributo], "
                SQL += "	[Tmp].[Cancelado] "
                SQL += "ORDER BY "
                SQL += "	[Tmp].[Ano], "
                SQL += "	[Tmp].[Mes], "
                SQL += "	[Tmp].[Código Item]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If

                For i = 0 To dados.Tables(0).Rows.Count - 1

                    campo1 = UsarCLS.StringFormatoPAF("61R", "TIPO", "61R", 3)
                    ' Month and year are joined without padding here too, as in 60R.
                    campo2 = UsarCLS.NumeroFormatoPAF("61R", "MES E ANO EMISSAO", (dados.Tables(0).Rows(i)("Mes") & dados.Tables(0).Rows(i)("Ano")), 6, False, 2)
                    campo3 = UsarCLS.StringFormatoPAF("61R", "CODIGO PRODUTO", (dados.Tables(0).Rows(i)("Código Item")), 14)
                    campo4 = UsarCLS.QuantidadeFormatoPAF("61R", "QUANTIDADE", (dados.Tables(0).Rows(i)("Quantidade")), 13, True)
                    campo5 = UsarCLS.NumeroFormatoPAF("61R", "VALOR BRUTO", (dados.Tables(0).Rows(i)("Valor")), 16, True, 2)
                    ' Unlike 60R, the base is the raw column, without BaseCalculo. The value
                    ' written is therefore the gross amount from the query, whatever the item's
                    ' Tributo.
                    campo6 = UsarCLS.NumeroFormatoPAF("61R", "BASE CALCULO ICMS", (dados.Tables(0).Rows(i)("Base de Calculo ICMS")), 16, True, 2)
                    ' The rate is written at width 4 and followed by 54 blanks, the same padding
                    ' as 60R.
                    campo7 = UsarCLS.NumeroFormatoPAF("61R", "ALIQUOTA", (dados.Tables(0).Rows(i)("Aliquota")), 4, True, 2) & Space(54) & vbNewLine

                    Lin61 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                             campo6 & campo7

                    totalRegistro61 = C_dblCampo(totalRegistro61) + 1
                Next

            End If

            ' 75

            totalRegistro75 = 0

            If itemGera75 Then

                ' DISTINCT applies to the whole select list, not only Código Item. The outer
                ' DISTINCT also drops rows repeated between the two tables, which UNION ALL
                ' keeps. A product therefore gets one line per distinct name, unit and rate
                ' found in the period. Example: a product sold at two rates gives two 75
                ' lines.
                SQL = "SELECT "
                SQL += "	DISTINCT([Tmp].[Código Item]), "
                SQL += "	[Tmp].[Nome Item], "
                SQL += "	[Tmp].[Unidade], "
                SQL += "	[Tmp].[Aliquota] "
                SQL += "FROM "
                SQL += "	( "
                SQL += "	SELECT "
                SQL += "		DISTINCT(I.[Código Item]), "
                SQL += "		I.[Nome Item], "
                SQL += "		I.[Unidade], "
                SQL += "		I.[Aliquota] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log] I "
                SQL += "	WHERE "
                ' Neither half filters on PED, CNFM, Cupom Fiscal or Cancelado. Every item logged
                ' in the period, cancelled ones included, can produce a 75 line.
                SQL += "		I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                SQL += "UNION ALL "
                SQL += "	SELECT "
                SQL += "		DISTINCT(I.[Código Item]), "
                SQL += "		I.[Nome Item], "
                SQL += "		I.[Unidade], "
                SQL += "		I.[Aliquota] "
                SQL += "	FROM "
                SQL += "		[ECF Item Log Local] I "
                SQL += "	WHERE "
                SQL += "		I.[Data Movimento] >= " & UsarCLS.C_dateCampo(itemDataUm) & " AND I.[Data Movimento] <= " & UsarCLS.C_dateCampo(itemDataDois) & " AND I.[Nº Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                SQL += "	) "
                SQL += "as "
                SQL += "	[Tmp] "
                SQL += "ORDER BY "
                ' The sort is by code only. When one code has several lines, their order among
                ' themselves is not fixed.
                SQL += "	[Tmp].[Código Item]"

                If Not (dados Is Nothing) Then
                    dados.Dispose()
                End If
                If Not (RetornaConsulta(dados, UsarCLS.ConexaoDados, SQL, False)) Then
                    Return (False)
                End If
                For i = 0 To dados.Tables(0).Rows.Count - 1

                    campo1 = UsarCLS.StringFormatoPAF("75", "TIPO", "75", 2)
                    ' DATA INICIAL and DATA FINAL come from the requested period, not from the
                    ' sale dates.
                    campo2 = UsarCLS.PeriodoFormatoPAF("75", "DATA INICIAL", C_Date(itemDataUm), False)
                    campo3 = UsarCLS.PeriodoFormatoPAF("75", "DATA FINAL", C_Date(itemDataDois), False)
                    campo4 = UsarCLS.StringFormatoPAF("75", "CÓDIGO PRODUTO", Trim(dados.Tables(0).Rows(i)("Código Item")), 14)
                    campo5 = UsarCLS.StringFormatoPAF("75", "MERCOSUL", "", 8)
                    ' The name is cut to 53 characters before formatting, and the code is
                    ' trimmed. MERCOSUL is written blank, and IPI and both reduction fields
                    ' are fixed at zero.
                    campo6 = UsarCLS.StringFormatoPAF("75", "DESCRICAO", Mid((dados.Tables(0).Rows(i)("Nome Item")), 1, 53), 53)
                    ' The unit is written as stored, at width 6, without trimming or cleaning.
                    campo7 = UsarCLS.StringFormatoPAF("75", "Unidade", (dados.Tables(0).Rows(i)("Unidade")), 6)
                    ' IPI is 0 at width 5 and the rate takes width 4. The two reduction fields are
                    ' 0 at widths 5 and 13.
                    campo8 = UsarCLS.NumeroFormatoPAF("75", "IPI", "0", 5, True, 2)
                    campo9 = UsarCLS.NumeroFormatoPAF("75", "ICMS", (dados.Tables(0).Rows(i)("Aliquota")), 4, True, 2)
                    campo10 = UsarCLS.NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS %", "0", 5, True, 2)
                    campo11 = UsarCLS.NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS ST VALOR", "0", 13, True, 2) & vbNewLine

                    Lin75 += campo1 & campo2 & campo3 & campo4 & campo5 & _
                             campo6 & campo7 & campo8 & campo9 & campo10 & _
                             campo11

                    ' Every 75 line is counted, so the 75 pair equals the number of distinct rows
                    ' the query returned.
                    totalRegistro75 = C_dblCampo(totalRegistro75) + 1
                Next i

            End If

            '90-Totais
            totalRegistro90 = 0

            ' The 90 head repeats CGC and inscrição formatted as in record 10. The split below
            ' relies on its 30-column length.
            Lin90 = UsarCLS.StringFormatoPAF("90", "TIPO", "90", 2)
            Lin90 += UsarCLS.StringFormatoPAF("90", "CGC", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigCNPJ, False), 14)
            Lin90 += UsarCLS.StringFormatoPAF("90", "INSCRICAO", UsarCLS.TextoLimpoPAF(UsarCLS.ConfigIE, True), 14)

            ' A pair is written only for a family that produced lines. Records 10 and 11 have no
            ' pair of their own. The 60 and 61 pairs include 60R and 61R, which share those
            ' counters.
            If totalRegistro50 <> 0 Then
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 50", "50", 2, False, 2)
                ' Each pair is the record type as a 2-wide number followed by its count as an
                ' 8-wide number.
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 50", totalRegistro50, 8, False, 2)
                ' Only counts that get a pair are added, so the detail part of the grand total
                ' equals the sum of the printed pair counts.
                totalRegistro90 += totalRegistro50
            End If

            If totalRegistro54 <> 0 Then
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 54", "54", 2, False, 2)
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 54", totalRegistro54, 8, False, 2)
                totalRegistro90 += totalRegistro54
            End If

            If totalRegistro60 <> 0 Then
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 60", "60", 2, False, 2)
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 60", totalRegistro60, 8, False, 2)
                totalRegistro90 += totalRegistro60
            End If

            If totalRegistro61 <> 0 Then
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 61", "61", 2, False, 2)
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 61", totalRegistro61, 8, False, 2)
                totalRegistro90 += totalRegistro61
            End If

            If totalRegistro75 <> 0 Then
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 75", "75", 2, False, 2)
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 75", totalRegistro75, 8, False, 2)
                totalRegistro90 += totalRegistro75
            End If

            ' Pair type "99" carries the grand total for the whole file and always comes after
            ' the per-type pairs.
            Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS", "99", 2, False, 2)
            ' The grand total is the sum of the detail counts listed above plus 3.
            ' totalRegistro90 holds only 50, 54, 60, 61 and 75 lines; records 10, 11 and 90
            ' are not in it, and the constant is the only addition beyond the listed counts
            ' (1, for the 90 line, when itemGera10 leaves out 10 and 11).
            ' Example: 4 lines of 50 and 20 of 60 give 24 + 3 = 27.
            Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL GERAL", totalRegistro90 + If(itemGera10, 3, 1), 8, False, 2)

            ' Record 90 is a 30-column head followed by pairs of record type and count. The
            ' head is type, CGC and inscrição, at widths 2 + 14 + 14. Each pair is 2 + 8
            ' columns. When head and pairs fit in 120 columns, one line is written: it is
            ' padded with blanks to 125 characters, and the count of 90 lines, here 1, is
            ' appended. Example: pairs for 50, 54, 60, 61, 75 and 99 take 6 × 10 = 60 columns,
            ' so 30 + 60 = 90 fits on a single line.
            If Len(Lin90) <= 120 Then
                ' Space throws on a negative count. The test above keeps Len(Lin90) at 120 or
                ' less, so the argument here is at least 5.
                Lin90 += Space(125 - Len(Lin90))
                ' The count of 90 lines is a single character, here the constant 1, placed in
                ' column 126 right after the padding.
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", "1", 1, False, 2)
            Else
                ' Longer totals are split across several 90 lines. Every line repeats the same
                ' 30-column head and carries up to 90 columns, nine pairs, of the totals.
                ' textoTmp holds only the totals, from column 31 onward, which is why the
                ' offsets below count from 1 inside textoTmp.
                Dim Temp As String
                ' Number of 90 lines. It is written at the end of every one of them.
                Dim lin12 As Integer
                Dim Cont As Integer
                Dim p1 As Integer
                Dim p2 As Integer
                ' The continuation line being assembled in each pass of the second loop.
                Dim mais As String
                ' Temp keeps the unsplit text, because Lin90 is overwritten below with only its
                ' first line.
                Temp = Lin90
                textoTmp = Mid(Lin90, 31)
                lin12 = 2
                ' This loop counts the lines before any of them is built. lin12 starts at 2
                ' because this branch always needs more than one line. Each further 90-column
                ' block adds one. Example: with a 100-column tail, Len(Mid(textoTmp, 90)) is
                ' 11, so the loop exits at once and lin12 stays 2. With a 200-column tail it
                ' is 111 at Cont = 1, so lin12 becomes 3. At Cont = 2 it is 21, and the loop
                ' exits with three lines.
                For Cont = 1 To 9
                    p1 = 90 * Cont
                    If Len(Mid(textoTmp, p1)) <= 90 Then
                        Exit For
                    Else
                        lin12 += 1
                    End If
                Next

                ' The first line is the head plus the first 90 columns of totals, 120
                ' characters in all. Every line, this one included, ends with the same lin12
                ' value, so the count must be final before this point.
                Lin90 = Meio(Temp, 1, 120)
                ' At most 120 characters came from Temp, so the padding is at least 5 blanks, and
                ' the count lands in column 126 as in the single-line case.
                Lin90 += Space(125 - Len(Lin90))
                Lin90 += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", lin12, 1, False, 2)

                ' Each pass reads the next 90-column block of textoTmp, starting at 91, then
                ' 181, and so on, under a fresh copy of the head. Both branches emit a line;
                ' the Else branch handles the last block and stops the loop. With the
                ' 100-column example this loop runs once and adds a second line holding
                ' columns 91 to 100. Cont stops at 9, so at most ten lines are written here in
                ' all.
                For Cont = 1 To 9
                    p2 = 90 * Cont
                    ' p2 + 1 is the first column of this pass's block. The test asks whether more
                    ' than 90 columns remain from there, that is, whether another block follows
                    ' this one.
                    If Len(Mid(textoTmp, p2 + 1)) > 90 Then
                        Lin90 += vbNewLine
                        ' Each continuation line starts with a fresh copy of the 30-column head
                        ' from Temp, then takes the next 90 columns of textoTmp from p2 + 1.
                        mais = Meio(Temp, 1, 30)
                        mais += Meio(textoTmp, p2 + 1, 90)
                        ' mais holds at most 120 characters at this point, so Space receives 5 or
                        ' more.
                        mais += Space(125 - Len(mais))
                        mais += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", lin12, 1, False, 2)
                        Lin90 += mais
                    Else
                        Lin90 += vbNewLine
                        mais = Meio(Temp, 1, 30)
                        mais += Meio(textoTmp, p2 + 1, 90)
                        mais += Space(125 - Len(mais))
                        mais += UsarCLS.NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", lin12, 1, False, 2)
                        Lin90 += mais
                        Exit For
                    End If
                Next
            End If

            ' Record order in the file is fixed: 10, 11, 50, 54, 60 (M, A, D and I, then R),
            ' 61 (then 61R), 75, and 90. Sections that were not generated are Nothing and add
            ' nothing.
            Texto += Lin10
            Texto += Lin11
            Texto += Lin50
            Texto += Lin54
            Texto += Lin60
            Texto += Lin61
            Texto += Lin75
            Texto += Lin90

            ' The name is paf_laudo, then the start date without "/", then the start time
            ' without ":". Two runs started in the same second produce the same name.
            arqName = "C:\Ms\MisterChefNet\" & UsarCLS.paf_laudo & Replace(C_Date(atual), "/", "") & Replace(C_Hora(atual), ":", "") & ".txt"

            ' True is returned only when WriteFileIO reports success, and arqName then holds
            ' the path that was written.
            If (UsarCLS.WriteFileIO(arqName, Texto, True)) Then
                Return (True)
            Else
                Return (False)
            End If

        Catch XrXr As Exception
            ' Any exception is shown to the user and turned into False. The file write is the
            ' last step, so an exception in a query or a format call happens before it.
            MsgBox(XrXr.Message)
            Return (False)
        End Try
    End Function

#End Region

#End Region

End Class
