' Builds a Sintegra text file for one store and one date range from configuration values and sales
' tables, inside a partial form class. FrmSintegra reads the form's generation switches, the two
' report dates and _LojaSelecionada. It runs one query per record type through RetornaConsulta and
' turns each row into fixed-width fields with the PAF formatting helpers. Each type collects its
' lines in its own string and counter, while one DataSet and one set of field variables are reused
' by every block. Record 90 has to be built last, from those counters, before WriteFileIO writes
' the whole text in a single call.
Imports ProcPAF.ComCLS
Imports ProcPAF.FuncoesAuxiliares
Imports Util.Conversoes.Converters
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class Frm_Vendas_Periodo
    Inherits System.Windows.Forms.Form

#Region "Sintegra"

    ''' <summary>
    ''' Builds every enabled record type for the selected store and date range, in the fixed order
    ''' 10, 11, 50, 54, 60, 61, 75, 90, and writes them to one text file. The path of the written
    ''' file is returned through arqName. The function returns True only when the write succeeds. A
    ''' failed query, a failed write or any exception gives False.
    ''' </summary>
    Public Function FrmSintegra(ByRef arqName As String) As Boolean
        ' Despite its name, this ends up holding the whole file text. At the end every record
        ' block is appended to it in output order, and this string is what WriteFileIO receives.
        Dim bl_REG_50 As String
        ' Collects the record 90 text. It starts as one line of header and type/count pairs. When
        ' that text is longer than 120 characters it is rebuilt into several lines joined by CR
        ' LF.
        Dim bl_REG_90_Aux As String

        ' From here down the variables are field buffers shared by all record types. Each one is
        ' overwritten with a freshly formatted field right before it is used, so a value from an
        ' earlier block never reaches a later line. Several also carry fields unrelated to their
        ' names, so read the concatenation of a block, not the variable name, to learn which field
        ' sits where.
        Dim TipoReg As String
        Dim CNPJ As String
        Dim IE As String
        Dim Contribuinte As String
        Dim Municipio As String
        Dim Estado As String
        Dim Fax As String
        Dim DataInicial As String
        Dim DataFinal As String
        Dim Convenio As String
        Dim NaturezaOperacao As String
        Dim Finalidade As String
        Dim Quebra As String

        ' Address and contact buffers, filled only by the record 11 block.
        Dim Logradouro As String
        Dim Numero As String
        Dim Complemento As String
        Dim Bairro As String
        Dim CEP As String
        Dim Contato As String
        Dim Telefone As String

        ' Document, item and totalizer buffers used by records 50 to 75. One variable may hold
        ' fields of different sizes in different records. For example, Aliquota is the 4-character
        ' rate in record 50, but in 60R and 61R it also carries the trailing spaces and CR LF.
        Dim Modelo As String
        Dim NumeroSerieECF As String
        Dim NumeroECF As String
        Dim COOInicial As String
        Dim COOFinal As String
        Dim DataEmissao As String
        Dim UF As String
        Dim NumeroNF As String
        Dim CFOP As String
        Dim Emitente As String
        Dim ValorTotal As String
        Dim ValorICMS As String
        Dim ValorISENTA As String
        Dim ValorOutras As String
        Dim Aliquota As String
        Dim SerieNF As String
        Dim SubSerieNF As String
        Dim Situacao As String
        Dim Item As String
        Dim CodigoProdutoServico As String
        Dim Quantidade As String
        Dim ValorProduto As String
        Dim ValorDesconto As String
        Dim BaseCalculoSubstituicao As String
        Dim ValorIPI As String
        Dim Classe As String
        Dim Unidade As String
        Dim ReducaoBaseCalculo As String
        Dim ReducaoBaseCalculoST As String
        Dim ContadorZ As String
        Dim MovimentoDia As String
        Dim ValorAcumulado As String

        ' Count of 50 lines. Like the other per-type counters, it goes up once for every line
        ' appended and is read only when record 90 is built.
        Dim TotalRegistro50 As Integer
        Dim BaseCalculoICMS As String
        Dim TotalRegistro54 As Integer
        Dim CST As String
        Dim NumeroItem As String

        ' Running sum of the per-type counts that record 90 lists, used later for the grand total
        ' written under type code 99.
        Dim ValorTotalRegistro90 As Integer

        Dim horaDoPaf As String
        Dim SQL As String
        Try
            ' One DataSet serves the 50, 54, 60, 60R, 61, 61R and 75 queries in turn. Every block
            ' disposes it, passes it to RetornaConsulta and then reads only Tables(0), so each
            ' block sees only its own result. The 60D and 60I queries use DataSets of their own
            ' because they run while the 60 loop is still reading this one.
            Dim dsRetorno As New DataSet
            ' The start time is captured once, as text. The file name at the end is built from
            ' this value, so it reflects when generation started, not when the file was written.
            horaDoPaf = Now
            'registro 10
            Dim ln_tag_10 As String = String.Empty
            Dim TotalRegistro10 As Integer = 0
            ' Record 10 is built only from Config values and the report dates. It queries no data.
            ' With the 8-character dates the widths 2 + 14 + 14 + 35 + 30 + 2 + 10 + 8 + 8 + 1 + 1
            ' + 1 add up to 126.
            If Me.itemGera10 = True Then
                ' Every formatter call names the record type and the field first, then passes the
                ' value and, for text and numbers, the target width. The type code itself goes
                ' through the same formatter with width 2, so each 10 or 11 line starts with its
                ' two-character type.
                TipoReg = StringFormatoPAF("10", "TIPO", "10", 2)
                ' CNPJ and IE each get 14 characters. The IE here and the IE in record 90 are the
                ' only texts cleaned with TextoLimpoPAF's second argument set to True. Every other
                ' call in this function passes False.
                CNPJ = StringFormatoPAF("10", "CGC", TextoLimpoPAF(Config.ConfigCNPJ, False), 14)
                IE = StringFormatoPAF("10", "INSCRICAO", TextoLimpoPAF(Config.ConfigIE, True), 14)
                ' Meio is called with start 1 and length 35, the same cut-then-fit pattern that
                ' Mid applies to the city on the next line. The owner name is therefore shortened
                ' before it reaches the 35-wide field.
                Contribuinte = StringFormatoPAF("10", "CONTRIBUINTE", Meio(TextoLimpoPAF(Config.ConfigProprietarioLicenca, False), 1, 35), 35)
                ' The city is cut to 30 characters before it goes into the 30-wide field.
                Municipio = StringFormatoPAF("10", "MUNICIPIO", Mid(TextoLimpoPAF(Config.ConfigCidade, False), 1, 30), 30)
                ' The state comes from the store configuration and takes two characters. Record 50
                ' later reads the same ConfigEstado value for every receipt's UF.
                Estado = StringFormatoPAF("10", "ESTADO", TextoLimpoPAF(Config.ConfigEstado, False), 2)
                ' The area code and fax are joined and trimmed, then fitted to a 10-wide field.
                Fax = StringFormatoPAF("10", "FAX", Trim(TextoLimpoPAF(Config.ConfigDDD, False) & TextoLimpoPAF(Config.ConfigFax, False)), 10)
                ' Both report dates pass through C_Date before PeriodoFormatoPAF formats them.
                ' Unlike the other formatters it takes no width argument, and every call in this
                ' function passes False as its last argument.
                DataInicial = PeriodoFormatoPAF("10", "DATA INICIAL", C_Date(Me.itemDataUm), False)
                DataFinal = PeriodoFormatoPAF("10", "DATA FINAL", C_Date(Me.itemDataDois), False)
                ' Convenio, NaturezaOperacao and Finalidade are fixed literals, not configuration
                ' values. Every generated file therefore carries the same three one-character
                ' codes, and changing one changes it for all stores and periods.
                Convenio = StringFormatoPAF("10", "CONVENIO", "3", 1)
                NaturezaOperacao = StringFormatoPAF("10", "NATUREZA OPERACAO", "3", 1)
                Finalidade = StringFormatoPAF("10", "FINALIDADE", "1", 1)
                ' Every record line ends with CR LF.
                Quebra = Chr(13) & Chr(10)
                ' Only the order of this concatenation decides where each field lands. Swapping
                ' two parts shifts every later field. Quebra comes last, so record 10 forms one
                ' complete line by itself.
                ln_tag_10 = TipoReg & CNPJ & IE & Contribuinte & Municipio & Estado & Fax & DataInicial & DataFinal & Convenio & NaturezaOperacao & Finalidade & Quebra
            End If

            'REGISTRO 11
            Dim ln_tag_11 As String = String.Empty
            Dim TotalRegistro11 As Integer = 0
            ' This is controlled by the same switch as record 10, so the header and address
            ' records are written together or not at all. Widths 2 + 34 + 5 + 22 + 15 + 8 + 28 +
            ' 12 = 126.
            If Me.itemGera10 = True Then
                ' Record 11 builds TipoReg and Quebra again instead of relying on the values left
                ' by record 10. Its line is therefore complete even if record 10's assembly
                ' changes.
                TipoReg = StringFormatoPAF("11", "TIPO", "11", 2)
                ' The street is not cut first the way the city is in record 10. Only the 34 width
                ' passed to the formatter bounds it.
                Logradouro = StringFormatoPAF("11", "LOGRADOURO", TextoLimpoPAF(Config.ConfigEndereco, False), 34)
                ' The house number and the CEP go through NumeroFormatoPAF. In this function that
                ' helper's boolean argument is True for amounts and rates and False for codes,
                ' numbers and counters, and its last argument is always 2.
                Numero = NumeroFormatoPAF("11", "NUMERO", TextoLimpoPAF(Config.ConfigNumero, False), 5, False, 2)
                Complemento = StringFormatoPAF("11", "COMPLEMENTO", TextoLimpoPAF(Config.ConfigComplemento, False), 22)
                ' District and contact are read from the Sintegra section of the local ini file,
                ' not from Config. Without an entry, the district defaults to an empty string and
                ' the contact to "CONTATO".
                Bairro = StringFormatoPAF("11", "BAIRRO", ReadConfig("Sintegra", "BAIRRO", "", "C:\ms\misterchefnet\misterchefnet.ini"), 15)
                ' The CEP comes from configuration, is cleaned with TextoLimpoPAF, and then takes
                ' 8 numeric positions.
                CEP = NumeroFormatoPAF("11", "CEP", TextoLimpoPAF(Config.ConfigCEP, False), 8, False, 2)
                Contato = StringFormatoPAF("11", "CONTATO", ReadConfig("Sintegra", "Contato", "CONTATO", "C:\ms\misterchefnet\misterchefnet.ini"), 28)
                ' "00" is put in front of the area code and number before they are fitted to the
                ' 12-wide field.
                Telefone = StringFormatoPAF("11", "TELEFONE", "00" & TextoLimpoPAF(Config.ConfigDDD, False) & TextoLimpoPAF(Config.ConfigTelefone, False), 12)
                Quebra = Chr(13) & Chr(10)
                ' The line holds street, number, complement, district, CEP, contact and phone in
                ' that order, ended by CR LF. Its width sum is in the comment above the block.
                ln_tag_11 = TipoReg & Logradouro & Numero & Complemento & Bairro & CEP & Contato & Telefone & Quebra
            End If

            'REGISTRO 50
            Dim ln_tag_50 As String = String.Empty
            ' The counter is reset before the switch is tested. When record 50 is off it stays at
            ' 0, and type 50 then never reaches record 90.
            TotalRegistro50 = 0
            If Me.itemGera50 = True Then
                ' This gives one row per receipt, CFOP, rate and cancel flag. It covers only rows
                ' with PED = 1, read from both the main and the local item tables. UNION ALL does
                ' no de-duplication, so each table's rows are listed as they stand. The final list
                ' is sorted by date and then COO.
                SQL = "/********* REGISTRO 50 - NOTA FISCAL DE VENDA AO CONSUMIDOR *********/"
                SQL = SQL & "SELECT "
                ' The outer SELECT only wraps the two halves, so that one ORDER BY at the end can
                ' sort the combined rows of the main and local tables.
                SQL = SQL & vbTab & "[Tmp].* "
                SQL = SQL & "FROM "
                SQL = SQL & vbTab & "( "
                SQL = SQL & "   SELECT "
                SQL = SQL & vbTab & "    I.[COO], "
                ' The buyer document comes from the receipt header (E), not from the item rows.
                ' Because it is part of the grouping, it is repeated on every 50 line of that
                ' receipt.
                SQL = SQL & vbTab & "    E.[CPF/CNPJ], "
                ' The inscription, model, issuer and series columns are SQL literals. Every 50 row
                ' therefore gets 'ISENTO', '01', 'P' and '1' whatever the data holds.
                SQL = SQL & vbTab & "    'ISENTO' as [I.E.], "
                SQL = SQL & vbTab & "    I.[Data Movimento], "
                SQL = SQL & vbTab & "    '01' as [Modelo NF], "
                SQL = SQL & vbTab & "    'P' as [Emitente], "
                SQL = SQL & vbTab & "    '1' as [Serie NF], "
                SQL = SQL & vbTab & "    I.[CFOP], "
                ' The total adds quantity times net value over the group's own item rows and is
                ' cast to money, so the formatter gets an amount with a fixed number of decimals.
                SQL = SQL & vbTab & "    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                ' The correlated subqueries split the receipt total by Tributo. 'T' goes to the
                ' base and the ICMS value, 'N' or 'I' to the exempt column, and 'F' to other.
                ' Example: 2 × 10.00 net taxed at 18 gives base 20.00 and ICMS 3.60. ISNULL keeps
                ' a missing category at 0 instead of NULL.
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                SQL = SQL & vbTab & "    I.[Aliquota], "
                ' The cancel flag is both selected and grouped. A receipt with cancelled and valid
                ' items at the same CFOP and rate therefore yields two 50 lines, one for each flag
                ' value.
                SQL = SQL & vbTab & "    I.[Cancelado] "
                SQL = SQL & "   FROM "
                ' This comma join with the equalities below acts as an inner join. Item rows with
                ' no matching receipt header (date, store, PED, COO) are left out.
                SQL = SQL & vbTab & "    [ECF Item Log] I, [ECF Log] E "
                SQL = SQL & "   WHERE "
                ' The date range includes both ends.
                SQL = SQL & vbTab & "    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[PED] = 1 "
                SQL = SQL & "   AND "
                ' These four equalities pair each item with its receipt header. If the header for
                ' a COO is missing, all of that receipt's items drop out of record 50. If several
                ' header rows share one key, each item row is joined once per header, which
                ' multiplies Valor Total but not the subquery columns.
                SQL = SQL & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                ' Nº Loja and PED are grouped even though they are not selected. The correlated
                ' subqueries read I.[Nº Loja] and I.[PED], and an aggregate query may reference
                ' only grouped outer columns. The WHERE clause fixes both values, so they never
                ' split a group.
                SQL = SQL & "   GROUP BY "
                SQL = SQL & " " & vbTab & "    I.[COO], "
                SQL = SQL & vbTab & "    E.[CPF/CNPJ], "
                SQL = SQL & vbTab & "    I.[CFOP], "
                SQL = SQL & " " & vbTab & "    I.[Data Movimento], "
                SQL = SQL & vbTab & "    I.[Nº Loja], "
                SQL = SQL & vbTab & "    I.[Aliquota], "
                SQL = SQL & vbTab & "    I.[Cancelado], "
                SQL = SQL & "   " & vbTab & "I.[PED] "
                ' The second half repeats the first against the local tables. UNION ALL pairs
                ' columns by position, so both halves must keep the same column order and count,
                ' or values land in the wrong columns.
                SQL = SQL & "UNION ALL "
                SQL = SQL & "   SELECT "
                SQL = SQL & vbTab & "    I.[COO], "
                SQL = SQL & vbTab & "    E.[CPF/CNPJ], "
                SQL = SQL & vbTab & "    'ISENTO' as [I.E.], "
                SQL = SQL & vbTab & "    I.[Data Movimento], "
                SQL = SQL & vbTab & "    '01' as [Modelo NF], "
                SQL = SQL & vbTab & "    'P' as [Emitente], "
                SQL = SQL & vbTab & "    '1' as [Serie NF], "
                SQL = SQL & vbTab & "    I.[CFOP], "
                SQL = SQL & vbTab & "    CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor Total], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Valor ICMS], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Isenta ou nao-Tributada], "
                SQL = SQL & vbTab & "    CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[COO] = I.[COO] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[PED] = I.[PED] AND L.[CFOP] = I.[CFOP]) as [money]) as [Outras], "
                SQL = SQL & vbTab & "    I.[Aliquota], "
                SQL = SQL & vbTab & "    I.[Cancelado] "
                SQL = SQL & "   FROM "
                ' The local item and header tables are joined on the same four keys as the main
                ' pair. This half's subqueries read [ECF Item Log Local], so each row's split
                ' columns come from the same table as its total.
                SQL = SQL & vbTab & "    [ECF Item Log Local] I, [ECF Log Local] E "
                SQL = SQL & "   WHERE "
                SQL = SQL & vbTab & "    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[PED] = 1 "
                SQL = SQL & "   AND "
                SQL = SQL & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                SQL = SQL & "   GROUP BY "
                SQL = SQL & " " & vbTab & "    I.[COO], "
                SQL = SQL & vbTab & "    E.[CPF/CNPJ], "
                SQL = SQL & vbTab & "    I.[CFOP], "
                SQL = SQL & " " & vbTab & "    I.[Data Movimento], "
                SQL = SQL & vbTab & "    I.[Nº Loja], "
                SQL = SQL & vbTab & "    I.[Aliquota], "
                SQL = SQL & vbTab & "    I.[Cancelado], "
                SQL = SQL & vbTab & "    I.[PED] "
                ' The closing parenthesis ends the derived table. The [Tmp] alias that follows is
                ' required for a subquery in FROM, and the outer SELECT and ORDER BY refer to it.
                SQL = SQL & vbTab & ") "
                SQL = SQL & "as "
                SQL = SQL & vbTab & "[Tmp] "
                ' Only date and COO are sorted. Rows of one receipt that differ in CFOP, rate or
                ' cancel flag come back in an order the server chooses. A receipt found in both
                ' tables gives rows from each, next to each other.
                SQL = SQL & "ORDER BY "
                SQL = SQL & vbTab & "[Tmp].[Data Movimento], "
                SQL = SQL & vbTab & "[Tmp].[COO]"

                ' This is the same dispose-then-query step as every other block. After
                ' RetornaConsulta returns True, only Tables(0) of this variable is read.
                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                ' If any query fails, nothing is written and the caller gets False.
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                ' Each row becomes one 50 line. With the 8-character date the widths add up to 118
                ' + 8 = 126.
                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    TipoReg = StringFormatoPAF("50", "TIPO", "50", 2)
                    ' The buyer's CPF or CNPJ is cleaned with TextoLimpoPAF and then written
                    ' through the numeric formatter with 14 positions, the same width as the store
                    ' CNPJ in record 10.
                    CNPJ = NumeroFormatoPAF("50", "CNPJ", TextoLimpoPAF(dsRetorno.Tables(0).Rows(i).Item("CPF/CNPJ"), False), 14, False, 2)
                    ' Unlike record 10's IE, this value is cleaned with False, so the 'ISENTO'
                    ' literal from the query reaches the 14-character field as text.
                    IE = StringFormatoPAF("50", "INSCRICAO", TextoLimpoPAF(dsRetorno.Tables(0).Rows(i).Item("I.E."), False), 14)
                    DataEmissao = PeriodoFormatoPAF("50", "DATA EMISSAO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                    ' UF is the store's own state from configuration, the same on every line. It
                    ' is not read from the receipt or the buyer.
                    UF = StringFormatoPAF("50", "UF", TextoLimpoPAF(Config.ConfigEstado, False), 2)
                    Modelo = NumeroFormatoPAF("50", "MODELO NF", dsRetorno.Tables(0).Rows(i).Item("Modelo NF"), 2, False, 2)
                    SerieNF = StringFormatoPAF("50", "SERIE NF", dsRetorno.Tables(0).Rows(i).Item("Serie NF"), 3)
                    ' The receipt's COO is used as the document number in 6 digits. Record 54 does
                    ' the same, so a 54 item line and its 50 line share CNPJ, model, series and
                    ' number.
                    NumeroNF = NumeroFormatoPAF("50", "NUMERO NF", dsRetorno.Tables(0).Rows(i).Item("COO"), 6, False, 2)
                    CFOP = NumeroFormatoPAF("50", "CFOP", dsRetorno.Tables(0).Rows(i).Item("CFOP"), 4, False, 2)
                    Emitente = StringFormatoPAF("50", "EMITENTE", dsRetorno.Tables(0).Rows(i).Item("Emitente"), 1)
                    ' The five amounts take 13 characters each and the rate takes 4, all with the
                    ' boolean flag True. In the line they appear as total, base, ICMS, exempt and
                    ' other.
                    ValorTotal = NumeroFormatoPAF("50", "VALOR TOTAL NF", dsRetorno.Tables(0).Rows(i).Item("Valor Total"), 13, True, 2)
                    BaseCalculoICMS = NumeroFormatoPAF("50", "BASE CALCULO ICMS", dsRetorno.Tables(0).Rows(i).Item("Base de Calculo ICMS"), 13, True, 2)
                    ValorICMS = NumeroFormatoPAF("50", "VALOR ICMS", dsRetorno.Tables(0).Rows(i).Item("Valor ICMS"), 13, True, 2)
                    ValorISENTA = NumeroFormatoPAF("50", "ISENTA OU NAO TRIBUTADA", dsRetorno.Tables(0).Rows(i).Item("Isenta ou nao-Tributada"), 13, True, 2)
                    ValorOutras = NumeroFormatoPAF("50", "OUTRAS", dsRetorno.Tables(0).Rows(i).Item("Outras"), 13, True, 2)
                    Aliquota = NumeroFormatoPAF("50", "ALIQUOTA ICMS", dsRetorno.Tables(0).Rows(i).Item("Aliquota"), 4, True, 2)
                    ' The receipt's Cancelado value is written as the status character. CR LF is
                    ' added to this last field to end the line.
                    Situacao = StringFormatoPAF("50", "SITUACAO", dsRetorno.Tables(0).Rows(i).Item("Cancelado"), 1) & Chr(13) & Chr(10)
                    ' This order fixes the 50 layout: type, CNPJ, IE, date, UF, model, series,
                    ' number, CFOP, issuer, five amounts, rate and status. Lines build up in
                    ' ln_tag_50 in the order the query returns the rows.
                    ln_tag_50 = ln_tag_50 & TipoReg & CNPJ & IE & DataEmissao & UF & Modelo & SerieNF & NumeroNF & CFOP & Emitente & ValorTotal & BaseCalculoICMS & ValorICMS & ValorISENTA & ValorOutras & Aliquota & Situacao
                    ' C_dblCampo converts the current count before 1 is added, and the result is
                    ' stored back in the Integer. After the loop the count equals the number of
                    ' rows returned.
                    TotalRegistro50 = C_dblCampo(TotalRegistro50) + 1
                Next
            End If

            'REGISTRO 54
            Dim ln_tag_54 As String = String.Empty
            ' Reset for the same reason as the 50 counter, so that a disabled 54 block leaves type
            ' 54 out of record 90.
            TotalRegistro54 = 0
            If Me.itemGera54 = True Then
                ' This query has no GROUP BY, so there is one row per item line of each PED = 1
                ' receipt. Sorting by date, COO and item number keeps each receipt's items
                ' together and in order.
                SQL = "/********* REGISTRO 54 - PRODUTO DE NOTAS MODELO 1 OU 1-A *********/"
                SQL = SQL & "SELECT "
                SQL = SQL & vbTab & "[Tmp].* "
                SQL = SQL & "FROM "
                SQL = SQL & vbTab & "( "
                SQL = SQL & vbTab & "SELECT "
                SQL = SQL & vbTab & vbTab & "I.[Data Movimento], "
                SQL = SQL & vbTab & vbTab & "E.[CPF/CNPJ], "
                ' Model and series are literals equal to record 50's values. The 54 lines of a
                ' receipt therefore repeat the document key of its 50 lines.
                SQL = SQL & vbTab & vbTab & "'01' as [Modelo NF], "
                SQL = SQL & vbTab & vbTab & "'1' as [Serie NF], "
                SQL = SQL & vbTab & vbTab & "I.[COO], "
                SQL = SQL & vbTab & vbTab & "I.[CFOP],"
                ' CST and item number are read straight from each item row. With no grouping, two
                ' item rows that carry the same number in one receipt give two 54 lines.
                SQL = SQL & vbTab & vbTab & "I.[CST],"
                SQL = SQL & vbTab & vbTab & "I.[Numero Item],"
                SQL = SQL & vbTab & vbTab & "I.[Código Item],"
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] as [money]) as [Quantidade], "
                ' The value and both bases are Quantidade × Valor Unitario before discount, and
                ' the discount is reported in its own field. Example: 3 × 4.50 gives 13.50, with a
                ' discount of 1.00 written separately. IPI is always 0 here.
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Desconto] as [money]) as [Desconto], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(0 as [money]) as [IPI], "
                SQL = SQL & vbTab & vbTab & "I.[Aliquota], "
                ' Tributo is selected only for the loop below, where it is passed to BaseCalculo
                ' for both base fields.
                SQL = SQL & vbTab & vbTab & "I.[Tributo] "
                SQL = SQL & "   FROM "
                SQL = SQL & vbTab & "    [ECF Item Log] I, [ECF Log] E "
                SQL = SQL & "   WHERE "
                ' The filter matches record 50: inclusive dates, the selected store and PED = 1,
                ' joined to the header on the same four keys. The two records therefore cover the
                ' same receipts.
                SQL = SQL & vbTab & "    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[PED] = 1 "
                SQL = SQL & "   AND "
                SQL = SQL & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                ' The local half has no ORDER BY of its own. The outer ORDER BY sorts the rows of
                ' both halves together.
                SQL = SQL & "UNION ALL "
                SQL = SQL & vbTab & "SELECT "
                SQL = SQL & vbTab & vbTab & "I.[Data Movimento], "
                SQL = SQL & vbTab & vbTab & "E.[CPF/CNPJ], "
                SQL = SQL & vbTab & vbTab & "'01' as [Modelo NF], "
                SQL = SQL & vbTab & vbTab & "'1' as [Serie NF], "
                SQL = SQL & vbTab & vbTab & "I.[COO], "
                SQL = SQL & vbTab & vbTab & "I.[CFOP],"
                SQL = SQL & vbTab & vbTab & "I.[CST],"
                SQL = SQL & vbTab & vbTab & "I.[Numero Item],"
                SQL = SQL & vbTab & vbTab & "I.[Código Item],"
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] as [money]) as [Quantidade], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Valor], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Desconto] as [money]) as [Desconto], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(I.[Quantidade] * I.[Valor Unitario] as [money]) as [Base Calculo ICMS ST], "
                SQL = SQL & vbTab & "  " & vbTab & "CAST(0 as [money]) as [IPI], "
                SQL = SQL & vbTab & vbTab & "I.[Aliquota], "
                SQL = SQL & vbTab & vbTab & "I.[Tributo] "
                SQL = SQL & "   FROM "
                SQL = SQL & vbTab & "    [ECF Item Log Local] I, [ECF Log Local] E "
                SQL = SQL & "   WHERE "
                SQL = SQL & vbTab & "    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[PED] = 1 "
                SQL = SQL & "   AND "
                SQL = SQL & vbTab & "    I.[Data Movimento] = E.[Data Movimento] AND I.[Nº Loja] = E.[Nº Loja] AND I.[PED] = E.[PED] AND I.[COO] = E.[COO] "
                SQL = SQL & vbTab & ") "
                SQL = SQL & "as "
                SQL = SQL & vbTab & "[Tmp] "
                SQL = SQL & "ORDER BY "
                SQL = SQL & vbTab & "[Tmp].[Data Movimento], "
                SQL = SQL & vbTab & "[Tmp].[COO], "
                ' Item number is the last sort key, so a receipt's items appear by number. Rows
                ' from the main and local tables with the same date, COO and number have no
                ' defined order between them.
                SQL = SQL & vbTab & "[Tmp].[Numero Item]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If
                ' One 54 line is built for each returned row, in query order.
                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    TipoReg = StringFormatoPAF("54", "TIPO", "54", 2)
                    CNPJ = NumeroFormatoPAF("54", "CNPJ", TextoLimpoPAF(dsRetorno.Tables(0).Rows(i).Item("CPF/CNPJ"), False), 14, False, 2)
                    Modelo = NumeroFormatoPAF("54", "MODELO NF", dsRetorno.Tables(0).Rows(i).Item("Modelo NF"), 2, False, 2)
                    SerieNF = StringFormatoPAF("54", "SERIE NF", dsRetorno.Tables(0).Rows(i).Item("Serie NF"), 3)
                    NumeroNF = NumeroFormatoPAF("54", "NUMERO NF", dsRetorno.Tables(0).Rows(i).Item("COO"), 6, False, 2)
                    CFOP = NumeroFormatoPAF("54", "CFOP", dsRetorno.Tables(0).Rows(i).Item("CFOP"), 4, False, 2)
                    ' CST and item number each get 3 numeric positions, and the width sum in the
                    ' comment below counts both.
                    CST = NumeroFormatoPAF("54", "CST", dsRetorno.Tables(0).Rows(i).Item("CST"), 3, False, 2)
                    NumeroItem = NumeroFormatoPAF("54", "NUMERO DO ITEM", dsRetorno.Tables(0).Rows(i).Item("Numero Item"), 3, False, 2)
                    ' The product code is a 14-character text field. Records 60D, 60I, 60R, 61R
                    ' and 75 give the code the same width.
                    CodigoProdutoServico = StringFormatoPAF("54", "CODIGO PRODUTO OU SERVICO", dsRetorno.Tables(0).Rows(i).Item("Código Item"), 14)
                    ' Quantity has its own formatter with width 11 and no decimal-count argument,
                    ' unlike the amounts that follow.
                    Quantidade = QuantidadeFormatoPAF("54", "QUANTIDADE", dsRetorno.Tables(0).Rows(i).Item("Quantidade"), 11, True)
                    ' Value, discount, both bases and IPI each take 12 characters with the flag
                    ' True. These are the five 12-wide fields in the width sum below.
                    ValorProduto = NumeroFormatoPAF("54", "VALOR DO PRODUTO", dsRetorno.Tables(0).Rows(i).Item("Valor"), 12, True, 2)
                    ValorDesconto = NumeroFormatoPAF("54", "VALOR DO DESCONTO", dsRetorno.Tables(0).Rows(i).Item("Desconto"), 12, True, 2)
                    ' Both base columns hold the same gross amount from SQL. BaseCalculo receives
                    ' the item's Tributo and a flag (False for the normal ICMS base, True for the
                    ' substitution base) and produces the value written.
                    BaseCalculoICMS = NumeroFormatoPAF("54", "BASE CALCULO ICMS", BaseCalculo(dsRetorno.Tables(0).Rows(i).Item("Tributo"), dsRetorno.Tables(0).Rows(i).Item("Base Calculo ICMS"), False), 12, True, 2)
                    BaseCalculoSubstituicao = NumeroFormatoPAF("54", "BASE CALCULO ICMS SUBSTITUICAO", BaseCalculo(dsRetorno.Tables(0).Rows(i).Item("Tributo"), dsRetorno.Tables(0).Rows(i).Item("Base Calculo ICMS ST"), True), 12, True, 2)
                    ' IPI is the zero literal from the query, so this field is always formatted
                    ' from 0.
                    ValorIPI = NumeroFormatoPAF("54", "VALOR DO IPI", dsRetorno.Tables(0).Rows(i).Item("IPI"), 12, True, 2)
                    ' Widths 2 + 14 + 2 + 3 + 6 + 4 + 3 + 3 + 14 + 11 + 12 × 5 + 4 = 126.
                    Aliquota = NumeroFormatoPAF("54", "ALIQUOTA ICMS", dsRetorno.Tables(0).Rows(i).Item("Aliquota"), 4, True, 2) & Chr(13) & Chr(10)
                    ' This order fixes the 54 layout. The rate, with CR LF already attached, is
                    ' the last part, so nothing else may be added after it.
                    ln_tag_54 = ln_tag_54 & TipoReg & CNPJ & Modelo & SerieNF & NumeroNF & CFOP & CST & NumeroItem & CodigoProdutoServico & Quantidade & ValorProduto & ValorDesconto & BaseCalculoICMS & BaseCalculoSubstituicao & ValorIPI & Aliquota
                    TotalRegistro54 = C_dblCampo(TotalRegistro54) + 1
                Next
            End If

            'REGISTRO 60 - gera 60M, 60A, 60D, 60I
            Dim ln_tag_60 As String = String.Empty
            ' One counter serves every 60 subtype, including the 60R lines added later. Record 90
            ' reports them together under type 60.
            Dim TotalRegistro60 As Integer = 0
            ' itemGera60 only controls the daily summary loop. Inside it 60M, 60A, 60D and 60I
            ' each have their own switch, so with all four off the summary query still runs but
            ' adds no line.
            If Me.itemGera60 = True Then
                '60M
                SQL = "/********* REGISTRO 60 - REGISTRO DE VENDA NO ECF *********/"
                ' DISTINCT drops summary rows that are equal in every column, the computed
                ' starting COO included. A summary stored twice therefore produces one set of 60
                ' lines, not two.
                SQL = SQL & "Select  distinct "
                SQL = SQL & vbTab & "R.*, "
                ' COO Começo is the COO of the latest earlier summary for the same ECF serial, ECF
                ' number and store, plus 1. This gives the first COO of the day. Example: if the
                ' previous day's summary closed at COO 1520, the day's range starts at 1521 and
                ' ends at this row's COO. When no earlier summary exists, the value is NULL.
                SQL = SQL & vbTab & "(SELECT TOP 1 [COO] + 1 FROM [Mapa Resumo] WHERE [Nº Serie ECF] = R.[Nº Serie ECF] AND [Nº ECF] = R.[Nº ECF] AND [Data Movimento] < R.[Data Movimento] AND [Nº Loja] = R.[Nº Loja] ORDER BY [Data Movimento] DESC) as [COO Começo] "
                SQL = SQL & "FROM "
                ' Every column of the summary row is kept with R.*, because 60M reads its counters
                ' and totals and 60A reads its totalizer columns.
                SQL = SQL & vbTab & "[Mapa Resumo] R "
                SQL = SQL & "WHERE "
                SQL = SQL & "   R.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND R.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND R.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND R.[Data Movimento] IS NOT NULL "
                SQL = SQL & "ORDER BY "
                SQL = SQL & vbTab & "R.[Data Movimento], "
                ' Sorting by date and then by ECF number sets the order of the daily groups in the
                ' file.
                SQL = SQL & vbTab & "R.[Nº ECF]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                ' If this query fails, False is returned before any 60 line is built. The 50 and
                ' 54 lines collected so far are discarded with it.
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                ' For each summary row the output order is its 60M line, then its 60A lines, then
                ' its 60D lines, then its 60I lines. The 60 block is therefore grouped by day and
                ' ECF number, in the order the query sorts them.
                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    ' Summary rows with no earlier summary for that ECF have no starting COO, so
                    ' that day produces no 60M line. Its 60A, 60D and 60I lines are still written.

                        '60M
                        If Me.itemGera60M AndAlso IsDBNull(dsRetorno.Tables(0).Rows(i).Item("COO Começo")) = False Then
                            TipoReg = StringFormatoPAF("60M", "TIPO E SUBTIPO", "60M", 3)
                            DataInicial = PeriodoFormatoPAF("60M", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                            ' The ECF serial is text in a 20-character field. The 60A, 60D and 60I
                            ' lines of this group repeat it from the same summary row.
                            NumeroSerieECF = StringFormatoPAF("60M", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                            NumeroECF = NumeroFormatoPAF("60M", "NUMERO DO ECF", dsRetorno.Tables(0).Rows(i).Item("Nº ECF"), 3, False, 2)
                            ' The document model is the fixed text "2D", which 60I also uses.
                            Modelo = StringFormatoPAF("60M", "MODELO DO DOCUMENTO FISCAL", "2D", 2)
                            ' The 60M range runs from the previous summary's COO + 1 to this
                            ' summary's own COO. The counter Z and restart counter are taken
                            ' straight from the summary row.
                            COOInicial = NumeroFormatoPAF("60M", "COO INICIAL", dsRetorno.Tables(0).Rows(i).Item("COO Começo"), 6, False, 2)
                            COOFinal = NumeroFormatoPAF("60M", "COO FINAL", dsRetorno.Tables(0).Rows(i).Item("COO"), 6, False, 2)
                            ContadorZ = NumeroFormatoPAF("60M", "CONTADOR Z", dsRetorno.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                            NumeroItem = NumeroFormatoPAF("60M", "REINICIO DE OPERACAO", dsRetorno.Tables(0).Rows(i).Item("CRO"), 3, False, 2)
                            ' Gross sales and the grand totalizer each take 16 characters with the
                            ' flag True.
                            MovimentoDia = NumeroFormatoPAF("60M", "MOVIMENTO DO DIA", dsRetorno.Tables(0).Rows(i).Item("Venda Bruta"), 16, True, 2)
                            BaseCalculoICMS = NumeroFormatoPAF("60M", "TG FINAL", dsRetorno.Tables(0).Rows(i).Item("Totalizador Geral"), 16, True, 2)
                            Situacao = StringFormatoPAF("60M", "BRANCOS", "", 37) & Chr(13) & Chr(10)
                            ' The variable names are shared buffers reused across record types;
                            ' here the CRO sits in NumeroItem and the grand total in
                            ' BaseCalculoICMS. The line layout is set only by the order of this
                            ' concatenation. With the 8-character date the widths add up to 126.
                            ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & NumeroECF & Modelo & COOInicial & COOFinal & ContadorZ & NumeroItem & MovimentoDia & BaseCalculoICMS & Situacao
                            TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                        End If
                        '60A
                        If Me.itemGera60A Then
                            'TIPO E SUBTIPO
                            'DATA DO MOVIMENTO
                            'NÚMERO DE SÉRIE DO EQUIPAMENTO ECF
                            'ALÍQUOTA DO ICMS
                            'VALOR ACUMULADO NO DIA
                            'BRANCOS
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 01") <> 0) Then
                                ' A rate slot gives a 60A line only when its base is not zero, so
                                ' a day with three rates in use yields three lines from these
                                ' slots. Tipo TP and TP of the slot go to TributoCampo with 'N' as
                                ' a fixed third argument. 60D, 60I and 60R pass the item's
                                ' Cancelado value there instead.
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 01"), dsRetorno.Tables(0).Rows(i).Item("TP 01"), "N"), 4)
                                ' The slot's accumulated value takes 12 characters with the flag
                                ' True, and 79 blanks complete the line: 3 + 8 + 20 + 4 + 12 + 79
                                ' = 126.
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 01"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Slot 02 repeats the slot 01 steps, and only the column suffix
                            ' changes. The sixteen slots are tested one by one rather than in a
                            ' loop, so a new slot needs a whole copied block with its own suffix.
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 02") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 02"), dsRetorno.Tables(0).Rows(i).Item("TP 02"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 02"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 03") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 03"), dsRetorno.Tables(0).Rows(i).Item("TP 03"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 03"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Slots are written in their fixed order 01 to 16, not sorted by rate.
                            ' The order of the 60A lines within a day follows the summary's column
                            ' order.
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 04") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 04"), dsRetorno.Tables(0).Rows(i).Item("TP 04"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 04"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 05") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 05"), dsRetorno.Tables(0).Rows(i).Item("TP 05"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 05"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 06") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 06"), dsRetorno.Tables(0).Rows(i).Item("TP 06"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 06"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 07") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 07"), dsRetorno.Tables(0).Rows(i).Item("TP 07"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 07"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 08") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 08"), dsRetorno.Tables(0).Rows(i).Item("TP 08"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 08"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 09") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 09"), dsRetorno.Tables(0).Rows(i).Item("TP 09"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 09"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Every slot block adds 1 to TotalRegistro60 only when it writes its
                            ' line, so the 60 count in record 90 matches the lines actually
                            ' written.
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 10") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 10"), dsRetorno.Tables(0).Rows(i).Item("TP 10"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 10"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 11") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 11"), dsRetorno.Tables(0).Rows(i).Item("TP 11"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 11"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 12") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 12"), dsRetorno.Tables(0).Rows(i).Item("TP 12"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 12"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 13") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 13"), dsRetorno.Tables(0).Rows(i).Item("TP 13"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 13"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 14") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 14"), dsRetorno.Tables(0).Rows(i).Item("TP 14"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 14"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 15") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 15"), dsRetorno.Tables(0).Rows(i).Item("TP 15"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 15"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Slot 16 is the last rate slot. The five totalizers that follow use
                            ' fixed codes in place of slot columns.
                            If (dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 16") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tipo TP 16"), dsRetorno.Tables(0).Rows(i).Item("TP 16"), "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Base Calculo TP 16"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' The five totalizers from here on have no rate columns of their own.
                            ' Instead they pass a fixed tributo code and rate "0" to TributoCampo
                            ' in place of the Tipo TP/TP pair.
                            If (dsRetorno.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ICMS") <> 0) Then
                                ' Substitution uses code 'F', the same Tributo value that records
                                ' 50 and 61 place in their Outras column.
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("F", "0", "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ICMS"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Exemption uses code 'I', a Tributo value that records 50 and 61 put
                            ' into their exempt column.
                            If (dsRetorno.Tables(0).Rows(i).Item("Totalizador de Insencao de ICMS") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("I", "0", "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Totalizador de Insencao de ICMS"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Non-incidence uses 'N', the other Tributo value that records 50 and
                            ' 61 count as exempt.
                            If (dsRetorno.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ICMS") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("N", "0", "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ICMS"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Cancellations pass 'CANC', whose four characters fill the whole rate
                            ' field.
                            If (dsRetorno.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ICMS") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("CANC", "0", "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ICMS"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                            ' Discounts pass 'DESC'. After this block the day's 60A lines are
                            ' complete, and 60D follows for the same summary row.
                            If (dsRetorno.Tables(0).Rows(i).Item("Totalizador de Descontos em ICMS") <> 0) Then
                                TipoReg = StringFormatoPAF("60A", "TIPO E SUBTIPO", "60A", 3)
                                DataInicial = PeriodoFormatoPAF("60A", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60A", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Aliquota = StringFormatoPAF("60A", "ALIQUOTA", TributoCampo("DESC", "0", "N"), 4)
                                ValorAcumulado = NumeroFormatoPAF("60A", "VALOR ACUMULADO", dsRetorno.Tables(0).Rows(i).Item("Totalizador de Descontos em ICMS"), 12, True, 2)
                                Situacao = StringFormatoPAF("60A", "BRANCOS", "", 79) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Aliquota & ValorAcumulado & Situacao
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            End If
                        End If
                        '60D
                        If Me.itemGera60D = True Then

                            ' This query runs once per summary row. It is filtered by that row's
                            ' date and ECF serial, not by the report range, and only covers
                            ' fiscal-receipt items. Each table is grouped on its own, then the
                            ' outer GROUP BY sums them. An item with the same code, rate, tributo
                            ' and cancel flag in both tables therefore gives one 60D line.
                            SQL = "/********* REGISTRO 60D - RESUMO DE VENDAS DIARIA *********/"
                            SQL = SQL & "SELECT "
                            SQL = SQL & "	[Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            SQL = SQL & "	[Tmp].[Código Item], "
                            ' The outer query adds up the per-table subtotals for quantity, value,
                            ' base and tax. Rate, tributo and cancel flag stay grouping keys and
                            ' are never summed.
                            SQL = SQL & "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                            SQL = SQL & "	SUM([Tmp].[Valor]) as [Valor], "
                            SQL = SQL & "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            SQL = SQL & "	SUM([Tmp].[Imposto]) as [Imposto], "
                            SQL = SQL & "	[Tmp].[Aliquota], "
                            SQL = SQL & "	[Tmp].[Tributo], "
                            SQL = SQL & "	[Tmp].[Cancelado] "
                            SQL = SQL & "FROM "
                            SQL = SQL & "	( "
                            SQL = SQL & "	SELECT "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "       I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[Código Item], "
                            ' Quantities are cast to money, which keeps four decimal places,
                            ' before QuantidadeFormatoPAF formats them.
                            SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            ' The tax uses Valor Liquido, while Valor and the base use Valor
                            ' Unitario. Example: 2 units at 10.00 unit price, 9.00 net, rate 18
                            ' gives Valor 20.00, base 20.00 and Imposto 2 × 9.00 × 0.18 = 3.24.
                            SQL = SQL & "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	FROM "
                            SQL = SQL & "       [ECF Item Log] I "
                            SQL = SQL & "	WHERE "
                            ' This query has no PED filter and no join to the header table. An
                            ' item counts when it belongs to the store, has the summary's date and
                            ' ECF serial, and has Cupom Fiscal = 1. Cancelled items stay in, as
                            ' separate groups under the Cancelado key.
                            SQL = SQL & "       I.[Data Movimento] = " & C_dateCampo(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & C_strCampo(dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL = SQL & "	GROUP BY "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            ' The local half repeats the same filter and grouping, so its rows
                            ' line up with the main half column by column.
                            SQL = SQL & "UNION ALL "
                            SQL = SQL & "	SELECT "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL = SQL & "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	FROM "
                            SQL = SQL & "       [ECF Item Log Local] I "
                            SQL = SQL & "	WHERE "
                            SQL = SQL & "       I.[Data Movimento] = " & C_dateCampo(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & C_strCampo(dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL = SQL & "	GROUP BY "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	) "
                            SQL = SQL & "as "
                            SQL = SQL & "	[Tmp] "
                            ' Grouping again on the six keys merges a product found in both
                            ' tables. A product sold at two rates, or with both cancel flags,
                            ' still gives separate lines.
                            SQL = SQL & "GROUP BY "
                            SQL = SQL & "   [Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            SQL = SQL & "	[Tmp].[Código Item], "
                            SQL = SQL & "	[Tmp].[Aliquota], "
                            SQL = SQL & "	[Tmp].[Tributo], "
                            SQL = SQL & "	[Tmp].[Cancelado] "
                            SQL = SQL & "ORDER BY "
                            SQL = SQL & "	[Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            ' The filter allows only one date and one serial, so in practice the
                            ' rows come out sorted by product code.
                            SQL = SQL & "	[Tmp].[Código Item]"

                            ' This uses a separate DataSet so that dsRetorno, whose row i drives
                            ' the outer loop, is not replaced by this query. A failure here stops
                            ' the whole file and returns False, even if lines were already built.
                            Dim dsRetorno_60D As New DataSet
                            ' The new DataSet is disposed right after it is created, the same
                            ' pattern used for dsRetorno before every query.
                            If dsRetorno_60D IsNot Nothing Then dsRetorno_60D.Dispose()
                            If RetornaConsulta(dsRetorno_60D, Config.ConexaoDados, SQL, False) = False Then
                                Return False
                            End If

                            ' Each row of this result becomes one 60D line, appended right after
                            ' the day's 60A lines.
                            For j As Integer = 0 To dsRetorno_60D.Tables(0).Rows.Count - 1
                                TipoReg = StringFormatoPAF("60D", "TIPO", "60D", 3)
                                ' The date and ECF serial come from the outer summary row, not
                                ' from the 60D row. The WHERE clause makes them the same values.
                                DataInicial = PeriodoFormatoPAF("60D", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60D", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                ' The product code takes 14 characters, the quantity 13, and the
                                ' value and the base 16 each.
                                Item = StringFormatoPAF("60D", "CODIGO PRODUTO", dsRetorno_60D.Tables(0).Rows(j).Item("Código Item"), 14)
                                Quantidade = QuantidadeFormatoPAF("60D", "QUANTIDADE", dsRetorno_60D.Tables(0).Rows(j).Item("Quantidade"), 13, True)
                                ' The field labelled VALOR LIQUIDO gets the Valor column, which
                                ' the query computes from quantity times Valor Unitario.
                                ValorProduto = NumeroFormatoPAF("60D", "VALOR LIQUIDO", dsRetorno_60D.Tables(0).Rows(j).Item("Valor"), 16, True, 2)
                                ' BaseCalculo gets the line's Tributo with False, both here for
                                ' the base and below for the tax value, so both fields go through
                                ' the same call pattern.
                                BaseCalculoICMS = NumeroFormatoPAF("60D", "BASE CALCULO ICMS", BaseCalculo(dsRetorno_60D.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60D.Tables(0).Rows(j).Item("Base de Calculo ICMS"), False), 16, True, 2)
                                ' TributoCampo gets Tributo, rate and cancel flag, and its result
                                ' fills the 4-character rate field.
                                Aliquota = StringFormatoPAF("60D", "ALIQUOTA", TributoCampo(dsRetorno_60D.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60D.Tables(0).Rows(j).Item("Aliquota"), dsRetorno_60D.Tables(0).Rows(j).Item("Cancelado")), 4)
                                ' The 19 trailing spaces complete the line. Widths 3 + 8 + 20 + 14
                                ' + 13 + 16 + 16 + 4 + 13 + 19 = 126.
                                ValorICMS = NumeroFormatoPAF("60D", "VALOR DO ICMS", BaseCalculo(dsRetorno_60D.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60D.Tables(0).Rows(j).Item("Imposto"), False), 13, True, 2) & Space(19) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Item & Quantidade & ValorProduto & BaseCalculoICMS & Aliquota & ValorICMS
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            Next
                        End If
                        '60I
                        If Me.itemGera60I = True Then

                            ' This is the same shape as 60D, but it is also grouped by COO and
                            ' item number. The result is one line per item line of each receipt
                            ' for this day and ECF, with both tables merged by the outer GROUP BY.
                            SQL = "/********* REGISTRO 60I - RESUMO DE VENDAS MENSAIS *********/"
                            SQL = SQL & "SELECT "
                            SQL = SQL & "	[Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            ' The only change in structure from the 60D query is that COO and item
                            ' number are added to the output and to both groupings.
                            SQL = SQL & "	[Tmp].[COO], "
                            SQL = SQL & "	[Tmp].[Numero Item], "
                            SQL = SQL & "	[Tmp].[Código Item], "
                            SQL = SQL & "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                            SQL = SQL & "	SUM([Tmp].[Valor]) as [Valor], "
                            SQL = SQL & "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                            SQL = SQL & "	SUM([Tmp].[Imposto]) as [Imposto], "
                            SQL = SQL & "	[Tmp].[Aliquota], "
                            SQL = SQL & "	[Tmp].[Tributo], "
                            SQL = SQL & "	[Tmp].[Cancelado] "
                            SQL = SQL & "FROM "
                            SQL = SQL & "	( "
                            SQL = SQL & "	SELECT "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "       I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[COO], "
                            SQL = SQL & "		I.[Numero Item], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL = SQL & "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	FROM "
                            SQL = SQL & "       [ECF Item Log] I "
                            SQL = SQL & "	WHERE "
                            ' The filter is the same as 60D: this summary row's date and serial,
                            ' the selected store and Cupom Fiscal = 1.
                            SQL = SQL & "       I.[Data Movimento] = " & C_dateCampo(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & C_strCampo(dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL = SQL & "	GROUP BY "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[COO], "
                            SQL = SQL & "		I.[Numero Item], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "UNION ALL "
                            SQL = SQL & "	SELECT "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[COO], "
                            SQL = SQL & "		I.[Numero Item], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                            SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                            SQL = SQL & "	    CAST(SUM((I.[Quantidade] * I.[Valor Liquido]) * (I.[Aliquota] / 100)) as [money]) as [Imposto], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	FROM "
                            SQL = SQL & "       [ECF Item Log Local] I "
                            SQL = SQL & "	WHERE "
                            SQL = SQL & "       I.[Data Movimento] = " & C_dateCampo(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")) & " AND I.[Nº Serie ECF] = " & C_strCampo(dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), False, 1, False) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 "
                            SQL = SQL & "	GROUP BY "
                            SQL = SQL & "       I.[Data Movimento], "
                            SQL = SQL & "		I.[Nº Serie ECF], "
                            SQL = SQL & "		I.[COO], "
                            SQL = SQL & "		I.[Numero Item], "
                            SQL = SQL & "		I.[Código Item], "
                            SQL = SQL & "		I.[Aliquota], "
                            SQL = SQL & "		I.[Tributo], "
                            SQL = SQL & "		I.[Cancelado] "
                            SQL = SQL & "	) "
                            SQL = SQL & "as "
                            SQL = SQL & "	[Tmp] "
                            SQL = SQL & "GROUP BY "
                            SQL = SQL & "   [Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            SQL = SQL & "	[Tmp].[COO], "
                            SQL = SQL & "	[Tmp].[Numero Item], "
                            SQL = SQL & "	[Tmp].[Código Item], "
                            SQL = SQL & "	[Tmp].[Aliquota], "
                            SQL = SQL & "	[Tmp].[Tributo], "
                            SQL = SQL & "	[Tmp].[Cancelado] "
                            ' Lines of the same day and ECF are grouped by receipt COO, then
                            ' ordered by item number and item code.
                            SQL = SQL & "ORDER BY "
                            SQL = SQL & "	[Tmp].[Data Movimento], "
                            SQL = SQL & "	[Tmp].[Nº Serie ECF], "
                            SQL = SQL & "	[Tmp].[COO], "
                            SQL = SQL & "	[Tmp].[Numero Item], "
                            SQL = SQL & "	[Tmp].[Código Item]"

                            ' This uses its own DataSet for the same reason as 60D: dsRetorno row
                            ' i must stay readable while these rows are written.
                            Dim dsRetorno_60I As New DataSet
                            If dsRetorno_60I IsNot Nothing Then dsRetorno_60I.Dispose()
                            If RetornaConsulta(dsRetorno_60I, Config.ConexaoDados, SQL, False) = False Then
                                Return False
                            End If

                            ' One 60I line is built per receipt item, appended after the day's 60D
                            ' lines.
                            For j As Integer = 0 To dsRetorno_60I.Tables(0).Rows.Count - 1
                                TipoReg = StringFormatoPAF("60I", "TIPO", "60I", 3)
                                DataInicial = PeriodoFormatoPAF("60I", "DATA MOVIMENTO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                                NumeroSerieECF = StringFormatoPAF("60I", "NUMERO SERIE ECF", dsRetorno.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                                Modelo = StringFormatoPAF("60I", "MODELO DO DOCUMENTO", "2D", 2)
                                ' The receipt COO goes into the COOInicial buffer with 6 digits
                                ' and the item number into NumeroItem with 3 digits.
                                COOInicial = NumeroFormatoPAF("60I", "COO", dsRetorno_60I.Tables(0).Rows(j).Item("COO"), 6, False, 2)
                                NumeroItem = NumeroFormatoPAF("60I", "NUMERO DO ITEM", dsRetorno_60I.Tables(0).Rows(j).Item("Numero Item"), 3, False, 2)
                                Item = StringFormatoPAF("60I", "CODIGO PRODUTO", dsRetorno_60I.Tables(0).Rows(j).Item("Código Item"), 14)
                                Quantidade = QuantidadeFormatoPAF("60I", "QUANTIDADE", dsRetorno_60I.Tables(0).Rows(j).Item("Quantidade"), 13, True)
                                ' Value is 13 characters here, against 16 in 60D, and base and tax
                                ' are 12 each. These widths give the sum in the comment below.
                                ValorProduto = NumeroFormatoPAF("60I", "VALOR LIQUIDO", dsRetorno_60I.Tables(0).Rows(j).Item("Valor"), 13, True, 2)
                                BaseCalculoICMS = NumeroFormatoPAF("60I", "BASE CALCULO ICMS", BaseCalculo(dsRetorno_60I.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60I.Tables(0).Rows(j).Item("Base de Calculo ICMS"), False), 12, True, 2)
                                Aliquota = StringFormatoPAF("60I", "ALIQUOTA", TributoCampo(dsRetorno_60I.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60I.Tables(0).Rows(j).Item("Aliquota"), dsRetorno_60I.Tables(0).Rows(j).Item("Cancelado")), 4)
                                ' The 16 trailing spaces complete the line. Widths 3 + 8 + 20 + 2
                                ' + 6 + 3 + 14 + 13 + 13 + 12 + 4 + 12 + 16 = 126.
                                ValorICMS = NumeroFormatoPAF("60I", "VALOR DO ICMS", BaseCalculo(dsRetorno_60I.Tables(0).Rows(j).Item("Tributo"), dsRetorno_60I.Tables(0).Rows(j).Item("Imposto"), False), 12, True, 2) & Space(16) & Chr(13) & Chr(10)
                                ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & NumeroSerieECF & Modelo & COOInicial & NumeroItem & Item & Quantidade & ValorProduto & BaseCalculoICMS & Aliquota & ValorICMS
                                TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                            Next

                        End If
                Next
            End If

            'REGISTRO 60R
            Dim TotalRegistro60R As Integer = 0
            ' 60R does not depend on itemGera60. Its lines go into ln_tag_60 and are counted in
            ' TotalRegistro60, not in TotalRegistro60R. They therefore follow all daily 60 lines
            ' in the file and fall under the single "60" total in record 90.
            If Me.itemGera60R = True Then

                SQL = "/********* REGISTRO 60R - RESUMO DE VENDAS MENSAIS *********/"
                SQL = SQL & "SELECT "
                SQL = SQL & "   [Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Código Item], "
                SQL = SQL & "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                SQL = SQL & "	SUM([Tmp].[Valor]) as [Valor], "
                SQL = SQL & "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL = SQL & "	[Tmp].[Aliquota], "
                SQL = SQL & "	[Tmp].[Tributo], "
                SQL = SQL & "	[Tmp].[Cancelado] "
                SQL = SQL & "FROM "
                SQL = SQL & "	( "
                SQL = SQL & "	SELECT "
                ' MONTH and YEAR replace the date. A product's sales for one month therefore
                ' collapse into one row per rate, tributo and cancel flag.
                SQL = SQL & "       MONTH(I.[Data Movimento]) as [Mes], "
                SQL = SQL & "       YEAR(I.[Data Movimento]) as [Ano], "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	FROM "
                ' Unlike 60D and 60I, this query has no ECF serial filter, so all of the store's
                ' ECFs are combined.
                SQL = SQL & "		[ECF Item Log] I "
                SQL = SQL & "	WHERE "
                ' This covers the whole report period for this store. Only fiscal-receipt items
                ' (Cupom Fiscal = 1) that are not cancelled are included, summed per month and
                ' year, item, rate, tributo and cancel flag.
                SQL = SQL & "       I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                SQL = SQL & "	GROUP BY "
                SQL = SQL & "       MONTH(I.[Data Movimento]), "
                SQL = SQL & "       YEAR(I.[Data Movimento]), "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "UNION ALL "
                SQL = SQL & "	SELECT "
                SQL = SQL & "       MONTH(I.[Data Movimento]) as [Mes], "
                SQL = SQL & "       YEAR(I.[Data Movimento]) as [Ano], "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	FROM "
                SQL = SQL & "		[ECF Item Log Local] I "
                SQL = SQL & "	WHERE "
                SQL = SQL & "       I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[Cupom Fiscal] = 1 AND I.[Cancelado] = 'N' "
                SQL = SQL & "	GROUP BY "
                SQL = SQL & "       MONTH(I.[Data Movimento]), "
                SQL = SQL & "       YEAR(I.[Data Movimento]), "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	) "
                SQL = SQL & "as "
                SQL = SQL & "	[Tmp] "
                ' The outer grouping merges the monthly subtotals of the two tables into one row
                ' per key.
                SQL = SQL & "GROUP BY "
                SQL = SQL & "   [Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Código Item], "
                SQL = SQL & "	[Tmp].[Aliquota], "
                SQL = SQL & "	[Tmp].[Tributo], "
                SQL = SQL & "	[Tmp].[Cancelado] "
                ' Rows are sorted by year, then month, then code. A range spanning two months
                ' lists all of the first month before the second.
                SQL = SQL & "ORDER BY "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Código Item]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    TipoReg = StringFormatoPAF("60R", "TIPO", "60R", 3)
                    ' SQL's MONTH returns a number without a leading zero. Month 3 gives one digit
                    ' and month 11 gives two, so the joined month and year text is five or six
                    ' digits before it goes into the 6-wide numeric field.
                    DataInicial = NumeroFormatoPAF("60R", "MES E ANO EMISSAO", dsRetorno.Tables(0).Rows(i).Item("Mes") & dsRetorno.Tables(0).Rows(i).Item("Ano"), 6, False, 2)
                    ' The code takes 14 characters, the quantity 13, and the value and the base 16
                    ' each.
                    Item = StringFormatoPAF("60R", "CODIGO PRODUTO", dsRetorno.Tables(0).Rows(i).Item("Código Item"), 14)
                    Quantidade = QuantidadeFormatoPAF("60R", "QUANTIDADE", dsRetorno.Tables(0).Rows(i).Item("Quantidade"), 13, True)
                    ValorProduto = NumeroFormatoPAF("60R", "VALOR BRUTO", dsRetorno.Tables(0).Rows(i).Item("Valor"), 16, True, 2)
                    ' BaseCalculo decides the base from Tributo, as in 60D. The query's Cancelado
                    ' filter means TributoCampo below always gets 'N' as its third argument.
                    BaseCalculoICMS = NumeroFormatoPAF("60R", "BASE CALCULO ICMS", BaseCalculo(dsRetorno.Tables(0).Rows(i).Item("Tributo"), dsRetorno.Tables(0).Rows(i).Item("Base de Calculo ICMS"), False), 16, True, 2)
                    ' The 54 trailing spaces complete the line. Widths 3 + 6 + 14 + 13 + 16 + 16 +
                    ' 4 + 54 = 126.
                    Aliquota = StringFormatoPAF("60R", "ALIQUOTA", TributoCampo(dsRetorno.Tables(0).Rows(i).Item("Tributo"), dsRetorno.Tables(0).Rows(i).Item("Aliquota"), dsRetorno.Tables(0).Rows(i).Item("Cancelado")), 4) & Space(54) & Chr(13) & Chr(10)
                    ln_tag_60 = ln_tag_60 & TipoReg & DataInicial & Item & Quantidade & ValorProduto & BaseCalculoICMS & Aliquota
                    TotalRegistro60 = C_dblCampo(TotalRegistro60) + 1
                Next

            End If


            'REGISTRO 61
            Dim ln_tag_61 As String = String.Empty
            Dim TotalRegistro61 As Integer = 0
            If Me.itemGera61 = True Then

                ' Only items with CNFM = 1 that are not cancelled are included. This gives one
                ' line per day and rate, with both tables merged by the outer GROUP BY on day,
                ' model, series, subseries and rate.
                SQL = "/********* REGISTRO 61 - NOTA FISCAL DE VENDA AO CONSUMIDOR SERIE D (MODELO 2) *********/"
                SQL = SQL & "SELECT "
                SQL = SQL & "	[Tmp].[Data Movimento], "
                SQL = SQL & "	[Tmp].[Modelo NF], "
                SQL = SQL & "	[Tmp].[Serie NF], "
                SQL = SQL & "	[Tmp].[Subserie NF], "
                ' The order numbers from the two tables are combined with MIN and MAX, while the
                ' amounts are added.
                SQL = SQL & "	MIN([Tmp].[Numero Inicial de Ordem]) as [Numero Inicial de Ordem], "
                SQL = SQL & "	MAX([Tmp].[Numero Final de Ordem]) as [Numero Final de Ordem], "
                SQL = SQL & "	SUM([Tmp].[Valor]) as [Valor], "
                SQL = SQL & "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL = SQL & "	SUM([Tmp].[Valor ICMS]) as [Valor ICMS], "
                SQL = SQL & "	SUM([Tmp].[Isenta ou nao-Tributada]) as [Isenta ou nao-Tributada], "
                SQL = SQL & "	SUM([Tmp].[Outras]) as [Outras], "
                SQL = SQL & "	[Tmp].[Aliquota] "
                SQL = SQL & "FROM "
                SQL = SQL & "	( "
                SQL = SQL & "	SELECT "
                SQL = SQL & "		I.[Data Movimento], "
                ' Model '02', series 'D' and subseries '1' are literals. The outer GROUP BY
                ' includes them, but since they never vary they never split a group.
                SQL = SQL & "		'02' as [Modelo NF], "
                SQL = SQL & "		'D' as [Serie NF], "
                SQL = SQL & "		'1' as [Subserie NF], "
                ' These subqueries find the lowest and highest COO per table for the day, store,
                ' rate and flags. The outer MIN and MAX then take the lowest and highest across
                ' both tables.
                SQL = SQL & "		(SELECT MIN(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                SQL = SQL & "		(SELECT MAX(L.[COO]) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                ' The total adds every non-cancelled CNFM item of the group. The four split
                ' columns come from correlated subqueries filtered by the same day, store, rate,
                ' CNFM and cancel flag.
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                ' The amounts are split by Tributo. 'T' goes to the base and the ICMS value, 'N'
                ' or 'I' to the exempt column, and 'F' to other. ISNULL returns 0 for a group with
                ' no item of that kind instead of NULL. Example: taxed items worth 50.00 at rate
                ' 12 give base 50.00 and ICMS 6.00.
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                SQL = SQL & "		I.[Aliquota] "
                SQL = SQL & "	FROM "
                ' No header table is joined here. CNFM = 1 alone selects the items, and PED plays
                ' no part.
                SQL = SQL & "		[ECF Item Log] I"
                SQL = SQL & "	WHERE "
                SQL = SQL & "	    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                ' Store, CNFM and cancel flag are grouped because the subqueries reference them.
                ' The WHERE clause fixes all three, so each table yields one row per day and rate.
                SQL = SQL & "	GROUP BY "
                SQL = SQL & vbTab & " " & vbTab & "I.[Data Movimento], "
                SQL = SQL & "		I.[Nº Loja], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[CNFM], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "UNION ALL "
                SQL = SQL & "	SELECT "
                SQL = SQL & "		I.[Data Movimento], "
                SQL = SQL & "		'02' as [Modelo NF], "
                SQL = SQL & "		'D' as [Serie NF], "
                SQL = SQL & "		'1' as [Subserie NF], "
                SQL = SQL & "		(SELECT MIN(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Inicial de Ordem], "
                SQL = SQL & "		(SELECT MAX(L.[COO]) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [Numero Final de Ordem], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Liquido]) as [money]) as [Valor], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM((L.[Quantidade] * L.[Valor Liquido]) * (L.[Aliquota] / 100)), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'T' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Valor ICMS], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND (L.[Tributo] = 'N' OR L.[Tributo] = 'I') AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Isenta ou nao-Tributada], "
                SQL = SQL & "		CAST((SELECT ISNULL(SUM(L.[Quantidade] * L.[Valor Liquido]), 0) FROM [ECF Item Log Local] L WHERE L.[Data Movimento] = I.[Data Movimento] AND L.[Nº Loja] = I.[Nº Loja] AND L.[Tributo] = 'F' AND L.[Aliquota] = I.[Aliquota] AND L.[CNFM] = I.[CNFM] AND L.[Cancelado] = I.[Cancelado]) as [money]) as [Outras], "
                SQL = SQL & "		I.[Aliquota] "
                SQL = SQL & "	FROM "
                SQL = SQL & "		[ECF Item Log Local] I"
                SQL = SQL & "	WHERE "
                SQL = SQL & "	    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL = SQL & "	GROUP BY "
                SQL = SQL & vbTab & " " & vbTab & "I.[Data Movimento], "
                SQL = SQL & "		I.[Nº Loja], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[CNFM], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	) "
                SQL = SQL & "as "
                SQL = SQL & "	[Tmp] "
                ' The outer grouping merges the two tables' rows for a day and rate into a single
                ' 61 line.
                SQL = SQL & "GROUP BY "
                SQL = SQL & "	[Tmp].[Data Movimento], "
                SQL = SQL & "	[Tmp].[Modelo NF], "
                SQL = SQL & "	[Tmp].[Serie NF], "
                SQL = SQL & "	[Tmp].[Subserie NF], "
                SQL = SQL & "	[Tmp].[Aliquota] "
                ' Within a day, lines are ordered by starting COO and then ending COO, so the
                ' group whose first receipt is lowest comes first.
                SQL = SQL & "ORDER BY "
                SQL = SQL & "	[Tmp].[Data Movimento], "
                SQL = SQL & "	[Numero Inicial de Ordem], "
                SQL = SQL & "	[Numero Final de Ordem]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    ' The 28 spaces after the type leave columns 3 to 30 blank in this record.
                    ' Widths 2 + 28 + 8 + 2 + 3 + 2 + 6 + 6 + 13 + 13 + 12 + 13 + 13 + 4 + 1 =
                    ' 126.
                    TipoReg = StringFormatoPAF("61", "TIPO", "61", 2) & Space(28)
                    ' The date fills columns 31 to 38, right after the type and the 28 blanks.
                    DataEmissao = PeriodoFormatoPAF("61", "DATA EMISSAO", C_Date(dsRetorno.Tables(0).Rows(i).Item("Data Movimento")), False)
                    Modelo = NumeroFormatoPAF("61", "MODELO NF", dsRetorno.Tables(0).Rows(i).Item("Modelo NF"), 2, False, 2)
                    ' Series 'D' is padded to 3 characters and subseries '1' to 2.
                    SerieNF = StringFormatoPAF("61", "SERIE NF", dsRetorno.Tables(0).Rows(i).Item("Serie NF"), 3)
                    SubSerieNF = StringFormatoPAF("61", "SUBSERIE NF", dsRetorno.Tables(0).Rows(i).Item("Subserie NF"), 2)
                    ' The first and last order numbers take 6 digits each.
                    COOInicial = NumeroFormatoPAF("61", "NUMERO INICIAL DE ORDEM", dsRetorno.Tables(0).Rows(i).Item("Numero Inicial de Ordem"), 6, False, 2)
                    COOFinal = NumeroFormatoPAF("61", "NUMERO FINAL DE ORDEM", dsRetorno.Tables(0).Rows(i).Item("Numero Final de Ordem"), 6, False, 2)
                    ' Total, base, exempt and other take 13 characters and the ICMS value 12, all
                    ' with the flag True.
                    ValorTotal = NumeroFormatoPAF("61", "VALOR TOTAL", dsRetorno.Tables(0).Rows(i).Item("Valor"), 13, True, 2)
                    BaseCalculoICMS = NumeroFormatoPAF("61", "BASE DE CALCULO ICMS", dsRetorno.Tables(0).Rows(i).Item("Base de Calculo ICMS"), 13, True, 2)
                    ValorICMS = NumeroFormatoPAF("61", "VALOR DO ICMS", dsRetorno.Tables(0).Rows(i).Item("Valor ICMS"), 12, True, 2)
                    ValorISENTA = NumeroFormatoPAF("61", "ISENTA OU NAO TRIBUTADA", dsRetorno.Tables(0).Rows(i).Item("Isenta ou nao-Tributada"), 13, True, 2)
                    ValorOutras = NumeroFormatoPAF("61", "OUTRAS", dsRetorno.Tables(0).Rows(i).Item("Outras"), 13, True, 2)
                    ' The single space after the rate brings the line to 126 characters before CR
                    ' LF.
                    Aliquota = NumeroFormatoPAF("61", "ALIQUOTA", dsRetorno.Tables(0).Rows(i).Item("Aliquota"), 4, True, 2) & Space(1) & Chr(13) & Chr(10)
                    ln_tag_61 = ln_tag_61 & TipoReg & DataEmissao & Modelo & SerieNF & SubSerieNF & COOInicial & COOFinal & ValorTotal & BaseCalculoICMS & ValorICMS & ValorISENTA & ValorOutras & Aliquota
                    TotalRegistro61 = C_dblCampo(TotalRegistro61) + 1
                Next
            End If

            'REGISTRO 61R
            Dim TotalRegistro61R As Integer = 0
            ' 61R does not depend on itemGera61. Its lines go into ln_tag_61 and are counted in
            ' TotalRegistro61, not TotalRegistro61R. They follow the 61 lines and share the "61"
            ' total in record 90.
            If Me.itemGera61R = True Then

                SQL = "/********* REGISTRO 61R - RESUMO MENSAL POR ITEM DE NOTA FISCAL DE VENDA AO CONSUMIDOR SERIE D (MODELO 2) *********/"
                SQL = SQL & "SELECT "
                SQL = SQL & "	[Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Código Item], "
                SQL = SQL & "	SUM([Tmp].[Quantidade]) as [Quantidade], "
                SQL = SQL & "	SUM([Tmp].[Valor]) as [Valor], "
                SQL = SQL & "	SUM([Tmp].[Base de Calculo ICMS]) as [Base de Calculo ICMS], "
                SQL = SQL & "	[Tmp].[Aliquota], "
                SQL = SQL & "	[Tmp].[Tributo], "
                SQL = SQL & "	[Tmp].[Cancelado] "
                SQL = SQL & "FROM "
                SQL = SQL & "	( "
                SQL = SQL & "	SELECT "
                SQL = SQL & "	    MONTH(I.[Data Movimento]) as [Mes], "
                SQL = SQL & "		YEAR(I.[Data Movimento]) as [Ano], "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	FROM "
                SQL = SQL & "		[ECF Item Log] I "
                SQL = SQL & "	WHERE "
                ' Items are grouped by month as in 60R, but they are selected by CNFM = 1 instead
                ' of Cupom Fiscal = 1. Both queries leave out cancelled items.
                SQL = SQL & "	    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL = SQL & "	GROUP BY "
                SQL = SQL & "	    MONTH(I.[Data Movimento]), "
                SQL = SQL & "		YEAR(I.[Data Movimento]), "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "UNION ALL "
                SQL = SQL & "	SELECT "
                SQL = SQL & "	    MONTH(I.[Data Movimento]) as [Mes], "
                SQL = SQL & "		YEAR(I.[Data Movimento]) as [Ano], "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade]) as [money]) as [Quantidade], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Valor], "
                SQL = SQL & "		CAST(SUM(I.[Quantidade] * I.[Valor Unitario]) as [money]) as [Base de Calculo ICMS], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	FROM "
                SQL = SQL & "		[ECF Item Log Local] I "
                SQL = SQL & "	WHERE "
                SQL = SQL & "	    I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False) & " AND I.[CNFM] = 1 AND I.[Cancelado] = 'N' "
                SQL = SQL & "	GROUP BY "
                SQL = SQL & "	    MONTH(I.[Data Movimento]), "
                SQL = SQL & "		YEAR(I.[Data Movimento]), "
                SQL = SQL & "		I.[Código Item], "
                SQL = SQL & "		I.[Aliquota], "
                SQL = SQL & "		I.[Tributo], "
                SQL = SQL & "		I.[Cancelado] "
                SQL = SQL & "	) "
                SQL = SQL & "as "
                SQL = SQL & "	[Tmp] "
                SQL = SQL & "GROUP BY "
                SQL = SQL & "	[Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Código Item], "
                SQL = SQL & "	[Tmp].[Aliquota], "
                SQL = SQL & "	[Tmp].[Tributo], "
                SQL = SQL & "	[Tmp].[Cancelado] "
                SQL = SQL & "ORDER BY "
                SQL = SQL & "	[Tmp].[Ano], "
                SQL = SQL & "	[Tmp].[Mes], "
                SQL = SQL & "	[Tmp].[Código Item]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    TipoReg = StringFormatoPAF("61R", "TIPO", "61R", 3)
                    ' Month and year are joined as in 60R, giving five or six digits before the
                    ' 6-wide numeric field.
                    DataEmissao = NumeroFormatoPAF("61R", "MES E ANO EMISSAO", dsRetorno.Tables(0).Rows(i).Item("Mes") & dsRetorno.Tables(0).Rows(i).Item("Ano"), 6, False, 2)
                    Item = StringFormatoPAF("61R", "CODIGO PRODUTO", dsRetorno.Tables(0).Rows(i).Item("Código Item"), 14)
                    Quantidade = QuantidadeFormatoPAF("61R", "QUANTIDADE", dsRetorno.Tables(0).Rows(i).Item("Quantidade"), 13, True)
                    ' The gross value and the base take 16 characters each, and the quantity 13.
                    ValorTotal = NumeroFormatoPAF("61R", "VALOR BRUTO", dsRetorno.Tables(0).Rows(i).Item("Valor"), 16, True, 2)
                    BaseCalculoICMS = NumeroFormatoPAF("61R", "BASE CALCULO ICMS", dsRetorno.Tables(0).Rows(i).Item("Base de Calculo ICMS"), 16, True, 2)
                    ' Unlike 60R, the base and rate here are written as the query returns them.
                    ' They do not pass through BaseCalculo or TributoCampo. Widths 3 + 6 + 14 + 13
                    ' + 16 + 16 + 4 + 54 = 126.
                    Aliquota = NumeroFormatoPAF("61R", "ALIQUOTA", dsRetorno.Tables(0).Rows(i).Item("Aliquota"), 4, True, 2) & Space(54) & Chr(13) & Chr(10)
                    ln_tag_61 = ln_tag_61 & TipoReg & DataEmissao & Item & Quantidade & ValorTotal & BaseCalculoICMS & Aliquota
                    TotalRegistro61 = C_dblCampo(TotalRegistro61) + 1
                Next
            End If

            'REGISTRO 75
            Dim ln_tag_75 As String = String.Empty
            Dim TotalRegistro75 As Integer = 0
            If Me.itemGera75 Then

                SQL = "/********* REGISTRO 75 - TABELA DE PRODUTOS QUE FORAM VENDIDOS *********/"
                SQL = SQL & "SELECT "
                ' DISTINCT applies to the whole row, not just the parenthesised code. An item code
                ' sold under two names, units or rates in the period gives one 75 line for each
                ' combination. The outer DISTINCT also removes rows found in both tables.
                SQL = SQL & vbTab & "DISTINCT([Tmp].[Código Item]), "
                SQL = SQL & vbTab & "[Tmp].[Nome Item], "
                SQL = SQL & vbTab & "[Tmp].[Unidade], "
                SQL = SQL & vbTab & "[Tmp].[Aliquota] "
                SQL = SQL & "FROM "
                SQL = SQL & vbTab & "( "
                SQL = SQL & vbTab & "SELECT "
                ' The inner DISTINCT reduces each table's item rows to one per code, name, unit
                ' and rate before the two tables are combined.
                SQL = SQL & vbTab & vbTab & "DISTINCT(I.[Código Item]), "
                SQL = SQL & vbTab & vbTab & "I.[Nome Item], "
                SQL = SQL & vbTab & vbTab & "I.[Unidade], "
                SQL = SQL & vbTab & vbTab & "I.[Aliquota] "
                SQL = SQL & vbTab & "FROM "
                SQL = SQL & vbTab & vbTab & "[ECF Item Log] I "
                SQL = SQL & vbTab & "WHERE "
                ' Unlike 60D, 60I, 60R, 61 and 61R, this query applies no Cupom Fiscal, CNFM or
                ' cancel filter. Every item of the store and period is included, cancelled ones
                ' too, except those removed by the exclusion below.
                SQL = SQL & vbTab & vbTab & "I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False)
                ' This excludes items with CNFM = 1 and a non-empty ECF serial. Under SQL NULL
                ' rules a row with CNFM = 1 and a NULL serial is also excluded, because the
                ' comparison with '' is unknown and NOT keeps it unknown.
                SQL = SQL & " AND NOT (I.[CNFM] = 1 AND I.[Nº Serie ECF] <> '')"
                SQL = SQL & "UNION ALL "
                SQL = SQL & vbTab & "SELECT "
                SQL = SQL & vbTab & vbTab & "DISTINCT(I.[Código Item]), "
                SQL = SQL & vbTab & vbTab & "I.[Nome Item], "
                SQL = SQL & vbTab & vbTab & "I.[Unidade], "
                SQL = SQL & vbTab & vbTab & "I.[Aliquota] "
                SQL = SQL & vbTab & "FROM "
                SQL = SQL & vbTab & vbTab & "[ECF Item Log Local] I "
                SQL = SQL & vbTab & "WHERE "
                SQL = SQL & vbTab & vbTab & "I.[Data Movimento] >= " & C_dateCampo(Me.itemDataUm) & " AND I.[Data Movimento] <= " & C_dateCampo(Me.itemDataDois) & " AND I.[Nº Loja] = " & C_numCampo(Me._LojaSelecionada, False)
                SQL = SQL & " AND NOT (I.[CNFM] = 1 AND I.[Nº Serie ECF] <> '')"
                SQL = SQL & vbTab & ") "
                SQL = SQL & "as "
                SQL = SQL & vbTab & "[Tmp] "
                ' Rows are sorted by code only. Several rows for one code follow each other in no
                ' defined order.
                SQL = SQL & "ORDER BY "
                SQL = SQL & vbTab & "[Tmp].[Código Item]"

                If dsRetorno IsNot Nothing Then dsRetorno.Dispose()
                If RetornaConsulta(dsRetorno, Config.ConexaoDados, SQL, False) = False Then
                    Return False
                End If

                ' One 75 line is built for each distinct combination the query returns.
                For i As Integer = 0 To dsRetorno.Tables(0).Rows.Count - 1
                    TipoReg = StringFormatoPAF("75", "TIPO", "75", 2)
                    ' Every 75 line carries the report period, not the dates on which the item was
                    ' sold.
                    DataInicial = PeriodoFormatoPAF("75", "DATA INICIAL", C_Date(Me.itemDataUm), False)
                    DataFinal = PeriodoFormatoPAF("75", "DATA FINAL", C_Date(Me.itemDataDois), False)
                    ' The item code is trimmed here only, before being padded to 14 characters.
                    Item = StringFormatoPAF("75", "CÓDIGO PRODUTO", Trim(dsRetorno.Tables(0).Rows(i).Item("Código Item")), 14)
                    ' The eight-character Mercosul classification is written blank.
                    Classe = StringFormatoPAF("75", "MERCOSUL", "", 8)
                    ' The description is cut to 53 characters before it goes into the 53-wide
                    ' field.
                    Contribuinte = StringFormatoPAF("75", "DESCRICAO", Mid(dsRetorno.Tables(0).Rows(i).Item("Nome Item"), 1, 53), 53)
                    ' The unit takes 6 characters, as stored on the item rows.
                    Unidade = StringFormatoPAF("75", "Unidade", dsRetorno.Tables(0).Rows(i).Item("Unidade"), 6)
                    ' These are buffer reuses: ValorDesconto holds the IPI field, fixed at 0, and
                    ' ValorIPI holds the item's ICMS rate. Widths 2 + 8 + 8 + 14 + 8 + 53 + 6 + 5
                    ' + 4 + 5 + 13 = 126.
                    ValorDesconto = NumeroFormatoPAF("75", "IPI", "0", 5, True, 2)
                    ValorIPI = NumeroFormatoPAF("75", "ICMS", dsRetorno.Tables(0).Rows(i).Item("Aliquota"), 4, True, 2)
                    ' The base reduction percentage and the substitution value are fixed at 0,
                    ' with widths 5 and 13, so no item data feeds them.
                    ReducaoBaseCalculo = NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS %", "0", 5, True, 2)
                    ReducaoBaseCalculoST = NumeroFormatoPAF("75", "REDUCAO BASE DE CALCULO ICMS ST VALOR", "0", 13, True, 2) & Chr(13) & Chr(10)
                    ' In this line the Contribuinte buffer holds the product description, between
                    ' the Mercosul blank and the unit.
                    ln_tag_75 = ln_tag_75 & TipoReg & DataInicial & DataFinal & Item & Classe & Contribuinte & Unidade & ValorDesconto & ValorIPI & ReducaoBaseCalculo & ReducaoBaseCalculoST
                    TotalRegistro75 = C_dblCampo(TotalRegistro75) + 1
                Next


            End If

            'REGISTRO 90
            ValorTotalRegistro90 = 0
            ' Record 90 starts with type, CNPJ and IE, formatted exactly as in record 10. This is
            ' the 30-character header that each 90 line repeats.
            bl_REG_90_Aux = StringFormatoPAF("90", "TIPO", "90", 2)
            bl_REG_90_Aux = bl_REG_90_Aux & StringFormatoPAF("90", "CGC", TextoLimpoPAF(Config.ConfigCNPJ, False), 14)
            bl_REG_90_Aux = bl_REG_90_Aux & StringFormatoPAF("90", "INSCRICAO", TextoLimpoPAF(Config.ConfigIE, True), 14)

            ' A type with no lines is left out of record 90 completely. The 61 count also includes
            ' the 61R lines, and the 60 count includes 60M, 60A, 60D, 60I and 60R.
            If (TotalRegistro50 <> 0) Then
                ' The type code is written through the numeric formatter with width 2, followed by
                ' its count in 8 digits.
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 50", "50", 2, False, 2)
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 50", TotalRegistro50, 8, False, 2)
                ' Only types that produced lines add to the running sum.
                ValorTotalRegistro90 = ValorTotalRegistro90 + TotalRegistro50
            End If
            If (TotalRegistro54 <> 0) Then
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 54", "54", 2, False, 2)
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 54", TotalRegistro54, 8, False, 2)
                ValorTotalRegistro90 = ValorTotalRegistro90 + TotalRegistro54
            End If
            ' This total already includes every 60 subtype.
            If (TotalRegistro60 <> 0) Then
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 60", "60", 2, False, 2)
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 60", TotalRegistro60, 8, False, 2)
                ValorTotalRegistro90 = ValorTotalRegistro90 + TotalRegistro60
            End If
            If (TotalRegistro61 <> 0) Then
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 61", "61", 2, False, 2)
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 61", TotalRegistro61, 8, False, 2)
                ValorTotalRegistro90 = ValorTotalRegistro90 + TotalRegistro61
            End If
            ' Type 75 is the last one listed. Records 10, 11 and 90 never get a type/count pair of
            ' their own.
            If (TotalRegistro75 <> 0) Then
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 75", "75", 2, False, 2)
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL REGISTRO 75", TotalRegistro75, 8, False, 2)
                ValorTotalRegistro90 = ValorTotalRegistro90 + TotalRegistro75
            End If

            ' Type "99" carries the grand total of all lines in the file.
            bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS", "99", 2, False, 2)
            ' The grand total is the sum of the per-type counts plus 3. The 3 stands for the 10,
            ' 11 and one 90 line; when itemGera10 is off only 1 is added, for the 90 line. It is
            ' added even when record 90 is split over several lines below. Example: 4 lines of 50
            ' and 20 lines of 60 give 27.
            bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL GERAL", ValorTotalRegistro90 + If(Me.itemGera10 = True, 3, 1), 8, False, 2)
            ' The line starts with 30 characters: type 2, CNPJ 14 and IE 14. Each type listed
            ' above adds 10 more: a 2-character type code and an 8-digit count. The 99 total adds
            ' another 10. At these widths the five types plus 99 reach at most 30 + 60 = 90
            ' characters, so the one-line form is used. 120 is the header plus nine type/count
            ' pairs. The line is padded to column 125, and column 126 holds the number of 90
            ' lines, here 1.
            If Len(bl_REG_90_Aux) <= 120 Then
                ' Pads with spaces up to column 125. With all five types present the text is 90
                ' characters long, so 35 spaces are added.
                bl_REG_90_Aux = bl_REG_90_Aux & Space(125 - Len(bl_REG_90_Aux))
                ' The last position holds "1", because this branch writes a single 90 line.
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", "1", 1, False, 2)
            Else
                ' Multi-line form. Every 90 line repeats the same 30-character header. Each line
                ' carries up to 90 characters of the type/count pairs that follow column 30, which
                ' is nine pairs. Every line ends with the same line count in column 126.
                Dim reg90_backup As String
                Dim reg90_backup_region As String
                Dim Mreg90_backup_region As String
                Dim total_reg As Integer
                ' Keeps the full one-line text, so the header and the pairs can later be cut from
                ' it.
                reg90_backup = bl_REG_90_Aux
                ' Everything after the 30-character header. Chunks of this text are spread over
                ' the 90 lines.
                reg90_backup_region = Mid(bl_REG_90_Aux, 31)
                ' This branch always writes at least two lines, so the count starts at 2. The loop
                ' adds one for each further 90-character chunk. Example: 150 characters after the
                ' header put 90 on the first line and 60 on the second, giving 2. The count is
                ' written as a single digit.
                total_reg = 2
                ' The count tests from character 90 × row of the pairs text. Example: 200
                ' characters leave 111 at row 1, more than 90, so the count rises to 3. At row 2
                ' only 21 remain and the loop stops.
                For row As Integer = 1 To 9
                    If Len(Mid(reg90_backup_region, 90 * (row))) > 90 Then
                        total_reg = total_reg + 1
                    Else
                        Exit For
                    End If
                Next
                ' The first line holds columns 1 to 120, the header plus the first nine pairs. It
                ' is padded to 125 and followed by the line count.
                bl_REG_90_Aux = Meio(reg90_backup, 1, 120)
                bl_REG_90_Aux = bl_REG_90_Aux & Space(125 - Len(bl_REG_90_Aux))
                ' The line count is written with width 1.
                bl_REG_90_Aux = bl_REG_90_Aux & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", total_reg, 1, False, 2)

                ' Continuation lines take the part after the header, starting at 90 × row + 1. The
                ' Else branch writes the last, shorter chunk and ends the loop. The If branch
                ' writes a full 90-character chunk and carries on.
                For row As Integer = 1 To 9
                    ' Example with 200 characters of pairs: at row 1, 110 characters remain from
                    ' position 91, more than 90, so characters 91 to 180 are written and the loop
                    ' goes on. At row 2, 20 remain from position 181, and they form the last line.
                    If Len(Mid(reg90_backup_region, (90 * (row)) + 1)) > 90 Then
                        ' The lines inside record 90 are joined by CR LF, and the last one still
                        ' gets none.
                        bl_REG_90_Aux = bl_REG_90_Aux & Chr(13) & Chr(10)
                        ' Each continuation line begins with the same 30-character header (type,
                        ' CNPJ, IE), so every 90 line can be read on its own.
                        Mreg90_backup_region = Meio(reg90_backup, 1, 30)
                        ' Each continuation line is the header plus a chunk of up to 90 characters
                        ' starting at 90 × row + 1.
                        Mreg90_backup_region = Mreg90_backup_region & Meio(reg90_backup_region, (90 * (row)) + 1, 90)
                        ' Each line is padded to 125 characters, and the same line count is then
                        ' added in column 126.
                        Mreg90_backup_region = Mreg90_backup_region & Space(125 - Len(Mreg90_backup_region))
                        Mreg90_backup_region = Mreg90_backup_region & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", total_reg, 1, False, 2)
                        bl_REG_90_Aux = bl_REG_90_Aux & Mreg90_backup_region

                    Else
                        ' The last, shorter chunk is built the same way, and Exit For then ends
                        ' the loop.
                        bl_REG_90_Aux = bl_REG_90_Aux & Chr(13) & Chr(10)
                        Mreg90_backup_region = Meio(reg90_backup, 1, 30)
                        Mreg90_backup_region = Mreg90_backup_region & Meio(reg90_backup_region, (90 * (row)) + 1, 90)
                        Mreg90_backup_region = Mreg90_backup_region & Space(125 - Len(Mreg90_backup_region))
                        Mreg90_backup_region = Mreg90_backup_region & NumeroFormatoPAF("90", "TOTAL DE REGISTROS 90", total_reg, 1, False, 2)
                        bl_REG_90_Aux = bl_REG_90_Aux & Mreg90_backup_region

                        Exit For
                    End If
                Next
            End If
            ' The file order is fixed as 10, 11, 50, 54, 60 (daily groups, then 60R), 61 (then
            ' 61R), 75 and finally 90. Types that are switched off contribute empty strings.
            bl_REG_50 = String.Empty
            bl_REG_50 = bl_REG_50 & ln_tag_10
            bl_REG_50 = bl_REG_50 & ln_tag_11
            bl_REG_50 = bl_REG_50 & ln_tag_50
            bl_REG_50 = bl_REG_50 & ln_tag_54
            bl_REG_50 = bl_REG_50 & ln_tag_60
            bl_REG_50 = bl_REG_50 & ln_tag_61
            bl_REG_50 = bl_REG_50 & ln_tag_75
            ' Record 90 gets no closing CR LF, so the file ends right after its last character.
            bl_REG_50 = bl_REG_50 & bl_REG_90_Aux
            ' Slashes and colons are removed from the date and time because Windows does not allow
            ' them in file names. The folder is fixed.
            arqName = "C:\Ms\MisterChefNet\" & Config.paf_laudo & Replace(C_Date(horaDoPaf), "/", "") & Replace(C_Hora(horaDoPaf), ":", "") & ".txt"
            ' WriteFileIO gets the path, the full text and True. Its Boolean result alone decides
            ' what the function returns.
            If WriteFileIO(arqName, bl_REG_50, True) Then
                ' Assigning to the function name sets the return value without leaving the
                ' function. Execution then runs on to End Try and End Function.
                FrmSintegra = True
            Else
                FrmSintegra = False
            End If
        Catch ex As Exception
            ' Any exception shows a modal message and leaves the function. Its result is then
            ' False, the default for an unassigned Boolean function. arqName is assigned only just
            ' before the write, so failures before that point leave the caller's value unchanged.
            MsgBox(ex.Message, MsgBoxStyle.SystemModal)
        End Try
    End Function

#End Region

End Class
