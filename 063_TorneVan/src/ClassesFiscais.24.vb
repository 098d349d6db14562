' Exports one fiscal printer's sales over a date range as fixed-width text records R01 to R07,
' written to a file under C:\Ms\SelleRioNet\PAF\ and then passed to EmPAF.PAFGeraEAD.
' ArquivoVendaECF runs one query per record group against lConn and, when a second connection is
' given, against rConn too. Results are merged and deduplicated either inline or through
' RemoveLinhasRepetidas. Each field is formatted by StringFormatoPAF, NumeroFormatoPAF,
' PeriodoFormatoPAF, TempoFormatoPAF, QuantidadeFormatoPAF or SumaryFormatoPAF, then concatenated
' into a line. Two datasets live longer than their own section: the R02 rows also feed R03, and
' the R01 rows also supply the brand, model and firmware for the file name. Each is released only
' after its last use.
#Region "Imports"

Imports ClassesSelleRioNet
Imports Util.Conversoes.Converters

#End Region

Partial Public Class ClassesFiscais
    Inherits ClasseFuncoesGerais

#Region "Métodos Públicos"

#Region "Metodos PAF-ECF"

    ''' <summary>
    ''' Builds the sales audit file for one printer (numSerie, numECF, numCaixa, loja) over
    ''' dayOne to dayTwo and returns True only after the file is written. R01 to R07 are each
    ''' built into their own string and joined in that order at the end. When rConn differs from
    ''' lConn, every query also runs on rConn and the results are merged with the local ones.
    ''' Any ZeraConsulta, folder or write failure returns False before anything later runs. An
    ''' exception shows its message and also returns False.
    ''' </summary>
    Public Function ArquivoVendaECF(ByVal numSerie As String, ByVal numECF As String, ByVal dayOne As String, ByVal dayTwo As String, ByVal loja As String, ByVal rConn As String, ByVal lConn As String, ByVal foiZ As Boolean, ByVal numCaixa As String) As Boolean
        ' Holds the complete file text. It is declared without a value, so it starts as Nothing,
        ' which VB string concatenation treats as an empty string when the seven record buffers
        ' are joined at the end.
        Dim sb As String
        ' Seven buffers, one per record type, each starting empty. Each section appends only to
        ' its own buffer, so the file order is fixed by the final join and not by the order in
        ' which the sections run.
        Dim sbR01 As String = ""
        Dim sbR02 As String = ""
        Dim sbR03 As String = ""
        Dim sbR04 As String = ""
        Dim sbR05 As String = ""
        Dim sbR06 As String = ""
        Dim sbR07 As String = ""
        ' Full file name, built from the PAF folder and ConverteNomePAF only after every record
        ' group has been read.
        Dim Path As String
        ' One query text reused by every section. Each section starts it again with "=" and builds
        ' it with "&=", so no text carries over from the previous query.
        Dim sSQL As String
        ' Shared counter for every row loop in the method. Each For statement resets it to 0, so
        ' one loop's final value never affects the next.
        Dim i As Integer
        ' The "a" datasets hold the remote results. They are assigned only when flVendaBD is True
        ' and are read only inside those same branches.
        Dim dsR02a, dsR02, dsR04, dsR04a, dsR05, dsR05a, _
            dsR06, dsR06a, dsR07, dsR07a As DataSet
        ' Declared outside the R01 loop, so a value assigned on one pass is still present on the
        ' next.
        Dim dt_dtaux As Date
        ' Rebuilt on every R01 pass from the current row's NOMECOMERCIAL, then upper-cased and cut
        ' to 40 characters.
        Dim R01NomeDesenvolvedora As String
        ' Formatted movement date of the current row in the R02 and R03 passes. It is compared
        ' with r02r04 to decide whether the row starts a new date.
        Dim R02Data As String
        ' Payment label written on R07 lines for the "Assinada" column. Its value comes from the
        ' INI setting read just before the R07 query.
        Dim nPendura As String

        ' Text returned by PAFGeraEAD for the written file. It is shown to the user only when it
        ' is not empty.
        Dim strEAD As String

        ' First holds the one-row check of PAFECF_BLOCOVII, then the R01 rows. The R01 rows stay
        ' loaded until the file name has been built from their first row.
        Dim dsutils As Data.DataSet
        ' Remote counterpart of dsutils. It is read only for the R01 merge.
        Dim dsutils4 As Data.DataSet
        Dim modeloecf As String
        ' Set once from PAFECF_BLOCOVII before R01 is built. It decides whether the developer name
        ' is padded with '?'.
        Dim banco As Boolean = False
        ' Tested before every query pair. When True, each section also queries rConn and merges
        ' the results.
        Dim flVendaBD As Boolean = False

        ' Each variable holds one formatted R01 field. The width passed to its formatter is the
        ' field's width, and the variables are joined in declaration order to form the line.
        Dim r01_tipoEcf,
        r01_num_fabricacao, r01_mf_adicional, r01_tipo_ecf, r01_marca_ecf,
        R01_modelo_ecf, r01_versero_so, r01_data_instalacao_so, r01_hora_instalacao_so,
        r01_num_sequencial_ecf, r01_cnpj_usuario, r01_ie_usuario, r01_cnpj_desenvolvedora,
        r01_ie_desenvolvedora, r01_im_desenvolvedora, r01_razao_social,
        r01_nome_paf_ecf, r01_versao_paf_ecf, r01_md5_paf_ecf, r01_data_inicial,
        r01_data_final, r01_versao_er_paf_ecf As String

        ' R02 fields, filled from the first row of each movement date in dsR02.
        Dim r02_tipoEcf,
        r02_num_fabricacao, r02_mf_adicional, r02_modelo_ecf, r02_num_usuario,
        r02_crz, r02_coo, r02_cro, r02_data_movimento,
        r02_data_emissao_leitura_x, r02_hora_emissao_leitura_x, r02_venda_bruta_diaria, r02_issqn As String

        ' R03 fields. Each line reuses the same header fields and varies only in the totalizer
        ' code and the accumulated value.
        Dim r03_tipoEcf,
        r03_num_fabricacao, r03_mf_adicional, r03_modelo_ecf, r03_num_usuario,
        r03_crz, r03_tot_parcial, r03_val_acumulado As String

        ' R04 fields, one line per fiscal receipt row.
        Dim r04_tipoEcf,
        r04_num_fabricacao, r04_mf_adicional, r04_modelo_ecf, r04_num_usuario,
        r04_ccf, r04_coo, r04_data_emissao, r04_subtotal_doc, r04_desconto_subtotal,
        r04_tipo_desconto, r04_acrescimo_subtotal, r04_tipo_acrescimo,
        r04_total_doc, r04_indicador_cancelamento, r04_cancelamento_acrescimo,
        r04_ordem_aplic_desc_acresc, r04_nome_adquirente,
        r04_cpf_cnpj_adquirente As String

        ' R05 fields, one line per item row left after the query's DISTINCT and the remote
        ' deduplication.
        Dim r05_tipoEcf,
        r05_num_fabricacao, r05_mf_adicional, r05_modelo_ecf, r05_num_usuario,
        r05_ccf, r05_coo, r05_num_item, r05_cod_prod, r05_desc_prod,
        r05_qtde_prod, r05_unidade_prod, r05_preco, r05_desc_item,
        r05_acresc_item, r05_valor_liq, r05_tot_parcial, r05_cancelado,
        r05_qtde_cancel, r05_val_cancel, r05_cancel_acresc_item,
        r05_iat, r05_ippt, r05_casas_dec_qtd, r05_casas_dec_val As String

        ' R06 fields, one line per non-fiscal document whose symbol is not "NC".
        Dim r06_tipoEcf,
        r06_num_fabricacao, r06_mf_adicional, r06_modelo_ecf, r06_num_usuario,
        r06_coo, r06_gnf, r06_grg, r06_cdc, r06_tipo_documento, r06_data_final_emissao,
        r06_hora_final_emissao As String

        ' R07 fields, rebuilt for each payment column that is not zero.
        Dim r07_tipoEcf,
        r07_num_fabricacao, r07_mf_adicional, r07_modelo_ecf, r07_num_usuario,
        r07_coo, r07_ccf, r07_gnf, r07_meio_pag, r07_valor_pag, r07_cancelado,
        r07_valor_est As String

        ' marcaecf feeds the file name. r02r04 is the previous-row date tracker shared by the R02
        ' and R03 passes.
        Dim marcaecf, tipoEcfR02, r02r04 As String
        ' Set in the R02 pass, reset before R03, and set again from the R01 row's "Versao do SB"
        ' before it goes into the file name.
        Dim mdfirmware As String

        ' The Try covers every query, merge, format and write. A failure before WriteFileIO leaves
        ' no file. A failure after it, in PAFGeraEAD or in a message box, leaves the file on disk
        ' while the function still returns False.
        Try
            ' The remote database is only queried when the two connection strings differ as
            ' text. Two strings that point at the same server but are spelled differently
            ' still count as different, so the same rows are read twice.
            If rConn <> lConn Then
                ' Stays fixed for the whole call, so every record group is read from the same set
                ' of databases.
                flVendaBD = True
            End If

            ' Runs before any paf_ setting (CNPJ, IM, nome, versao) is read for R01, so those
            ' values are loaded when paf_empresa is blank.
            If Trim(Configuracoes.Config.paf_empresa) = "" Then
                ' Runs at most once per call, and before the first query, so every later read of
                ' the paf_ settings sees its result.
                Call ConfiguracaoMrCHEF(False, False)
            End If

            ' Only the first row of this local table is checked. banco becomes True only when
            ' that row exists, is not null and holds the '?' value. An empty table or a null
            ' leaves banco False.
            sSQL = "Select MovimentoECF from PAFECF_BLOCOVII"
            dsutils = New Data.DataSet

            ' dsutils is replaced by the R01 query below, so this result only matters for
            ' setting banco.
            dsutils = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            ' Same condition as every later remote branch.
            If flVendaBD Then
                ' The remote result is fetched but never read; banco depends on the local
                ' table alone.
                dsutils4 = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
            End If

            'se tiver registro no banco
            If dsutils.Tables(0).Rows.Count <> 0 Then
                'se o campo não estiver vazio
                If Not IsDBNull(dsutils.Tables(0).Rows(0)("MovimentoECF")) Then
                    'se o valor do campo for = ?
                    If dsutils.Tables(0).Rows(0)("MovimentoECF") = "?" Then
                        ' Reached only after the null test has passed, so the '?' comparison never
                        ' receives DBNull.
                        banco = True
                    End If
                End If
            End If

            '------------INICIO------R01-------------------------
            sSQL = "Select  "

            '-----FLVALIDAPAFECF-----

            sSQL &= "    CASE WHEN (E.[FLVALIDAPAFECF] = '?' OR P.[FLVALIDAPAFECF] = '?') THEN "
            ' When either flag holds '?', spaces in the model become '?' and 20 '?' are
            ' appended. This gives at least 20 characters for the 20-wide model field. The
            ' same CASE appears in every later query, so the model text stays the same across
            ' all record types.
            sSQL &= "        REPLACE(E.[MODELO ECF],' ','?') + REPLICATE('?',20)"
            ' When neither flag is '?', the model text is returned exactly as stored in ECFs.
            sSQL &= "    ELSE"
            sSQL &= "    	E.[MODELO ECF]"
            ' The computed model gets its own alias, so the stored [MODELO ECF] still comes
            ' through the * below. Later code reads both names from the R01 rows.
            sSQL &= "    END	AS [MODELO ECF AUX],"

            ' Brings in every column of both ECFs and CAD_PAFECF after the computed model.
            ' NOMECOMERCIAL, CNPJ, IE and MD5PrincipalExe are read by name from this combined row.
            sSQL &= " * "
            sSQL &= " from "
            ' CAD_PAFECF has no join condition. Every CAD_PAFECF row pairs with each ECFs row
            ' of this serial, so the row count is the product of the two.
            sSQL &= " ECFs E, CAD_PAFECF P"
            ' The serial filter is the only condition, so every CAD_PAFECF row is kept for each
            ' ECFs row of that serial.
            sSQL &= " Where"
            ' Only the serial filters this query. The printer number, box and store play no
            ' part in R01.
            sSQL &= " E.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' Both datasets are replaced before the R01 query, so nothing from the PAFECF_BLOCOVII
            ' check remains in them.
            dsutils = New Data.DataSet
            dsutils4 = New Data.DataSet

            ' The local result is always fetched. The remote one is added only when flVendaBD is
            ' set.
            dsutils = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            If flVendaBD Then
                ' Sent to rConn with exactly the same SQL text, so both results have the same
                ' computed columns.
                dsutils4 = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                ' Local rows are merged into the remote table, and ToTable(True, ...) keeps
                ' distinct rows over the listed columns. This removes pairs that exist in both
                ' databases. It also drops every other column. Any column read from dsutils
                ' later in this method must be in this list, or it is missing whenever a
                ' remote connection is used.
                dsutils4.Tables(0).Merge(dsutils.Tables(0))
                ' The view has no sort or filter. Rows come out in the merged table's order:
                ' remote rows first, then the local rows appended by Merge.
                Dim dtv As New Data.DataView(dsutils4.Tables(0))
                ' Clear removes the rows but keeps the local table's columns. After the merge,
                ' columns left out of the list still exist in dsutils and hold null in every row.
                dsutils.Tables(0).Clear()
                ' The distinct test compares only the listed columns. Two rows that differ in any
                ' one of them, for example the MD5, both remain and each writes an R01 line.
                dsutils.Tables(0).Merge(dtv.ToTable(True, "NOMECOMERCIAL", "Tipo ECF", "Marca ECF", "MODELO ECF AUX", "MODELO ECF", "Versao do SB", "DATA/HORA INSTALACAO SB", "CNPJ", "IE", "MD5PrincipalExe"))

            End If

            ' One R01 line is added for each row left in dsutils. With no rows, R01 is empty
            ' and the file starts with R02.
            If dsutils.Tables(0).Rows.Count <> 0 Then
                ' The loop visits every remaining row. Fields read from row 0 repeat identically
                ' on every line, so only the developer name and the MD5 can differ between R01
                ' lines.
                For i = 0 To dsutils.Tables(0).Rows.Count - 1
                    ' The developer name is taken from row i. Most other R01 fields below read
                    ' row 0.
                    R01NomeDesenvolvedora = RemoveAcentos(dsutils.Tables(0).Rows(i)("NOMECOMERCIAL"))

                    ' banco comes from the PAFECF_BLOCOVII check made before the R01 query, not
                    ' from the current row.
                    If banco = True Then
                        ' With banco set, spaces become '?' and 40 '?' are appended. The name
                        ' is then at least 40 characters long, and the cut below leaves
                        ' exactly 40.
                        R01NomeDesenvolvedora = Replace(R01NomeDesenvolvedora, " ", "?") & New String("?"c, 40)
                    End If

                    ' Upper-cased before the cut. For example, a 55-character name keeps its
                    ' first 40 upper-cased characters.
                    R01NomeDesenvolvedora = Microsoft.VisualBasic.Left(R01NomeDesenvolvedora.ToUpper, 40)

                    ' The record type is a fixed literal, padded to 3 like the type code of every
                    ' record below.
                    r01_tipoEcf = StringFormatoPAF("R01", "Tipo", "R01", 3)
                    ' R01 takes the serial from the numSerie argument. R02 to R07 take it from
                    ' each row's "Nº Serie ECF" column.
                    r01_num_fabricacao = StringFormatoPAF("R01", "Número de Fabricação", numSerie, 20)
                    ' MF Adicional is always a single space, in this and every other record type.
                    r01_mf_adicional = StringFormatoPAF("R01", "MF Adicional", " ", 1)
                    ' Type, brand, model and firmware version come from row 0 even when i is
                    ' greater than 0.
                    r01_tipo_ecf = StringFormatoPAF("R01", "Tipo do ECF", dsutils.Tables(0).Rows(0).Item("Tipo ECF"), 7)
                    r01_marca_ecf = StringFormatoPAF("R01", "Marca do ECF", dsutils.Tables(0).Rows(0).Item("Marca ECF"), 20)
                    ' Reads the computed "MODELO ECF AUX", so the '?' padding from the query's
                    ' CASE reaches the file here.
                    R01_modelo_ecf = StringFormatoPAF("R01", "Modelo do ECF", dsutils.Tables(0).Rows(0).Item("MODELO ECF AUX"), 20)
                    r01_versero_so = StringFormatoPAF("R01", "Versão do SB", dsutils.Tables(0).Rows(0).Item("Versao do SB"), 10)

                    ' A null install date leaves dt_dtaux as it was. On the first row that is
                    ' Date's default value, so the date and time fields below are then built
                    ' from that default.
                    If Not IsDBNull(dsutils.Tables(0).Rows(0)("DATA/HORA INSTALACAO SB")) Then
                        ' Assigned only when the column holds a value. A null on a later row keeps
                        ' the previous row's date.
                        dt_dtaux = dsutils.Tables(0).Rows(0)("DATA/HORA INSTALACAO SB")
                    End If

                    ' The date is turned to text, reduced to its date part by DateValue and
                    ' converted again by CDate2 before formatting. The time of day is dropped
                    ' here and taken separately by CHora2 on the next line.
                    r01_data_instalacao_so = PeriodoFormatoPAF("R01", "Data de Instalação do SB", CDate2(CStr(DateValue(CStr(dt_dtaux))), True), True)
                    ' CHora2 receives the full date-and-time text of dt_dtaux, so the hour comes
                    ' from the same value whose date part was taken on the previous line.
                    r01_hora_instalacao_so = TempoFormatoPAF("R01", "Hora de Instalação do SB", CHora2(CStr(dt_dtaux)), True)
                    ' numECF is formatted as a 3-digit number, the same value that filters the
                    ' later queries through Val(numECF).
                    r01_num_sequencial_ecf = NumeroFormatoPAF("R01", "Número Sequencial do ECF", numECF, 3, False, 2)
                    ' TextoLimpoPAF is called with False before the 14-digit numeric formatting.
                    ' The IE on the next line is cleaned with True and formatted as text.
                    r01_cnpj_usuario = NumeroFormatoPAF("R01", "CNPJ do Usuário", TextoLimpoPAF(dsutils.Tables(0).Rows(0).Item("CNPJ"), False), 14, False, 2)
                    r01_ie_usuario = StringFormatoPAF("R01", "Inscrição Estadual do Usuário", TextoLimpoPAF(dsutils.Tables(0).Rows(0).Item("IE"), True), 14)
                    ' The developer CNPJ and IM come from the configuration, not from the
                    ' database row, so every R01 line carries the same values.
                    r01_cnpj_desenvolvedora = NumeroFormatoPAF("R01", "CNPJ da Desenvolvedora", TextoLimpoPAF(Configuracoes.Config.paf_CNPJ, False), 14, False, 2)
                    ' The developer IE is always an empty value padded to 14.
                    r01_ie_desenvolvedora = StringFormatoPAF("R01", "Inscrição Estadual da Desenvolvedora", "", 14)
                    ' The developer IM goes to NumeroFormatoPAF without TextoLimpoPAF, unlike the
                    ' developer CNPJ on the line before it.
                    r01_im_desenvolvedora = NumeroFormatoPAF("R01", "Inscrição Municipal da Desenvolvedora", Configuracoes.Config.paf_IM, 14, False, 2)
                    ' Uses the name prepared above, already upper-cased and cut to 40, so this
                    ' 40-wide field receives at most 40 characters.
                    r01_razao_social = StringFormatoPAF("R01", "Denominação da Empresa Desenvolvedora", R01NomeDesenvolvedora, 40)
                    ' The program name is upper-cased before formatting. The version on the next
                    ' line is passed as stored.
                    r01_nome_paf_ecf = StringFormatoPAF("R01", "Nome do PAF-ECF", Configuracoes.Config.paf_nome.ToUpper, 40)
                    ' Version text from the configuration, padded or cut to 10.
                    r01_versao_paf_ecf = StringFormatoPAF("R01", "Versão do PAF-ECF", Configuracoes.Config.paf_versao, 10)
                    ' The hash is upper-cased before the 32-wide field is built, so stored
                    ' lower-case hex comes out upper-case.
                    r01_md5_paf_ecf = StringFormatoPAF("R01", "Código MD-5 do PAF-ECF", dsutils.Tables(0).Rows(i).Item("MD5PrincipalExe").ToUpper(), 32)
                    ' The period written is the requested range as passed in, not the earliest
                    ' or latest date found in the data.
                    r01_data_inicial = PeriodoFormatoPAF("R01", "Data Inicial", CDate2(dayOne, False), False)
                    ' dayTwo goes through CDate2 with False, the same way dayOne does on the line
                    ' above.
                    r01_data_final = PeriodoFormatoPAF("R01", "Data Final", CDate2(dayTwo, False), False)
                    ' The last field of each record carries the vbCrLf, so each record ends
                    ' its own line. The same pattern holds in every record type below.
                    r01_versao_er_paf_ecf = StringFormatoPAF("R01", "Versão da ER-PAF-ECF", "0113", 4) & vbCrLf

                    ' Field order in this concatenation is the R01 layout. Moving a term shifts
                    ' every later column in the line.
                    sbR01 &= r01_tipoEcf & r01_num_fabricacao & r01_mf_adicional & r01_tipo_ecf & r01_marca_ecf &
                        R01_modelo_ecf & r01_versero_so & r01_data_instalacao_so & r01_hora_instalacao_so & r01_num_sequencial_ecf &
                        r01_cnpj_usuario & r01_ie_usuario & r01_cnpj_desenvolvedora & r01_ie_desenvolvedora &
                        r01_im_desenvolvedora & r01_razao_social & r01_nome_paf_ecf & r01_versao_paf_ecf &
                        r01_md5_paf_ecf & r01_data_inicial & r01_data_final & r01_versao_er_paf_ecf
                Next
            End If

            '----------------------------------------------------------------------------------------------------------
            '-----------------fim--R01------------------------------------
            '----------------------------------------------------------------------------------------------------------

            '----------------------------------------------------------------------------------------------------------
            '-----------------Inicio--R02------------------------------------
            '----------------------------------------------------------------------------------------------------------

            sSQL = "SELECT * FROM ("
            ' R02 rows come from two tables, [Mapa Resumo] and [Mapa Resumo Local], with
            ' identical column lists. Both SELECT lists must keep the same columns in the same
            ' order for UNION ALL to line up.
            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "    CASE WHEN M.[FLVALIDAPAFECF] = '?' THEN"
            ' Here the CASE tests only the summary row's flag. The R01 query also tests the
            ' CAD_PAFECF flag.
            sSQL &= "        REPLACE(ECFs.[MODELO ECF],' ','?') + REPLICATE('?',20)"
            sSQL &= "    ELSE"
            sSQL &= "    	ECFs.[MODELO ECF]"
            ' The same alias as in R01, so the R02 and R03 code reads "MODELO ECF AUX" while the
            ' stored model also comes through as "Modelo ECF".
            sSQL &= "    END	AS [MODELO ECF AUX],"
            ' A missing install date comes back as '' instead of null.
            sSQL &= "    ISNULL(M.[Data/Hora Instalacao SB],'') AS [Data/Hora Firmware], "
            ' The explicit column list, instead of *, keeps ECFs columns out of the result apart
            ' from the computed model. This lets the two UNION ALL branches line up column for
            ' column.
            sSQL &= " M.[Data Movimento]                  "
            sSQL &= ",M.[Nº Serie ECF]                    "
            sSQL &= ",M.[MF Adicional]                    "
            sSQL &= ",M.[Tipo ECF]                        "
            sSQL &= ",M.[Marca ECF]                       "
            sSQL &= ",M.[Modelo ECF]                      "
            sSQL &= ",M.[Versao do SB]                    "
            sSQL &= ",M.[Data/Hora Instalacao SB]         "
            sSQL &= ",M.[Nº ECF]                          "
            sSQL &= ",M.[Nº Ordem Usuario]                "
            sSQL &= ",M.[CRZ]                             "
            sSQL &= ",M.[COO]                             "
            sSQL &= ",M.[CRO]                             "
            sSQL &= ",M.[Data/Hora Emissao Z]             "
            sSQL &= ",M.[Venda Bruta]                     "
            sSQL &= ",M.[Totalizador Geral]               "
            sSQL &= ",M.[Z Automatica]                    "
            sSQL &= ",M.[TP 01]                           "
            sSQL &= ",M.[TP 02]                           "
            sSQL &= ",M.[TP 03]                           "
            sSQL &= ",M.[TP 04]                           "
            sSQL &= ",M.[TP 05]                           "
            sSQL &= ",M.[TP 06]                           "
            sSQL &= ",M.[TP 07]                           "
            sSQL &= ",M.[TP 08]                           "
            sSQL &= ",M.[TP 09]                           "
            sSQL &= ",M.[TP 10]                           "
            sSQL &= ",M.[TP 11]                           "
            sSQL &= ",M.[TP 12]                           "
            sSQL &= ",M.[TP 13]                           "
            sSQL &= ",M.[TP 14]                           "
            sSQL &= ",M.[TP 15]                           "
            sSQL &= ",M.[TP 16]                           "
            sSQL &= ",M.[Tipo TP 01]                      "
            sSQL &= ",M.[Tipo TP 02]                      "
            sSQL &= ",M.[Tipo TP 03]                      "
            sSQL &= ",M.[Tipo TP 04]                      "
            sSQL &= ",M.[Tipo TP 05]                      "
            sSQL &= ",M.[Tipo TP 06]                      "
            sSQL &= ",M.[Tipo TP 07]                      "
            sSQL &= ",M.[Tipo TP 08]                      "
            sSQL &= ",M.[Tipo TP 09]                      "
            sSQL &= ",M.[Tipo TP 10]                      "
            sSQL &= ",M.[Tipo TP 11]                      "
            sSQL &= ",M.[Tipo TP 12]                      "
            sSQL &= ",M.[Tipo TP 13]                      "
            sSQL &= ",M.[Tipo TP 14]                      "
            sSQL &= ",M.[Tipo TP 15]                      "
            sSQL &= ",M.[Tipo TP 16]                      "
            sSQL &= ",M.[Base Calculo TP 01]              "
            sSQL &= ",M.[Base Calculo TP 02]              "
            sSQL &= ",M.[Base Calculo TP 03]              "
            sSQL &= ",M.[Base Calculo TP 04]              "
            sSQL &= ",M.[Base Calculo TP 05]              "
            sSQL &= ",M.[Base Calculo TP 06]              "
            sSQL &= ",M.[Base Calculo TP 07]              "
            sSQL &= ",M.[Base Calculo TP 08]              "
            sSQL &= ",M.[Base Calculo TP 09]              "
            sSQL &= ",M.[Base Calculo TP 10]              "
            sSQL &= ",M.[Base Calculo TP 11]              "
            sSQL &= ",M.[Base Calculo TP 12]              "
            sSQL &= ",M.[Base Calculo TP 13]              "
            sSQL &= ",M.[Base Calculo TP 14]              "
            sSQL &= ",M.[Base Calculo TP 15]              "
            sSQL &= ",M.[Base Calculo TP 16]              "
            sSQL &= ",M.[Nº Caixa]                                         "
            sSQL &= ",M.[Nº Loja]                                          "
            sSQL &= ",M.[Totalizador de Insencao de ICMS]                  "
            sSQL &= ",M.[Totalizador de Nao Incidencia de ICMS]            "
            sSQL &= ",M.[Totalizador de Substituicao Tributaria de ICMS]   "
            sSQL &= ",M.[Totalizador de Insencao de ISSQN]                 "
            sSQL &= ",M.[Totalizador de Nao Incidencia de ISSQN]           "
            sSQL &= ",M.[Totalizador de Substituicao Tributaria de ISSQN]  "
            sSQL &= ",M.[Totalizador de Descontos em ICMS]                 "
            sSQL &= ",M.[Totalizador de Descontos em ISSQN]                "
            sSQL &= ",M.[Totalizador de Acrescimos em ICMS]                "
            sSQL &= ",M.[Totalizador de Acrescimos em ISSQN]               "
            sSQL &= ",M.[Totalizador de Cancelamentos em ICMS]             "
            sSQL &= ",M.[Totalizador de Cancelamentos em ISSQN]            "
            sSQL &= ",M.[Totalizadores Parciais Nao Sujeitos ao ICMS]      "
            sSQL &= ",M.[Totalizador de Sangria]                           "
            sSQL &= ",M.[Totalizador de Suprimento]                        "
            sSQL &= ",M.[Totalizador de Cancelamentos de Nao Fiscais]      "
            sSQL &= ",M.[Totalizador de Descontos de Nao Fiscais]          "
            sSQL &= ",M.[Totalizador de Acrescimos de Nao Fiscais]         "
            sSQL &= ",M.[Incidencia Desconto ISSQN]                        "
            sSQL &= ",M.[CNPJ]                                             "
            sSQL &= ",M.[IE]                                               "
            sSQL &= ",M.[Gravar em Moviment]                               "
            ' ID is part of each row. The distinct pass after the remote merge removes a day found
            ' in both databases only when every column matches, ID included. If the IDs differ,
            ' the one-per-date rule in the loops still writes only the first row.
            sSQL &= ",M.[ID]                                               "
            sSQL &= ",M.[Manual]                                           "
            sSQL &= ",M.[Nº Fechamento]                                    "
            sSQL &= ",M.[Venda Líquida]                                    "
            ' The flag itself is also returned, so rows that differ only in this flag are distinct
            ' rows after the merge.
            sSQL &= ",M.[FLVALIDAPAFECF]                                   "
            sSQL &= "FROM "
            ' Summary rows and ECFs are paired in the FROM list and tied together only by the
            ' WHERE conditions below.
            sSQL &= "	[Mapa Resumo] M, ECFs "
            sSQL &= "WHERE "
            ' Val turns non-numeric text into 0, and reads leading digits only. For example,
            ' Val("12a") is 12, so a malformed numECF filters on a different printer number
            ' and does not raise an error.
            sSQL &= "    [Nº ECF] = " & C_numCampo(Val(numECF), False)
            ' numCaixa is reduced to a number with Val before C_numCampo, just like numECF.
            sSQL &= "    AND M.[Nº Caixa] = " & C_numCampo(Val(numCaixa), False)
            ' BETWEEN includes both ends, so movements dated on dayOne and on dayTwo are both
            ' reported.
            sSQL &= "    AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            ' loja goes to C_numCampo as passed, without Val.
            sSQL &= "    AND [Nº Loja] = " & C_numCampo(loja, False)
            ' Rows with no movement date are excluded before sorting, so every row read by the R02
            ' and R03 loops has a date to compare.
            sSQL &= "    AND [Data Movimento] IS NOT NULL "
            ' The box, printer number and serial must all match an ECFs row. Summary rows with
            ' no matching ECFs entry are left out.
            sSQL &= "    AND M.[Nº Caixa] = ECFs.[Nº Caixa] "
            ' Matches the summary's ECF number against ECFs.[Numero ECF]. The name differs between
            ' the two tables.
            sSQL &= "    AND M.[Nº ECF] = ECFs.[Numero ECF] "
            sSQL &= "    AND ECFs.[Serie ECF]= M.[Nº serie ecf]"
            ' The serial argument filters ECFs, and the join above carries that filter over to the
            ' summary rows.
            sSQL &= "    AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' UNION ALL keeps rows found in both tables. Those duplicates are only removed in
            ' the remote merge below, or by the one-per-date rule in the loops.
            sSQL &= "UNION ALL"

            ' Second branch, reading [Mapa Resumo Local]. Its select list must mirror the first
            ' branch name for name and in the same order.
            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "    CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN"
            sSQL &= "        REPLACE(ECFs.[MODELO ECF],' ','?') + REPLICATE('?',20)"
            sSQL &= "    ELSE"
            sSQL &= "    	ECFs.[MODELO ECF]"
            ' Same computed model as the first branch, keyed on the local table's own flag.
            sSQL &= "    END	AS [MODELO ECF AUX],"
            ' Empty text instead of null, as in the first branch, so both branches return the same
            ' kind of value.
            sSQL &= "    ISNULL(L.[Data/Hora Instalacao SB],'') AS [Data/Hora Firmware], "
            ' From here the column list repeats the first branch exactly. Adding a column to one
            ' branch without the other breaks the UNION ALL.
            sSQL &= " L.[Data Movimento]                  "
            sSQL &= ",L.[Nº Serie ECF]                    "
            sSQL &= ",L.[MF Adicional]                    "
            sSQL &= ",L.[Tipo ECF]                        "
            sSQL &= ",L.[Marca ECF]                       "
            sSQL &= ",L.[Modelo ECF]                      "
            sSQL &= ",L.[Versao do SB]                    "
            sSQL &= ",L.[Data/Hora Instalacao SB]         "
            sSQL &= ",L.[Nº ECF]                          "
            sSQL &= ",L.[Nº Ordem Usuario]                "
            sSQL &= ",L.[CRZ]                             "
            sSQL &= ",L.[COO]                             "
            sSQL &= ",L.[CRO]                             "
            sSQL &= ",L.[Data/Hora Emissao Z]             "
            sSQL &= ",L.[Venda Bruta]                     "
            sSQL &= ",L.[Totalizador Geral]               "
            sSQL &= ",L.[Z Automatica]                    "
            sSQL &= ",L.[TP 01]                           "
            sSQL &= ",L.[TP 02]                           "
            sSQL &= ",L.[TP 03]                           "
            sSQL &= ",L.[TP 04]                           "
            sSQL &= ",L.[TP 05]                           "
            sSQL &= ",L.[TP 06]                           "
            sSQL &= ",L.[TP 07]                           "
            sSQL &= ",L.[TP 08]                           "
            sSQL &= ",L.[TP 09]                           "
            sSQL &= ",L.[TP 10]                           "
            sSQL &= ",L.[TP 11]                           "
            sSQL &= ",L.[TP 12]                           "
            sSQL &= ",L.[TP 13]                           "
            sSQL &= ",L.[TP 14]                           "
            sSQL &= ",L.[TP 15]                           "
            sSQL &= ",L.[TP 16]                           "
            sSQL &= ",L.[Tipo TP 01]                      "
            sSQL &= ",L.[Tipo TP 02]                      "
            sSQL &= ",L.[Tipo TP 03]                      "
            sSQL &= ",L.[Tipo TP 04]                      "
            sSQL &= ",L.[Tipo TP 05]                      "
            sSQL &= ",L.[Tipo TP 06]                      "
            sSQL &= ",L.[Tipo TP 07]                      "
            sSQL &= ",L.[Tipo TP 08]                      "
            sSQL &= ",L.[Tipo TP 09]                      "
            sSQL &= ",L.[Tipo TP 10]                      "
            sSQL &= ",L.[Tipo TP 11]                      "
            sSQL &= ",L.[Tipo TP 12]                      "
            sSQL &= ",L.[Tipo TP 13]                      "
            sSQL &= ",L.[Tipo TP 14]                      "
            sSQL &= ",L.[Tipo TP 15]                      "
            sSQL &= ",L.[Tipo TP 16]                      "
            sSQL &= ",L.[Base Calculo TP 01]              "
            sSQL &= ",L.[Base Calculo TP 02]              "
            sSQL &= ",L.[Base Calculo TP 03]              "
            sSQL &= ",L.[Base Calculo TP 04]              "
            sSQL &= ",L.[Base Calculo TP 05]              "
            sSQL &= ",L.[Base Calculo TP 06]              "
            sSQL &= ",L.[Base Calculo TP 07]              "
            sSQL &= ",L.[Base Calculo TP 08]              "
            sSQL &= ",L.[Base Calculo TP 09]              "
            sSQL &= ",L.[Base Calculo TP 10]              "
            sSQL &= ",L.[Base Calculo TP 11]              "
            sSQL &= ",L.[Base Calculo TP 12]              "
            sSQL &= ",L.[Base Calculo TP 13]              "
            sSQL &= ",L.[Base Calculo TP 14]              "
            sSQL &= ",L.[Base Calculo TP 15]              "
            sSQL &= ",L.[Base Calculo TP 16]              "
            sSQL &= ",L.[Nº Caixa]                                         "
            sSQL &= ",L.[Nº Loja]                                          "
            sSQL &= ",L.[Totalizador de Insencao de ICMS]                  "
            sSQL &= ",L.[Totalizador de Nao Incidencia de ICMS]            "
            sSQL &= ",L.[Totalizador de Substituicao Tributaria de ICMS]   "
            sSQL &= ",L.[Totalizador de Insencao de ISSQN]                 "
            sSQL &= ",L.[Totalizador de Nao Incidencia de ISSQN]           "
            sSQL &= ",L.[Totalizador de Substituicao Tributaria de ISSQN]  "
            sSQL &= ",L.[Totalizador de Descontos em ICMS]                 "
            sSQL &= ",L.[Totalizador de Descontos em ISSQN]                "
            sSQL &= ",L.[Totalizador de Acrescimos em ICMS]                "
            sSQL &= ",L.[Totalizador de Acrescimos em ISSQN]               "
            sSQL &= ",L.[Totalizador de Cancelamentos em ICMS]             "
            sSQL &= ",L.[Totalizador de Cancelamentos em ISSQN]            "
            sSQL &= ",L.[Totalizadores Parciais Nao Sujeitos ao ICMS]      "
            sSQL &= ",L.[Totalizador de Sangria]                           "
            sSQL &= ",L.[Totalizador de Suprimento]                        "
            sSQL &= ",L.[Totalizador de Cancelamentos de Nao Fiscais]      "
            sSQL &= ",L.[Totalizador de Descontos de Nao Fiscais]          "
            sSQL &= ",L.[Totalizador de Acrescimos de Nao Fiscais]         "
            sSQL &= ",L.[Incidencia Desconto ISSQN]                        "
            sSQL &= ",L.[CNPJ]                                             "
            sSQL &= ",L.[IE]                                               "
            sSQL &= ",L.[Gravar em Moviment]                               "
            sSQL &= ",L.[ID]                                               "
            sSQL &= ",L.[Manual]                                           "
            sSQL &= ",L.[Nº Fechamento]                                    "
            sSQL &= ",L.[Venda Líquida]                                    "
            sSQL &= ",L.[FLVALIDAPAFECF]                                   "
            sSQL &= "FROM "
            ' Same pairing with ECFs as the first branch, with the alias L in place of M.
            sSQL &= "	[Mapa Resumo Local] L, ECFs "
            sSQL &= "WHERE "
            ' Same filters as the first branch, so both tables are cut to the same printer, box,
            ' store and period.
            sSQL &= "    [Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "    AND L.[Nº Caixa] = " & C_numCampo(Val(numCaixa), False)
            sSQL &= "    AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "    AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "    AND [Data Movimento] IS NOT NULL "
            sSQL &= "    AND L.[Nº Caixa] = ECFs.[Nº Caixa]"
            sSQL &= "    AND L.[Nº ECF] = ECFs.[Numero ECF]"
            sSQL &= "    AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "    AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)
            ' The union is wrapped as a derived table named TMP so that one ORDER BY sorts the
            ' rows of both branches together.
            sSQL &= ") AS TMP    "
            ' The sort puts the earliest Z reduction of each movement date first. That row is
            ' the one the R02 and R03 loops use for the date.
            sSQL &= "ORDER BY "
            ' Sort keys: movement date, then Z emission time, then CRZ, then CRO. These decide
            ' which row of a date comes first.
            sSQL &= "	[Data Movimento], "
            sSQL &= "[Data/Hora Emissao Z], "
            sSQL &= "	[CRZ], "
            sSQL &= "	[CRO]"

            dsR02 = New Data.DataSet

            ' Local summary rows. They stay in dsR02 for both the R02 and the R03 pass.
            dsR02 = ComCLS.RetornaDataSet(lConn, sSQL, False, True)
            If flVendaBD Then
                ' Remote summary rows from the same SQL text.
                dsR02a = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                ' Local rows are merged into the remote table, then dsR02 is refilled with
                ' distinct rows only, sorted as in the query. A day recorded in both databases
                ' is therefore counted once.
                dsR02a.Tables(0).Merge(dsR02.Tables(0))
                ' Clear keeps the local columns, so the distinct rows merged back fit the same
                ' schema.
                dsR02.Tables(0).Clear()
                ' Sets the view's sort to the same keys as the query's ORDER BY, so the merged
                ' rows are put back into query order before any are dropped.
                dsR02a.Tables(0).DefaultView.Sort = "[Data Movimento], [Data/Hora Emissao Z], [CRZ], [CRO]"
                ' ToTable(True) compares every column and returns the surviving rows in the view's
                ' sort order. The first row per date is still the earliest Z after the merge.
                dsR02.Tables(0).Merge(dsR02a.Tables(0).DefaultView.ToTable(True))
            End If
            ' r02r04 holds the movement date of the previous row. Starting it empty makes the
            ' first row always produce a record.
            r02r04 = ""
            ' Both strings start empty. A formatted date never equals the empty string, so the
            ' first row always writes a line.
            R02Data = ""
            tipoEcfR02 = ""
            mdfirmware = ""

            ' One R02 line per movement date: a row is written only when its date differs from
            ' the previous row's. For example, rows dated 1st, 1st and 2nd give two R02 lines,
            ' from the first and third rows.
            For i = 0 To dsR02.Tables(0).Rows.Count - 1
                ' Formatted on every row, including rows that are not written, so it always
                ' reflects the current row.
                R02Data = PeriodoFormatoPAF("R02", "Data do Movimento", dsR02.Tables(0).Rows(i).Item("Data Movimento"), False)
                ' mdfirmware is overwritten here and again before the file name is built, so
                ' this value is never used in the file.
                mdfirmware = NumeroFormatoPAF("R02", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)

                ' Compares formatted text, not date values. Two rows of the same day collapse only
                ' if PeriodoFormatoPAF returns the same text for both.
                If r02r04 <> R02Data Then
                    r02_tipoEcf = StringFormatoPAF("R02", "Tipo", "R02", 3) '3
                    ' Serial from the summary row itself, not from the numSerie argument used in
                    ' R01.
                    r02_num_fabricacao = StringFormatoPAF("R02", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r02_mf_adicional = StringFormatoPAF("R02", "MF Adicional", " ", 1) '1
                    ' Reads the computed "MODELO ECF AUX", matching the model written in R01.
                    r02_modelo_ecf = StringFormatoPAF("R02", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                    ' The user number comes from the summary row here, 2 digits wide.
                    r02_num_usuario = NumeroFormatoPAF("R02", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                    ' CRZ, COO and CRO each fill a 6-digit numeric field without decimals.
                    r02_crz = NumeroFormatoPAF("R02", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2) '6
                    r02_coo = NumeroFormatoPAF("R02", "COO", dsR02.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r02_cro = NumeroFormatoPAF("R02", "CRO", dsR02.Tables(0).Rows(i).Item("CRO"), 6, False, 2) '6
                    ' Same value and formatting as R02Data, repeated into the record.
                    r02_data_movimento = PeriodoFormatoPAF("R02", "Data do Movimento", dsR02.Tables(0).Rows(i).Item("Data Movimento"), False) '8

                    ' Both the date and the time fields come from the Z emission timestamp of
                    ' the same row.
                    r02_data_emissao_leitura_x = PeriodoFormatoPAF("R02", "Data da Emissão", CDate2(dsR02.Tables(0).Rows(i).Item("Data/Hora Emissao Z"), False), False) '8

                    ' CHora2 takes the time of day from the same Z timestamp that supplied the
                    ' emission date.
                    r02_hora_emissao_leitura_x = TempoFormatoPAF("R02", "Hora da Emissão", CHora2(dsR02.Tables(0).Rows(i).Item("Data/Hora Emissao Z")), False) '6
                    ' Gross sales use a 14-wide field with 2 decimals.
                    r02_venda_bruta_diaria = NumeroFormatoPAF("R02", "Venda Bruta Diária", dsR02.Tables(0).Rows(i).Item("Venda Bruta"), 14, True, 2) '14
                    ' The ISSQN field holds the first character of "Incidencia Desconto
                    ' ISSQN", padded to 1.
                    r02_issqn = StringFormatoPAF("R02", "ISSQN", dsR02.Tables(0).Rows(i).Item("Incidencia Desconto ISSQN"), 1) & vbCrLf '1+2

                    ' Joined in layout order, with vbCrLf already attached to the ISSQN field.
                    sbR02 &= r02_tipoEcf & r02_num_fabricacao & r02_mf_adicional & r02_modelo_ecf & r02_num_usuario &
                        r02_crz & r02_coo & r02_cro & r02_data_movimento &
                        r02_data_emissao_leitura_x & r02_hora_emissao_leitura_x & r02_venda_bruta_diaria & r02_issqn
                End If
                ' The tracker is updated after every row, written or not. Only consecutive
                ' rows with the same date are collapsed, so the rows must stay sorted by date
                ' for the one-per-date rule to hold.
                r02r04 = PeriodoFormatoPAF("R02", "Data do Movimento", dsR02.Tables(0).Rows(i).Item("Data Movimento"), False)
            Next

            '----------------------------------------------------------------------------------------------------------
            '-----------------Inicio---R03------------------------------------
            '----------------------------------------------------------------------------------------------------------

            r02r04 = ""
            ' The tracker is reset so the R03 pass picks exactly the same row per date as the
            ' R02 pass. Each R03 group then matches the CRZ of its R02 line.
            R02Data = ""
            ' Cleared again for R03, as are R02Data and r02r04, so the R03 pass starts in the same
            ' state as the R02 pass.
            tipoEcfR02 = ""
            mdfirmware = ""

            ' R03 reuses the R02 rows instead of querying again, so the same date range,
            ' printer and merge rules apply.
            For i = 0 To dsR02.Tables(0).Rows.Count - 1
                ' The record label passed here is "R03", but the value is the same movement date
                ' compared in R02.
                R02Data = PeriodoFormatoPAF("R03", "Data do Movimento", dsR02.Tables(0).Rows(i).Item("Data Movimento"), False)

                ' The same first-row-per-date test as R02, so all R03 lines of a date come from
                ' the row whose CRZ went into that date's R02 line.
                If r02r04 <> R02Data Then

                    ' One R03 line is written for each of the 16 partial totals that is not
                    ' zero. A zero total produces no line. The blocks run in index order 01 to
                    ' 16, followed by the fixed totals, and the file keeps that order.
                    If dsR02.Tables(0).Rows(i).Item("TP 01") <> 0 Then
                        ' The header fields repeat in every R03 block: type, serial, space, model,
                        ' user number and CRZ. Only the last two fields change from block to
                        ' block.
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3)
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20)
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1)
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20)
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2)
                        ' CRZ ties each R03 line to the R02 line of the same date.
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' The 7-character code is the two-digit index, the one-character type
                        ' from "Tipo TP nn", then the rate formatted to 4 digits with 2
                        ' decimals. Its value goes in the 13-wide accumulated field from "Base
                        ' Calculo TP nn", not from "TP nn" itself.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "01" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 01"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 01"), 4, True, 2), 7) '7
                        ' The line's value comes from "Base Calculo TP 01", while the condition
                        ' above and the rate inside the code come from "TP 01".
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 01"), 13, True, 2) & vbCrLf ''13

                        ' The widths passed for an R03 line add up to 3+20+1+20+2+6+7+13 = 72
                        ' characters before vbCrLf.
                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Same layout as the TP 01 block. The index literal "02" and the three column
                    ' names "TP 02", "Tipo TP 02" and "Base Calculo TP 02" must all carry the same
                    ' number.
                    If dsR02.Tables(0).Rows(i).Item("TP 02") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' The literal "02" is written by hand in each block. It is not derived
                        ' from the column name.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "02" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 02"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 02"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 02"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 03") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "03" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 03"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 03"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 03"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 04") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "04" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 04"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 04"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 04"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 05") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "05" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 05"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 05"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 05"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 06") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "06" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 06"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 06"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 06"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 07") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "07" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 07"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 07"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 07"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 08") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "08" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 08"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 08"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 08"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 09") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "09" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 09"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 09"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 09"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 10") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "10" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 10"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 10"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 10"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 11") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "11" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 11"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 11"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 11"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 12") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "12" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 12"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 12"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 12"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 13") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "13" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 13"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 13"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 13"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 14") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "14" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 14"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 14"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 14"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    If dsR02.Tables(0).Rows(i).Item("TP 15") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "15" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 15"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 15"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 15"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Last indexed block. After it come the fixed-label totals, each tied to its
                    ' own summary column.
                    If dsR02.Tables(0).Rows(i).Item("TP 16") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "16" & StringFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("Tipo TP 16"), 1) & NumeroFormatoPAF("R03", "Totalizador Parcial", dsR02.Tables(0).Rows(i).Item("TP 16"), 4, True, 2), 7)
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Base Calculo TP 16"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Fixed labels appear in this order: F1, I1, N1, FS1, Is1, NS1, OPNF, DT, DS,
                    ' AT, AS, Can-T, Can-S.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' From here on the totalizer code is a fixed label padded to 7,
                        ' instead of being built from an index and a rate. Each label is tied
                        ' to one summary column and is written only when that column is not
                        ' zero.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "F1", 7) '7
                        ' The value is the totalizer column itself, 13 wide with 2 decimals, and
                        ' no rate is involved.
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Exemption in ICMS, labelled I1.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Insencao de ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "I1", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Insencao de ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Non-incidence in ICMS, labelled N1.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "N1", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' The ISSQN counterparts follow in the same order as the ICMS ones:
                    ' substitution, exemption, non-incidence.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' Label FS1, the ISSQN counterpart of F1.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "FS1", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Substituicao Tributaria de ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Exemption in ISSQN.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Insencao de ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' This label is written with lower-case "s" exactly as given.
                        ' StringFormatoPAF receives it as it stands.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "Is1", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Insencao de ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Non-incidence in ISSQN, labelled NS1.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "NS1", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Nao Incidencia de ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' The three non-ICMS amounts share one OPNF line. It is written when any
                    ' of them is not zero, and its value is their sum.
                    If dsR02.Tables(0).Rows(i).Item("Totalizadores Parciais Nao Sujeitos ao ICMS") <> 0 Or dsR02.Tables(0).Rows(i).Item("Totalizador de Sangria") <> 0 Or dsR02.Tables(0).Rows(i).Item("Totalizador de Suprimento") <> 0 Then
                        ' This block covers the combined non-ICMS line. Each of its three columns
                        ' is also tested separately in the condition above.
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' A single label covers the three summed columns, so the file never shows
                        ' them separately.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "OPNF", 7) '7
                        ' For example, non-ICMS 10.00, withdrawals 5.00 and supplies 2.00 give
                        ' one OPNF line with 17.00.
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizadores Parciais Nao Sujeitos ao ICMS") + dsR02.Tables(0).Rows(i).Item("Totalizador de Sangria") + dsR02.Tables(0).Rows(i).Item("Totalizador de Suprimento"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Discounts on ICMS, labelled DT, written only when not zero.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Descontos em ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "DT", 7) '7

                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Descontos em ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Discounts on ISSQN, labelled DS.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Descontos em ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "DS", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Descontos em ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Surcharges follow the discounts: AT for ICMS, then AS for ISSQN.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Acrescimos em ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "AT", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Acrescimos em ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Surcharges on ISSQN.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Acrescimos em ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "AS", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Acrescimos em ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Cancellations come last among the fixed totals.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ICMS") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        ' Cancellation labels are "Can-T" and "Can-S" in mixed case here. R05
                        ' writes "CAN-T" for cancelled items.
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "Can-T", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ICMS"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If

                    ' Cancellations on ISSQN close each date's group of R03 lines.
                    If dsR02.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ISSQN") <> 0 Then
                        r03_tipoEcf = StringFormatoPAF("R03", "Tipo", "R03", 3) '3
                        r03_num_fabricacao = StringFormatoPAF("R03", "Número de Fabricação", dsR02.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                        r03_mf_adicional = StringFormatoPAF("R03", "MF Adicional", " ", 1) '1
                        r03_modelo_ecf = StringFormatoPAF("R03", "Modelo do ECF", dsR02.Tables(0).Rows(i).Item("MODELO ECF AUX"), 20) '20
                        r03_num_usuario = NumeroFormatoPAF("R03", "Número do Usuário", dsR02.Tables(0).Rows(i).Item("Nº Ordem Usuario"), 2, False, 2) ''2
                        r03_crz = NumeroFormatoPAF("R03", "CRZ", dsR02.Tables(0).Rows(i).Item("CRZ"), 6, False, 2)
                        r03_tot_parcial = StringFormatoPAF("R03", "Totalizador Parcial", "Can-S", 7) '7
                        r03_val_acumulado = NumeroFormatoPAF("R03", "Valor Acumulado", dsR02.Tables(0).Rows(i).Item("Totalizador de Cancelamentos em ISSQN"), 13, True, 2) & vbCrLf ''13

                        sbR03 &= r03_tipoEcf & r03_num_fabricacao & r03_mf_adicional & r03_modelo_ecf & r03_num_usuario & r03_crz & r03_tot_parcial & r03_val_acumulado
                    End If
                End If
                ' Updated after every row, as in R02, so the two passes collapse the same
                ' rows.
                r02r04 = PeriodoFormatoPAF("R03", "Data do Movimento", dsR02.Tables(0).Rows(i).Item("Data Movimento"), False)
            Next

            '----------------------------------------------------------------------------------------------------------
            '-----------------fim--R03------------------------------------
            '----------------------------------------------------------------------------------------------------------

            sSQL = "SELECT * FROM ("

            ' R04 reads receipts from [ECF Log] and [ECF Log Local] and keeps fiscal receipts
            ' only ([Cupom Fiscal] = 1). Cancelled receipts stay in and carry their own
            ' cancellation indicator.
            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "    CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN"
            ' The model here is unqualified. The query relies on it resolving to a single [MODELO
            ' ECF] among ECFs and the log table.
            sSQL &= "        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20)"
            sSQL &= "    ELSE"
            ' Same rule as the other queries: '?' padding only when the log row's flag is '?'.
            sSQL &= "    	[MODELO ECF]"
            ' The computed model replaces the plain one under the same name [MODELO ECF], and
            ' the record formatting reads that name.
            sSQL &= "    END	AS [MODELO ECF],"

            ' Every log column follows the computed model, so the record code reads CCF, COO,
            ' totals and buyer data by their stored names.
            sSQL &= "        l.* "
            sSQL &= "    FROM "
            sSQL &= "	    ECFs, [ECF Log] L "
            sSQL &= "    WHERE "
            ' Log rows are tied to ECFs by number, box and serial, the same three keys used for
            ' the summary rows.
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            ' Val(numECF) again, so this query filters on the same printer number as R02.
            sSQL &= "	    AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            ' numCaixa goes through C_strCampo here and in the later queries, while the R02
            ' query passes it through Val and C_numCampo.
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            ' Filters on movement date. R04's written date comes from the emission timestamp
            ' instead.
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            sSQL &= "        AND [Cupom Fiscal] = 1 "
            sSQL &= "    AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            ' Serial filter. A log row from another printer that shares the number and box is
            ' still excluded.
            sSQL &= "    AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' Second branch over [ECF Log Local] with the same filters.
            sSQL &= "    UNION ALL "
            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "    CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN"
            sSQL &= "        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20)"
            sSQL &= "    ELSE"
            sSQL &= "    	[MODELO ECF]"
            sSQL &= "    END	AS [MODELO ECF],"

            sSQL &= "        l.* "
            sSQL &= "    FROM "
            sSQL &= "	    ECFs, [ECF Log Local] L "
            sSQL &= "    WHERE "
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            sSQL &= "	    AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            sSQL &= "        AND [Cupom Fiscal] = 1 "
            sSQL &= "    AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "    AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)
            ' Derived table so that the single ORDER BY sorts both branches together.
            sSQL &= ") AS TMP "

            ' Receipts are ordered by movement date and then COO within each side of the
            ' union. The merge below appends remote rows after the local ones without
            ' re-sorting.
            sSQL &= "ORDER BY "
            sSQL &= "	TMP.[Data Movimento], "
            ' COO breaks ties within a day, so receipts appear in document order on the local
            ' side.
            sSQL &= "	TMP.[COO]"

            dsR04 = New Data.DataSet
            '----------------------------------------------------------------------------------------------------------
            dsR04 = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            If flVendaBD Then
                ' Same SQL on the remote connection.
                dsR04a = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                ' Remote rows are merged into the local table, then a distinct pass drops
                ' rows found in both databases, as in R02.
                dsR04.Tables(0).Merge(dsR04a.Tables(0))
                ' Drops rows present in both databases. The remote copy stays as a row only when
                ' some column differs from the local one.
                RemoveLinhasRepetidas(dsR04.Tables(0))
            End If

            ' One line per row. Every fiscal receipt writes a line, cancelled or not.
            For i = 0 To dsR04.Tables(0).Rows.Count - 1

                '-----------------Inicio----R04-----------------------------------------------------

                r04_tipoEcf = StringFormatoPAF("R04", "Tipo", "R04", 3) '3
                ' Serial from the log row.
                r04_num_fabricacao = StringFormatoPAF("R04", "Número de Fabricação", dsR04.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                r04_mf_adicional = StringFormatoPAF("R04", "MF Adicional", " ", 1) '1
                ' Asks for "Modelo Ecf". DataRow lookup falls back to a case-insensitive match, so
                ' the computed [MODELO ECF] column is found.
                r04_modelo_ecf = StringFormatoPAF("R04", "Modelo do ECF", dsR04.Tables(0).Rows(i).Item("Modelo Ecf"), 20) '20
                ' The user number is always written as 1 in R04 to R07. R02 and R03 take it
                ' from "Nº Ordem Usuario".
                r04_num_usuario = NumeroFormatoPAF("R04", "Número do Usuário", 1, 2, False, 2) ''2
                ' In R04 the CCF comes before the COO. R05 reverses that order.
                r04_ccf = NumeroFormatoPAF("R04", "CCF,CVC,CBP", dsR04.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                r04_coo = NumeroFormatoPAF("R04", "COO", dsR04.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                ' The date comes from the receipt's emission timestamp through CDate2, not from
                ' its movement date.
                r04_data_emissao = PeriodoFormatoPAF("R04", "Data de Emissão", CDate2(dsR04.Tables(0).Rows(i).Item("Data/Hora Emissao"), False), False)
                ' Subtotal and total are 14 wide. Discount, surcharge and surcharge cancellation
                ' are 13 wide, all with 2 decimals.
                r04_subtotal_doc = NumeroFormatoPAF("R04", "Subtotal do Documento", dsR04.Tables(0).Rows(i).Item("Subtotal Documento"), 14, True, 2) ''14
                r04_desconto_subtotal = NumeroFormatoPAF("R04", "Desconto no Subtotal", dsR04.Tables(0).Rows(i).Item("Desconto Subtotal"), 13, True, 2) ''13
                ' The discount type is written only when the subtotal discount is above zero;
                ' otherwise the field is a blank. The surcharge type two lines down follows
                ' the same rule.
                r04_tipo_desconto = StringFormatoPAF("R04", "Tipo de Desconto", IIf(dsR04.Tables(0).Rows(i).Item("Desconto Subtotal") > 0, dsR04.Tables(0).Rows(i).Item("Tipo Desconto"), " "), 1) '1
                ' Surcharge amount, written even when it is zero. Only its type field is blanked
                ' at zero.
                r04_acrescimo_subtotal = NumeroFormatoPAF("R04", "Acréscimo no Subtotal", dsR04.Tables(0).Rows(i).Item("Acrescimo Subtotal"), 13, True, 2) ''13
                ' IIf evaluates both of its value arguments, so "Tipo Acrescimo" is read even when
                ' the surcharge is zero. The same holds for "Tipo Desconto" on the discount line.
                r04_tipo_acrescimo = StringFormatoPAF("R04", "Tipo de Acréscimo", IIf(dsR04.Tables(0).Rows(i).Item("Acrescimo Subtotal") > 0, dsR04.Tables(0).Rows(i).Item("Tipo Acrescimo"), " "), 1) '1
                r04_total_doc = NumeroFormatoPAF("R04", "Total do Documento", dsR04.Tables(0).Rows(i).Item("Total Documento"), 14, True, 2) '14
                ' The cancellation indicator is the stored Cancelado value, cut or padded to 1.
                r04_indicador_cancelamento = StringFormatoPAF("R04", "Indicador de Cancelamento", dsR04.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                r04_cancelamento_acrescimo = NumeroFormatoPAF("R04", "Cancelamento de Acréscimo no Subtotal", dsR04.Tables(0).Rows(i).Item("Cancelamento Acrescimo"), 13, True, 2) ''13
                ' Order of discount and surcharge, stored per receipt, 1 character.
                r04_ordem_aplic_desc_acresc = StringFormatoPAF("R04", "Ordem de Aplicação do Desconto e Acréscimo", dsR04.Tables(0).Rows(i).Item("Ordem Aplicacao Desconto/Acrescimo"), 1) '1
                ' Buyer name as stored, cut or padded to 40.
                r04_nome_adquirente = StringFormatoPAF("R04", "Nome do Adquirente", dsR04.Tables(0).Rows(i).Item("Nome Adquirente"), 40) ''40
                ' TextoLimpoPAF runs before the 14-digit formatting, so a CPF or CNPJ stored
                ' with punctuation is cleaned first.
                r04_cpf_cnpj_adquirente = NumeroFormatoPAF("R04", "CPF/CNPJ do Adquirente", TextoLimpoPAF(dsR04.Tables(0).Rows(i).Item("CPF/CNPJ"), False), 14, False, 2) & vbCrLf ''14

                ' The R04 layout is set by the order of this concatenation.
                sbR04 &= r04_tipoEcf & r04_num_fabricacao & r04_mf_adicional & r04_modelo_ecf & r04_num_usuario & r04_ccf & r04_coo & r04_data_emissao & r04_subtotal_doc & r04_desconto_subtotal & r04_tipo_desconto & r04_acrescimo_subtotal & r04_tipo_acrescimo & r04_total_doc & r04_indicador_cancelamento & r04_cancelamento_acrescimo & r04_ordem_aplic_desc_acresc & r04_nome_adquirente & r04_cpf_cnpj_adquirente
            Next

            ' Once the rows are written to sbR04 the dataset is released. A False from
            ' ZeraConsulta aborts the whole export, so nothing is written to disk.
            If Not ZeraConsulta(dsR04) Then
                ' dsR02 and dsutils are still loaded at this point. Leaving early skips the later
                ' release of both.
                ArquivoVendaECF = False
                Exit Function
            End If

            '----------------------------------------------------------------------------------------------------------
            '-----------------fim--R04------------------------------------
            '----------------------------------------------------------------------------------------------------------

            '----------------------------------------------------------------------------------------------------------
            '-----------------Inicio---R05------------------------------------
            '----------------------------------------------------------------------------------------------------------
            sSQL = "SELECT distinct * FROM ("

            ' DISTINCT collapses the repeats produced by the joins. Alias c matches items on
            ' serial, box and store, so each item row is repeated once per matching receipt
            ' row.
            sSQL &= "    SELECT "
            ' Explicit list. It must match the second branch column for column for UNION ALL and
            ' for the DISTINCT over the whole union.
            sSQL &= "	    L.[COO], "
            sSQL &= "	    L.[CCF], "
            sSQL &= "	    L.[Numero Item], "
            sSQL &= "	    L.[Código Item], "
            sSQL &= "	    L.[Nome Item], "
            sSQL &= "	    L.[Quantidade], "
            sSQL &= "	    L.[Unidade], "
            sSQL &= "	    L.[Valor Unitario], "
            sSQL &= "	    L.[Desconto], "
            sSQL &= "	    L.[Acrescimo], "
            sSQL &= "	    L.[Valor Liquido], "
            sSQL &= "	    L.[Aliquota], "
            sSQL &= "	    L.[Tributo], "
            ' When no rate row matches, the partial-total index defaults to 1 and the type
            ' defaults to the item's own Tributo. SumaryFormatoPAF receives these defaults.
            sSQL &= "	    IsNull(A.[Indice], 1) as [Indice TP], "
            ' When no rate row matches, the type falls back to the item's own Tributo value.
            sSQL &= "	    IsNull(A.[Tipo], L.[Tributo]) as [Tipo TP], "
            ' The item's own cancellation columns. R05 reads Cancelado and Cancelamento Acrescimo
            ' from here.
            sSQL &= "	    L.[Cancelado], "
            sSQL &= "	    L.[Quantidade Cancelada], "
            sSQL &= "	    L.[Valor Cancelado], "
            sSQL &= "	    L.[Cancelamento Acrescimo], "
            ' An item with no matching [Estoque] row gets empty IAT and IPPT instead of null.
            sSQL &= "	    ISNULL(E.[IAT],'') as IAT, "
            ' IPPT follows the same rule as IAT: empty text when no [Estoque] row matches.
            sSQL &= "	    ISNULL(E.[IPPT],'') as IPPT, "
            ' Decimal places for quantity and value, each later written in a 1-digit field.
            sSQL &= "	    L.[Decimal Quantidade], "
            sSQL &= "	    L.[Decimal Valor], "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            sSQL &= "	        REPLACE(ECFs.[MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            ECFs.[MODELO ECF] "
            ' Keyed on the item row's own flag, so one receipt's items carry the same model text
            ' as the receipt when both flags agree.
            sSQL &= "        END	AS [MODELO ECF], "

            sSQL &= "	    L.[Data Movimento], "
            ' Movement date and serial come last. The ORDER BY and the record code read them by
            ' name.
            sSQL &= "	    L.[Nº Serie ECF] "
            sSQL &= "    FROM "
            ' Both branches join alias c to [ECF Log], never to [ECF Log Local]. Local-table items
            ' are kept only when a matching row exists in [ECF Log].
            sSQL &= "	    ECFs, [ECF Log] c, [ECF Item Log] L LEFT OUTER JOIN "
            ' Items match stock by product code and store. An item with several matching stock
            ' rows repeats once per row, and only the DISTINCT removes repeats that are identical.
            sSQL &= "	    	[Estoque] E ON L.[Código Item] = E.[Código Produto] AND L.[Nº Loja] = E.[Loja] "
            sSQL &= "	    LEFT OUTER JOIN "
            ' Zero rates never join, so items with rate 0 always take the defaults above.
            sSQL &= "	    	[ECF Aliquotas] A ON L.[Aliquota] = A.[Valor] AND [Valor] <> 0 "
            sSQL &= "    WHERE "
            ' ECFs is tied to the item row by number, box and serial.
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            ' c is matched on serial, box and store only, not on COO or date. The Cancelado test
            ' is therefore met whenever any receipt of that printer, box and store has 'N'.
            sSQL &= "        AND c.[Nº Serie ECF] = l.[Nº Serie ECF]"
            sSQL &= "        AND c.[Nº Caixa] = l.[Nº Caixa]"
            sSQL &= "        AND c.[Nº Loja] = l.[Nº Loja]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            ' The item table itself is filtered by printer, box, period, store and fiscal flag,
            ' the same rules applied to receipts in R04.
            sSQL &= "	    AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND L.[Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND L.[Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND L.[Data Movimento] IS NOT NULL "
            ' Only items of fiscal receipts, by the item row's own fiscal flag.
            sSQL &= "        AND L.[Cupom Fiscal] = 1 "
            ' Items are kept only when joined with receipt rows whose Cancelado is 'N'.
            sSQL &= "        AND c.[Cancelado] = 'N'"
            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            ' Serial filter on ECFs, carried over to the items by the join above.
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)
            sSQL &= "    UNION ALL "
            sSQL &= "    SELECT "
            sSQL &= "	    L.[COO], "
            sSQL &= "	    L.[CCF], "
            sSQL &= "	    L.[Numero Item], "
            sSQL &= "	    L.[Código Item], "
            sSQL &= "	    L.[Nome Item], "
            sSQL &= "	    L.[Quantidade], "
            sSQL &= "	    L.[Unidade], "
            sSQL &= "	    L.[Valor Unitario], "
            sSQL &= "	    L.[Desconto], "
            sSQL &= "	    L.[Acrescimo], "
            sSQL &= "	    L.[Valor Liquido], "
            sSQL &= "	    L.[Aliquota], "
            sSQL &= "	    L.[Tributo], "
            sSQL &= "	    IsNull(A.[Indice], 1) as [Indice TP], "
            sSQL &= "	    IsNull(A.[Tipo], L.[Tributo]) as [Tipo TP], "
            sSQL &= "	    L.[Cancelado], "
            sSQL &= "	    L.[Quantidade Cancelada], "
            sSQL &= "	    L.[Valor Cancelado], "
            sSQL &= "	    L.[Cancelamento Acrescimo], "
            sSQL &= "	    ISNULL(E.[IAT],'') as IAT, "
            sSQL &= "	    ISNULL(E.[IPPT],'') as IPPT, "
            sSQL &= "	    L.[Decimal Quantidade], "
            sSQL &= "	    L.[Decimal Valor], "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            sSQL &= "	        REPLACE(ECFs.[MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            ECFs.[MODELO ECF] "
            sSQL &= "        END	AS [MODELO ECF], "

            sSQL &= "	    L.[Data Movimento], "
            sSQL &= "	    L.[Nº Serie ECF] "
            sSQL &= "    FROM "
            ' Second branch. Only the item table changes, to [ECF Item Log Local]. Stock, rates
            ' and c stay the same.
            sSQL &= "	    ECFs, [ECF Log] c, [ECF Item Log Local] L LEFT OUTER JOIN "
            sSQL &= "	    	[Estoque] E ON L.[Código Item] = E.[Código Produto] AND L.[Nº Loja] = E.[Loja] "
            sSQL &= "	    LEFT OUTER JOIN "
            sSQL &= "	    	[ECF Aliquotas] A ON L.[Aliquota] = A.[Valor] AND [Valor] <> 0 "
            sSQL &= "    WHERE "
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND c.[Nº Serie ECF] = l.[Nº Serie ECF]"
            sSQL &= "        AND c.[Nº Caixa] = l.[Nº Caixa]"
            sSQL &= "        AND c.[Nº Loja] = l.[Nº Loja]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            sSQL &= "	    AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND L.[Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND L.[Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND L.[Data Movimento] IS NOT NULL "
            sSQL &= "        AND L.[Cupom Fiscal] = 1 "
            sSQL &= "        AND c.[Cancelado] = 'N'"
            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' The DISTINCT in the outer SELECT applies to this whole derived table, so identical
            ' rows from the two branches also collapse.
            sSQL &= ") AS TMP "

            ' Items are ordered by date, CCF and item number, so lines of the same receipt
            ' stay together and in item order within each side of the merge.
            sSQL &= "ORDER BY "
            sSQL &= "	TMP.[Data Movimento], "
            sSQL &= "	TMP.[CCF], "
            ' Item number is the last sort key, so items appear in printing order within a
            ' receipt.
            sSQL &= "	TMP.[Numero Item]"

            dsR05 = New Data.DataSet
            ' Local item rows.
            dsR05 = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            If flVendaBD Then
                ' Remote item rows from the same SQL.
                dsR05a = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                ' As in R04, remote rows are appended to the local ones, then a distinct
                ' pass drops repeats.
                dsR05.Tables(0).Merge(dsR05a.Tables(0))
                ' Same deduplication as R04, now on item rows.
                RemoveLinhasRepetidas(dsR05.Tables(0))
            End If

            ' One R05 line per item row left. A cancelled item still writes its line.
            For i = 0 To dsR05.Tables(0).Rows.Count - 1

                '-----------------Inicio----------------------------------------------------
                r05_tipoEcf = StringFormatoPAF("R05", "Tipo", "R05", 3) '3
                r05_num_fabricacao = StringFormatoPAF("R05", "Número de Fabricação", dsR05.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                r05_mf_adicional = StringFormatoPAF("R05", "MF Adicional", " ", 1) '1
                r05_modelo_ecf = StringFormatoPAF("R05", "Modelo do ECF", dsR05.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                r05_num_usuario = NumeroFormatoPAF("R05", "Número do Usuário", 1, 2, False, 2) ''2
                ' COO then CCF, the reverse of R04's order.
                r05_coo = NumeroFormatoPAF("R05", "COO", dsR05.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                r05_ccf = NumeroFormatoPAF("R05", "CCF,CVC,CBP", dsR05.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                ' Item number, 3 digits.
                r05_num_item = NumeroFormatoPAF("R05", "Número do Item", dsR05.Tables(0).Rows(i).Item("Numero Item"), 3, False, 2) ''3
                ' Product code as text, 14 wide.
                r05_cod_prod = StringFormatoPAF("R05", "Código do Produto", dsR05.Tables(0).Rows(i).Item("Código Item"), 14) '14
                ' Item name as stored, cut or padded to 100 characters.
                r05_desc_prod = StringFormatoPAF("R05", "Descrição do Produto", dsR05.Tables(0).Rows(i).Item("Nome Item"), 100) ''100
                ' Quantity goes through QuantidadeFormatoPAF, 7 wide, and not through
                ' NumeroFormatoPAF like the money fields.
                r05_qtde_prod = QuantidadeFormatoPAF("R05", "Quantidade", dsR05.Tables(0).Rows(i).Item("Quantidade"), 7, True)
                ' PrimeiroDigitoUP is applied to the unit before it is padded to 3.
                r05_unidade_prod = StringFormatoPAF("R05", "Unidade", PrimeiroDigitoUP(dsR05.Tables(0).Rows(i).Item("Unidade")), 3) '3
                ' Unit price, 8 wide with 2 decimals.
                r05_preco = NumeroFormatoPAF("R05", "Preço", dsR05.Tables(0).Rows(i).Item("Valor Unitario"), 8, True, 2) ''8
                ' The item discount and surcharge are always written as 0. The row's
                ' "Desconto" and "Acrescimo" columns are selected but not used.
                r05_desc_item = NumeroFormatoPAF("R05", "Desconto no Item", 0, 8, True, 2) ''8
                ' Surcharge per item, fixed at 0 like the discount.
                r05_acresc_item = NumeroFormatoPAF("R05", "Acréscimo no Item", 0, 8, True, 2) ''8
                ' Net value as stored, 14 wide with 2 decimals.
                r05_valor_liq = NumeroFormatoPAF("R05", "Valor Líquido", dsR05.Tables(0).Rows(i).Item("Valor Liquido"), 14, True, 2) ''14

                ' A cancelled item ("S" in any case) gets the fixed totalizer "CAN-T". Any
                ' other value goes through SumaryFormatoPAF with the item's tax data.
                If dsR05.Tables(0).Rows(i).Item("Cancelado").ToString.ToUpper = "S" Then
                    ' Upper-casing happens only in the test. For example, a stored "s" selects
                    ' "CAN-T" here, while the Cancelado field below is formatted from the stored
                    ' "s".
                    r05_tot_parcial = StringFormatoPAF("R05", "Totalizador Parcial", "CAN-T", 7) '7
                Else
                    ' SumaryFormatoPAF receives Tributo, Aliquota, the index and type from the
                    ' rate join or their defaults, width 7 and the flag "N".
                    r05_tot_parcial = SumaryFormatoPAF("R05", "Totalizador Parcial", dsR05.Tables(0).Rows(i).Item("Tributo"), dsR05.Tables(0).Rows(i).Item("Aliquota"), dsR05.Tables(0).Rows(i).Item("Indice TP"), dsR05.Tables(0).Rows(i).Item("Tipo TP"), 7, "N") '7
                End If

                ' The indicator is the stored Cancelado value, 1 character.
                r05_cancelado = StringFormatoPAF("R05", "Cancelado", dsR05.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                ' The cancelled quantity and cancelled value are always written as 0, whatever
                ' the row holds. Only the surcharge cancellation comes from the data.
                r05_qtde_cancel = QuantidadeFormatoPAF("R05", "Quantidade Cancelada", 0, 7, True)
                ' Fixed 0, 13 wide. The quantity on the line above uses QuantidadeFormatoPAF with
                ' width 7 for its fixed 0.
                r05_val_cancel = NumeroFormatoPAF("R05", "Valor Cancelado", 0, 13, True, 2) ''13
                ' The surcharge cancellation is the only cancellation amount read from the row.
                r05_cancel_acresc_item = NumeroFormatoPAF("R05", "Cancelamento Acrescimo", dsR05.Tables(0).Rows(i).Item("Cancelamento Acrescimo"), 13, True, 2) ''13

                ' IAT and IPPT come from the stock join, so an item with no stock row gets an
                ' empty value padded to 1.
                r05_iat = StringFormatoPAF("R05", "IAT", dsR05.Tables(0).Rows(i).Item("IAT"), 1) '1
                r05_ippt = StringFormatoPAF("R05", "IPPT", dsR05.Tables(0).Rows(i).Item("IPPT"), 1) '1
                ' The decimal places for quantity and value each fill a 1-digit field, so
                ' values above 9 do not fit their width.
                r05_casas_dec_qtd = NumeroFormatoPAF("R05", "Casas Decimais Quantidade", dsR05.Tables(0).Rows(i).Item("Decimal Quantidade"), 1, False, 2) ''1
                ' The widths passed for an R05 line add up to 268 characters before vbCrLf.
                r05_casas_dec_val = NumeroFormatoPAF("R05", "Casas Decimais Valor", dsR05.Tables(0).Rows(i).Item("Decimal Valor"), 1, False, 2) & vbCrLf ''1+2

                ' The R05 layout is fixed by this concatenation order.
                sbR05 &= r05_tipoEcf & r05_num_fabricacao & r05_mf_adicional & r05_modelo_ecf & r05_num_usuario & r05_coo & r05_ccf & r05_num_item & r05_cod_prod & r05_desc_prod & r05_qtde_prod & r05_unidade_prod & r05_preco & r05_desc_item & r05_acresc_item & r05_valor_liq & r05_tot_parcial & r05_cancelado & r05_qtde_cancel & r05_val_cancel & r05_cancel_acresc_item & r05_iat & r05_ippt & r05_casas_dec_qtd & r05_casas_dec_val
            Next

            ' dsR05 is released here, after its rows have been written.
            If Not ZeraConsulta(dsR05) Then
                ArquivoVendaECF = False
                Exit Function
            End If

            '----------------------------------------------------------------------------------------------------------
            '-----------------fim--R05------------------------------------
            '----------------------------------------------------------------------------------------------------------

            ''----------------------------------------------------------------------------------------------------------
            ''-----------------Inicio---R06------------------------------------
            ''----------------------------------------------------------------------------------------------------------
            sSQL = "SELECT * FROM ("


            ' R06 reads non-fiscal documents from [ECF Log] and [ECF Log Local] with the same
            ' printer, box, store and period filters as R04.
            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            sSQL &= "	        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            [MODELO ECF] "
            ' Same computed model rule, replacing the stored name in the output.
            sSQL &= "        END	AS [MODELO ECF], "

            ' GNF, GRG, CDC, "Simbolo Referente" and "Data/Hora Emissao" are read by name from
            ' these log columns.
            sSQL &= "        L.* "
            sSQL &= "    FROM "
            ' Same pairing of ECFs with the log table as in R04.
            sSQL &= "	    ECFs, [ECF Log] L "
            sSQL &= "    WHERE "
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            ' Same printer, box, period and store filters as R04.
            sSQL &= "        AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            ' R06 takes non-fiscal documents only: [Cupom Fiscal], [PED] and [CNFM] must all
            ' be 0.
            sSQL &= "        AND [Cupom Fiscal] = 0 "
            ' Along with the zero fiscal flag, PED and CNFM must also be 0 for a row to count as
            ' an R06 document.
            sSQL &= "        AND [PED] = 0 "
            sSQL &= "        AND [CNFM] = 0 "

            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)
            ' Second branch over [ECF Log Local] with the same filters.
            sSQL &= "    UNION ALL "

            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            sSQL &= "	        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            [MODELO ECF] "
            sSQL &= "        END	AS [MODELO ECF], "

            sSQL &= "        L.* "
            sSQL &= "    FROM "
            sSQL &= "	    ECFs, [ECF Log Local] L "
            sSQL &= "    WHERE "
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            sSQL &= "        AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            sSQL &= "        AND [Cupom Fiscal] = 0 "
            sSQL &= "        AND [PED] = 0 "
            sSQL &= "        AND [CNFM] = 0 "
            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' Derived table named TMP, sorted once below.
            sSQL &= ") AS TMP "

            sSQL &= "ORDER BY "
            sSQL &= "	TMP.[Data Movimento], "
            ' Documents ordered by date and COO, the same keys as R04.
            sSQL &= "	TMP.[COO]"

            dsR06 = New Data.DataSet
            ' Local document rows.
            dsR06 = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            If flVendaBD Then
                dsR06a = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                ' Remote rows are appended to the local table before the distinct pass.
                dsR06.Tables(0).Merge(dsR06a.Tables(0))
                ' Drops documents read from both databases.
                RemoveLinhasRepetidas(dsR06.Tables(0))
            End If

            ' Rows whose Simbolo Referente is "NC" (any case) produce no R06 line but still
            ' count toward ZeraConsulta below.
            For i = 0 To dsR06.Tables(0).Rows.Count - 1
                '-----------------Inicio----R06-----------------------------------------------------

                If dsR06.Tables(0).Rows(i).Item("Simbolo Referente").ToString.ToUpper <> "NC" Then
                    ' The R06 header repeats the pattern of the other records: type, serial,
                    ' space, model and user number.
                    r06_tipoEcf = StringFormatoPAF("R06", "Tipo", "R06", 3) '3
                    r06_num_fabricacao = StringFormatoPAF("R06", "Número de Fabricação", dsR06.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r06_mf_adicional = StringFormatoPAF("R06", "MF Adicional", " ", 1) '1
                    r06_modelo_ecf = StringFormatoPAF("R06", "Modelo do ECF", dsR06.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    ' Fixed 1 as in R04, R05 and R07.
                    r06_num_usuario = NumeroFormatoPAF("R06", "Número do Usuário", 1, 2, False, 2) ''2
                    r06_coo = NumeroFormatoPAF("R06", "COO", dsR06.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    ' GNF and GRG are 6 digits. CDC on the line below is 4.
                    r06_gnf = NumeroFormatoPAF("R06", "GNF", dsR06.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r06_grg = NumeroFormatoPAF("R06", "GRG", dsR06.Tables(0).Rows(i).Item("GRG"), 6, False, 2) '6
                    r06_cdc = NumeroFormatoPAF("R06", "CDC", dsR06.Tables(0).Rows(i).Item("CDC"), 4, False, 2) '4
                    ' The document symbol is cut or padded to 2 characters.
                    r06_tipo_documento = StringFormatoPAF("R06", "Símbolo Referente", dsR06.Tables(0).Rows(i).Item("Simbolo Referente"), 2) '2
                    ' CDate2 with False, as in R04, before PeriodoFormatoPAF.
                    r06_data_final_emissao = PeriodoFormatoPAF("R06", "Data Final de Emissão", CDate2(dsR06.Tables(0).Rows(i).Item("Data/Hora Emissao"), False), False) '8
                    ' Date and time both come from "Data/Hora Emissao", so the final-emission
                    ' fields describe the document's own timestamp.
                    r06_hora_final_emissao = TempoFormatoPAF("R06", "Hora Final de Emissão", CHora2(dsR06.Tables(0).Rows(i).Item("Data/Hora Emissao")), False) & vbCrLf '6

                    ' The R06 layout is fixed by this concatenation.
                    sbR06 &= r06_tipoEcf & r06_num_fabricacao & r06_mf_adicional & r06_modelo_ecf & r06_num_usuario &
                        r06_coo & r06_gnf & r06_grg & r06_cdc & r06_tipo_documento & r06_data_final_emissao & r06_hora_final_emissao
                End If
            Next

            ' dsR06 is released whether or not any line was written.
            If Not ZeraConsulta(dsR06) Then
                ArquivoVendaECF = False
                Exit Function
            End If

            '----------------------------------------------------------------------------------------------------------
            '-----------------fim--R06------------------------------------
            '----------------------------------------------------------------------------------------------------------

            '----------------------------------------------------------------------------------------------------------
            '-----------------Inicio---R07 -------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------

            If ReadConfig("ECF", "Pendura", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                ' Only the exact value "1" gives "Pendura". Anything else, including a missing
                ' key, labels the Assinada amount as "Assinada" in R07.
                nPendura = "Pendura"
            Else
                ' Default label when the INI value is not "1".
                nPendura = "Assinada"
            End If

            ' R07 reads payment amounts from the same two log tables.
            sSQL = "SELECT * FROM ("


            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            ' Same computed model rule as the other log queries.
            sSQL &= "	        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            [MODELO ECF] "
            sSQL &= "        END	AS [MODELO ECF], "

            ' The payment columns Dinheiro to Cortesia, plus Suprimento and Total Documento, come
            ' from these log columns.
            sSQL &= "        L.* "
            sSQL &= "    FROM "
            sSQL &= "	    ECFs, [ECF Log] L "
            sSQL &= "    WHERE "
            ' Same printer, box, period and store filters as R04 and R06.
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            sSQL &= "        AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            ' Rows flagged as supply are left out of R07, so only fiscal receipts and
            ' documents with symbol 'CN' are read.
            sSQL &= "        AND L.[Suprimento] = 0"
            ' 'CN' documents are included here even though they are not fiscal receipts.
            sSQL &= "        AND ([Cupom Fiscal] = 1 OR [Simbolo Referente] = 'CN') "

            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            ' Serial filter, as in every other query.
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)

            ' Second branch over [ECF Log Local] with the same filters.
            sSQL &= "    UNION ALL "

            sSQL &= "    SELECT "

            '-----FLVALIDAPAFECF-----
            sSQL &= "        CASE WHEN L.[FLVALIDAPAFECF] = '?' THEN "
            sSQL &= "	        REPLACE([MODELO ECF],' ','?') + REPLICATE('?',20) "
            sSQL &= "        ELSE "
            sSQL &= "            [MODELO ECF] "
            sSQL &= "        END	AS [MODELO ECF], "

            sSQL &= "        L.* "
            sSQL &= "    FROM "
            sSQL &= "	    ECFs, [ECF Log Local] L"
            sSQL &= "    WHERE "
            sSQL &= "        ECFs.[Numero ECF] = L.[Nº ECF]"
            sSQL &= "        AND ECFs.[Nº Caixa] = L.[Nº Caixa]"
            sSQL &= "        AND L.[Nº ECF] = " & C_numCampo(Val(numECF), False)
            sSQL &= "        AND L.[Nº Caixa] = " & C_strCampo(numCaixa, False, 1, False)
            sSQL &= "        AND [Data Movimento] BETWEEN " & C_dateCampo(dayOne) & " AND " & C_dateCampo(dayTwo)
            sSQL &= "        AND [Nº Loja] = " & C_numCampo(loja, False)
            sSQL &= "        AND [Data Movimento] IS NOT NULL "
            ' The local branch applies the same supply and document conditions as the first
            ' branch.
            sSQL &= "        AND L.[Suprimento] = 0"
            sSQL &= "        AND ([Cupom Fiscal] = 1 OR [Simbolo Referente] = 'CN') "
            sSQL &= "        AND ECFs.[Serie ECF]=L.[Nº serie ecf]"
            sSQL &= "        AND ECFs.[Serie ECF]= " & C_strCampo(numSerie, False, 1, False)
            ' Derived table named TMP, sorted once below.
            sSQL &= ") AS TMP "

            sSQL &= "ORDER BY "
            sSQL &= "	TMP.[Data Movimento], "
            ' Payments follow the receipts' date and COO order.
            sSQL &= "	TMP.[COO]"

            dsR07 = New Data.DataSet

            ' Local payment rows.
            dsR07 = ComCLS.RetornaDataSet(lConn, sSQL, False, True)

            If flVendaBD Then
                ' Remote payment rows.
                dsR07a = ComCLS.RetornaDataSet(rConn, sSQL, False, True)
                dsR07.Tables(0).Merge(dsR07a.Tables(0))
                ' Drops rows read from both databases before the payment lines are built.
                RemoveLinhasRepetidas(dsR07.Tables(0))
            End If

            ' Each row produces up to eight R07 lines, one per nonzero payment column, always
            ' in the order Dinheiro, Cheque, Cartao, Ticket, Contra Vale, Assinada, Cortesia,
            ' then supply. A row with every amount at zero writes nothing.
            For i = 0 To dsR07.Tables(0).Rows.Count - 1

                ' CDbl2 converts the column before the test, and a zero amount skips that
                ' payment type.
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Dinheiro")) <> 0 Then
                    ' Each payment block repeats the full header, so every R07 line stands alone.
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    ' Model read from the computed column of the R07 query.
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    ' R07 carries COO, CCF and GNF, each 6 digits.
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    ' The payment name is a fixed label padded to 15. It is not read from the
                    ' row.
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Dinheiro", 15) '15
                    ' Paid amount from the same column that passed the zero test, 13 wide with 2
                    ' decimals.
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Dinheiro"), 13, True, 2) '13
                    ' The reversal indicator is the stored Cancelado value, 1 character. The value
                    ' written next depends on whether it is exactly "N".
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                    ' Only exactly "N" counts as not reversed and writes 0. Any other value
                    ' writes the full paid amount as reversed. For example, Dinheiro 30.00
                    ' with Cancelado "S" gives paid 30.00 and reversed 30.00.
                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        ' Not reversed: 0, 13 wide.
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        ' Reversed: the same amount as the paid field. For example, a Dinheiro row
                        ' of 20.00 and a Cartao value of 30.00 with Cancelado "N" give two lines,
                        ' 20.00/0 and 30.00/0.
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Dinheiro"), 13, True, 2) & vbCrLf '13+1

                    End If

                    ' The widths passed for an R07 line add up to 106 characters before vbCrLf.
                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' Same block pattern for the cheque column, labelled "Cheque".
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Cheque")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Cheque", 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Cheque"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                    ' The same exact "N" test as in the cash block.
                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Cheque"), 13, True, 2) & vbCrLf '13+1

                    End If
                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' Card payments, labelled "Cartao".
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Cartao")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Cartao", 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Cartao"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1

                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Cartao"), 13, True, 2) & vbCrLf '13+1

                    End If

                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' Ticket payments.
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Ticket")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Ticket", 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Ticket"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Ticket"), 13, True, 2) & vbCrLf '13+1

                    End If
                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' The column is "Contra Vale" with a space. The label written is "Contra-Vale"
                ' with a hyphen.
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Contra Vale")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Contra-Vale", 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Contra Vale"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Contra Vale"), 13, True, 2) & vbCrLf '13+1

                    End If

                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' The Assinada column, written under the label chosen from the INI.
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Assinada")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    ' The label comes from the INI setting read above, while the value always
                    ' comes from the "Assinada" column.
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", nPendura, 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Assinada"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1
                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Assinada"), 13, True, 2) & vbCrLf '13+1

                    End If

                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' Courtesy amounts, labelled "Cortesia", the last payment column.
                If CDbl2(dsR07.Tables(0).Rows(i).Item("Cortesia")) <> 0 Then
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Cortesia", 15) '15
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Cortesia"), 13, True, 2) '13
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1

                    If dsR07.Tables(0).Rows(i).Item("Cancelado") = "N" Then

                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    Else
                        r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", dsR07.Tables(0).Rows(i).Item("Cortesia"), 13, True, 2) & vbCrLf '13+1

                    End If

                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If

                ' A supply is written as a "Dinheiro" payment using the document total rather
                ' than a payment column. Its reversed value is always 0, whatever Cancelado
                ' holds.
                If CBool2(dsR07.Tables(0).Rows(i).Item("Suprimento")) Then
                    ' Supply lines get the same header fields as the payment lines.
                    r07_tipoEcf = StringFormatoPAF("R07", "Tipo", "R07", 3) '3
                    r07_num_fabricacao = StringFormatoPAF("R07", "Número de Fabricação", dsR07.Tables(0).Rows(i).Item("Nº Serie ECF"), 20) '20
                    r07_mf_adicional = StringFormatoPAF("R07", "MF Adicional", " ", 1) '1
                    r07_modelo_ecf = StringFormatoPAF("R07", "Modelo do ECF", dsR07.Tables(0).Rows(i).Item("MODELO ECF"), 20) '20
                    r07_num_usuario = NumeroFormatoPAF("R07", "Número do Usuário", 1, 2, False, 2) ''2
                    r07_coo = NumeroFormatoPAF("R07", "COO", dsR07.Tables(0).Rows(i).Item("COO"), 6, False, 2) '6
                    r07_ccf = NumeroFormatoPAF("R07", "CCF", dsR07.Tables(0).Rows(i).Item("CCF"), 6, False, 2) '6
                    r07_gnf = NumeroFormatoPAF("R07", "GNF", dsR07.Tables(0).Rows(i).Item("GNF"), 6, False, 2) '6
                    r07_meio_pag = StringFormatoPAF("R07", "Meio de Pagamento", "Dinheiro", 15) '15
                    ' Total Documento, 13 wide with 2 decimals.
                    r07_valor_pag = NumeroFormatoPAF("R07", "Valor Pago", dsR07.Tables(0).Rows(i).Item("Total Documento"), 13, True, 2) '13
                    ' The indicator still shows the stored Cancelado value, even though the
                    ' reversed amount is fixed at 0.
                    r07_cancelado = StringFormatoPAF("R07", "Indicador de Estorno", dsR07.Tables(0).Rows(i).Item("Cancelado"), 1) '1

                    r07_valor_est = NumeroFormatoPAF("R07", "Valor Estornado", 0, 13, True, 2) & vbCrLf '13+1
                    sbR07 &= r07_tipoEcf & r07_num_fabricacao & r07_mf_adicional & r07_modelo_ecf & r07_num_usuario &
                        r07_coo & r07_ccf & r07_gnf & r07_meio_pag & r07_valor_pag & r07_cancelado & r07_valor_est

                End If
            Next

            ' After the payments are read, a ZeraConsulta failure aborts before the file name
            ' is built.
            If Not ZeraConsulta(dsR07) Then
                ArquivoVendaECF = False
                Exit Function
            End If


            ' Cleared before naming, so a missing R01 row leaves empty strings, not values from
            ' the earlier sections.
            marcaecf = ""
            modeloecf = ""
            mdfirmware = ""

            ' The brand, model and firmware for the file name come from the first R01 row. If
            ' R01 found no rows, all three stay empty.
            If dsutils.Tables(0).Rows.Count > 0 Then
                ' Brand, model and firmware are all in the column list kept by the R01 merge, so
                ' they are still filled when a remote connection is used.
                marcaecf = dsutils.Tables(0).Rows(0).Item("Marca ECF")
                ' " FI" is removed from the model before naming.
                modeloecf = Replace(dsutils.Tables(0).Rows(0).Item("Modelo ECF"), " FI", "")
                ' Dots are removed from the firmware version. For example, "01.00.05" becomes
                ' "010005".
                mdfirmware = Replace(dsutils.Tables(0).Rows(0).Item("Versao do SB"), ".", "")
            End If

            ' Without a Z reduction, the file is named after today's date. After a Z, it is
            ' named after dayOne.
            If foiZ = False Then
                ' Name built from brand, serial, today's date through CDate2, firmware and model.
                Path = "C:\Ms\SelleRioNet\PAF\" & ConverteNomePAF(marcaecf, numSerie, CDate2(Now, False), mdfirmware, modeloecf)

            Else
                ' Local to the Z branch. It holds the date text given to ConverteNomePAF.
                Dim dt_wzdv As String

                ' CDate2 with False, the same conversion used for the R01 period.
                dt_wzdv = CDate2(dayOne, False)

                ' If CDate2(dayOne) gives no valid date, the name falls back to today's date
                ' instead of failing.
                If Not IsDate(dt_wzdv) Then
                    ' Today's date replaces dayOne only when IsDate rejects the converted text.
                    dt_wzdv = CDate2(Now, False)
                End If

                ' Same folder and naming function as the other branch. Only the date differs.
                Path = "C:\Ms\SelleRioNet\PAF\" & ConverteNomePAF(marcaecf, numSerie, dt_wzdv, mdfirmware, modeloecf)
            End If

            ' dsutils is released only after the naming values above have been read from it.
            If Not ZeraConsulta(dsutils) Then
                ' A failure here returns False after every record has been built and before the
                ' folder check.
                ArquivoVendaECF = False
                Exit Function
            End If

            ' The PAF folder must exist or be created before writing; otherwise the export
            ' returns False.
            If pathCreate("C:\Ms\SelleRioNet\PAF\") Then
            Else
                ' Nothing is written when the folder cannot be created.
                ArquivoVendaECF = False
                Exit Function
            End If

            ' Its result is not checked, so a failure here does not stop the write.
            ZeraConsulta(dsR02)

            ' Records go to the file in R01 to R07 order. An empty record type adds nothing
            ' between its neighbours.
            sb = sb & sbR01 & sbR02 & sbR03 & sbR04 & sbR05 & sbR06 & sbR07

            ' WriteFileIO is called with False as its third argument. A write failure returns
            ' False before any signing or messages.
            If WriteFileIO(Path, sb, False) = False Then
                ' Returns False with no message, unlike the exception path.
                ArquivoVendaECF = False
                Exit Function
            End If
            ' Signing runs only after the file exists on disk, since it reads the file at
            ' Path.
            strEAD = EmPAF.PAFGeraEAD(Path)

            ' With the "G-ECF" model configured, no message is shown and the method returns
            ' True silently.
            If Configuracoes.Config.Config_Perifericos_Modelo_ECF <> "G-ECF" Then
                ' The signing result is shown only when it returned some text.
                If strEAD <> "" Then
                    ' Shown before the confirmation message.
                    MsgBox(strEAD, MsgBoxStyle.OkOnly)
                End If
                ' Confirmation with the full path, titled with the configured program name.
                MsgBox("O arquivo" & " (" & Path & ") foi gerado !", MsgBoxStyle.Information, Configuracoes.Config.paf_nome)
            End If

            ' This is the only path that returns True, reached after the file is written and
            ' signed.
            Return True
        Catch ex As Exception
            ' After the message box, the function ends with its default return value, False.
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Keeps each distinct row of tabela once, in the order first met: a row read from both the
    ''' local and the remote database is counted once.
    ''' </summary>
    Private Shared Sub RemoveLinhasRepetidas(ByVal tabela As Data.DataTable)
        ' No sort or filter is set on these tables' default views, so ToTable(True) compares every
        ' column of every row.
        Dim distintas As Data.DataTable = tabela.DefaultView.ToTable(True)
        ' Clear drops the rows and keeps the columns, so the distinct rows fit back into the same
        ' schema.
        tabela.Clear()
        ' The table has no primary key, so Merge appends every distinct row instead of matching it
        ' against existing ones.
        tabela.Merge(distintas)
    End Sub

#End Region

#End Region

End Class
