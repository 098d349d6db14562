' Turns sales, stock, payment and mesa-transfer data into PAF-ECF reports and files, and issues
' the reclassification notes for composed products. Each report method queries through cComCLS and
' DBUtil on the connection strings it is given and builds one text block in memory. Only at the
' end does it hand that text to UsarECF.ImprimeRelatorioGerencialECF, or to WriteFileIO followed
' by cSeg.PAFGeraEAD. The payment report first rebuilds the scratch table [Visualiza Meio
' Pagamento] with five inserts and then reads it twice. GeraNfeReclassificacaoProd chains
' DataUltimoMovimento, DataUltimaNFe, the two insumo queries and AtualizaDataUltimaNFe in that
' order.
Imports System.IO
Imports System.Collections.Generic
Imports System.Globalization
Imports BelriTiaECF
Imports ClassesSelleRioNet
Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports ClassesSelleRioNet.Configuracoes
Imports ClassesSelleRioNet.ControleErro
Imports ClassesSelleRioNet.BancoDados.Util
Imports FuncoesAuxiliares
Imports Util
Imports Util.Conversoes.Converters

''' <summary>
''' Builds the PAF-ECF reports and files. Each report is either printed as a gerencial report on the
''' ECF through UsarECF, or written to a fixed file under C:\Ms\Sellerionet and signed with
''' cSeg.PAFGeraEAD. The Boolean functions catch their own exceptions and then return the default
''' False, so False covers both a failed step and an error.
''' </summary>
Public Class claProcessosPAF

    ''' <summary>
    ''' Creates the two helpers every method needs. cComCLS is used without a Nothing check
    ''' throughout, and the report methods print through the UsarECF property, so an object assigned
    ''' to that property replaces the printer helper for later calls.
    ''' </summary>
    Public Sub New()
        cComCLS = New ClasseFuncoesGerais
        cUsarECF = New ClassesFiscais
    End Sub

    ''' <summary>
    ''' Exposes the helper that runs queries, formats PAF fields and logs errors for every method
    ''' here; a value set through it is the one later calls use.
    ''' </summary>
    Public Property ComCLS As ClasseFuncoesGerais
        Get
            Return cComCLS
        End Get
        Set(value As ClasseFuncoesGerais)
            cComCLS = value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the fiscal printing helper; each printed report calls ImprimeRelatorioGerencialECF
    ''' on the object held here.
    ''' </summary>
    Public Property UsarECF As ClassesFiscais
        Get
            Return cUsarECF
        End Get
        Set(value As ClassesFiscais)
            cUsarECF = value
        End Set
    End Property

    Public Property ExibirItensECF As Boolean
        Get
            Return blnExibirItensECF
        End Get
        Set(value As Boolean)
            blnExibirItensECF = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the stock table for store arzLoja as of the day ConfigDiaECF. With ComFile True it
    ''' writes E1, one E2 per product and E9 to TabEstq.txt, signs it and returns True; otherwise it
    ''' prints a 40-column listing as a gerencial report. ConnR holds the stock and sales data and
    ''' ConnL the ECF registry. ProdutosParcial, when not blank, limits the products to a
    ''' comma-separated code list.
    ''' </summary>
    Function TabelaEstoqueECF(ModeloECF As String, CNPJ As String, IE As String, arzLoja As String, Razao As String, ConnR As String _
                              , ComFile As Boolean, UF As String, comTempECF As Boolean, SerieECF As String, ConnL As String _
                              , ConfigDiaECF As String, arzCaixa As String, NumeroECF As String, ProdutosParcial As String) As Boolean
        Dim sExecute As String
        Dim ds As DataSet, ds2 As DataSet
        Dim strTexto As String
        Dim ii As Integer
        Dim dtDataHoraConfig As Date
        Dim Marca As String
        Dim Modelo As String
        ' Starts empty so that the fallback below puts the plain Razao in the E1 record unless the
        ' PAFECF_BLOCOVII flag asks for the masked form.
        Dim txtNaoExiste As String = ""
        Dim N1 As String
        Dim N9 As String
        Dim QtdRegistroTipoE2 As Integer
        Dim LinhasE2 As String
        Dim Assinatura As String
        Try
            sExecute = "Select Estoque from PAFECF_BLOCOVII"
            ds = New DataSet
            ds = cComCLS.RetornaDataSet(ConnR, sExecute, False, True)
            ' When the first row of PAFECF_BLOCOVII has Estoque equal to "?", the company name is
            ' masked: spaces become "?", 50 more "?" are appended and the result is cut to 50
            ' characters. For Razao "AB C" that gives "AB?C" followed by 46 "?". An empty table, a
            ' null value or any other value keeps Razao.
            If ds.Tables(0).Rows.Count <> 0 Then
                If Not IsDBNull(ds.Tables(0).Rows(0)("Estoque")) Then
                    If ds.Tables(0).Rows(0)("Estoque") = "?" Then
                        txtNaoExiste = Replace(Razao, " ", "?") + New String("?"c, 50)
                        txtNaoExiste = Microsoft.VisualBasic.Left(txtNaoExiste, 50)
                    End If
                End If
            End If
            ' Trim treats an empty or unset value as blank, so every path that did not mask the
            ' name ends here with the raw Razao; a masked name is never blank because it contains
            ' "?".
            If Trim(txtNaoExiste) = "" Then txtNaoExiste = Razao
            ' Reads make, model and stock date from the ECF registry on ConnL. The two tables are
            ' listed without a join condition and the newest [Data/Hora Estoque] comes first, so
            ' only row 0 is used.
            sExecute = "Select  "
            sExecute += " [Marca ECF], "
            sExecute += " [Modelo ECF], "
            sExecute += " [Tipo ECF], "
            sExecute += " E.FLVALIDAPAFECF, "
            sExecute += " [Data/Hora Estoque] "
            sExecute += " from "
            sExecute += " ECFs E, CAD_PAFECF P"
            sExecute += " Order by [Data/Hora Estoque] Desc"
            ds2 = New DataSet
            ds2 = cComCLS.RetornaDataSet(ConnL, sExecute, False, True)
            If ds2.Tables(0).Rows.Count > 0 Then
                Marca = ds2.Tables(0).Rows(0)("Marca ECF")
                Modelo = ds2.Tables(0).Rows(0)("Modelo ECF")
                ' A null stock date leaves dtDataHoraConfig at the default value of Date, which
                ' then goes into the E1 date and time fields.
                If Not IsDBNull(ds2.Tables(0).Rows(0)("Data/Hora Estoque")) Then
                    dtDataHoraConfig = ds2.Tables(0).Rows(0)("Data/Hora Estoque")
                End If
                ' The "?" flag on FLVALIDAPAFECF masks the model the same way as the name above,
                ' but here the padded value is not cut; it is handed to the formatter with width
                ' 20 below.
                If Not IsDBNull(ds2.Tables(0).Rows(0)("FLVALIDAPAFECF")) Then
                    If ds2.Tables(0).Rows(0)("FLVALIDAPAFECF") = "?" Then
                        Modelo = Replace(Modelo, " ", "?") + New String("?"c, 20)
                    End If
                End If
            Else
                ' With no ECF row the model becomes 20 "?" characters, the stock date becomes the
                ' current time and Marca stays unset.
                Modelo = New String("?"c, 20)
                dtDataHoraConfig = Now
            End If
            ii = 0
            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If
            ' Lists every product of the store with the quantity sold on ConfigDiaECF, taken from
            ' the sales view. Quantity is split into a magnitude and a sign: a view quantity of -4
            ' gives ESTOQUE 4 and SINAL '-', and a missing view row gives 0 and '+'. The unit is
            ' masked like the name when the product's FLVALIDAPAFECF is "?".
            sExecute = "SELECT"
            sExecute += "    E.[CÓDIGO PRODUTO], "
            sExecute += "	E.[NOME PRODUTO],        "
            sExecute += "	Abs(ISNULL(V.[quantidade],0)) AS [ESTOQUE],"
            sExecute += "	E.[PREÇO VENDA], "
            sExecute += "	E.[IMPOSTO], "
            sExecute += "	E.[TRIBUTO], "
            sExecute += "	CASE WHEN E.[FLVALIDAPAFECF] = '?' THEN"
            sExecute += "		REPLACE([UNIDADE],' ','?') + REPLICATE('?',6)"
            sExecute += "	ELSE"
            sExecute += "	    E.[UNIDADE]"
            sExecute += "	END	AS [UNIDADE],"
            sExecute += "	CASE WHEN (ISNULL(V.[QUANTIDADE], 0)) >= 0 THEN"
            sExecute += "		'+' "
            sExecute += "	ELSE "
            sExecute += "		'-'"
            sExecute += "	END AS [SINAL] "
            sExecute += "FROM "
            sExecute += "	[ESTOQUE] E "
            sExecute += "	LEFT OUTER JOIN [VISUALIZA PRODUTOS VENDIDOS ESTOQUE] V "
            sExecute += "	ON V.LOJA = E.LOJA "
            sExecute += "	AND V.[CÓDIGO PRODUTO] = E.[CÓDIGO PRODUTO] "
            ' The date test sits in WHERE after the outer join. A product keeps its row when the
            ' view has a row for ConfigDiaECF or no row at all; a product whose view rows are all
            ' for other dates matches neither test and is left out.
            sExecute += "WHERE (V.[Data Movimento] = " & C_dateCampo(ConfigDiaECF) & " OR V.[DATA MOVIMENTO] IS NULL )"
            ' ListaCodigosProduto rebuilds the list from numeric codes only. If none survive it
            ' returns NULL, and IN (NULL) selects no product, so a non-blank list made only of
            ' invalid codes yields an empty table.
            If Trim(ProdutosParcial) <> "" Then
                sExecute += "AND E.[Código Produto] in (" & ListaCodigosProduto(ProdutosParcial) & ") "
            End If
            sExecute += "	AND E.LOJA = " & C_numCampo(arzLoja, False)
            ' V.[QUANTIDADE] is in the grouping, so one product can appear on several lines when
            ' the view holds different quantities for it on that day.
            sExecute += "GROUP BY"
            sExecute += "	E.[CÓDIGO PRODUTO], "
            sExecute += "	E.[NOME PRODUTO], "
            sExecute += "	V.[QUANTIDADE], "
            sExecute += "	E.[PREÇO VENDA], "
            sExecute += "	E.[IMPOSTO], "
            sExecute += "	E.[TRIBUTO], "
            sExecute += "	E.[UNIDADE], "
            sExecute += "	E.[FLVALIDAPAFECF] "
            sExecute += "ORDER BY"
            sExecute += "	E.[CÓDIGO PRODUTO]  "
            ' ds still holds the PAFECF_BLOCOVII result, so it goes through ZeraConsulta before it
            ' is refilled with the stock rows; failure of either call ends with False.
            If Not cComCLS.ZeraConsulta(ds) Then
                Return False
            End If
            If Not cComCLS.RetornaConsulta(ds, ConnR, sExecute, False, True) Then
                Return False
            End If
            ' Counts E2 records for the E9 trailer; it ends equal to the number of product rows.
            QtdRegistroTipoE2 = 0
            If ComFile Then
                ' N1 and N9 are what TextoLimpoPAF returns for IE and CNPJ; they are reused by the
                ' E1 record, by every E2 and by the E9.
                N1 = cComCLS.TextoLimpoPAF(IE, True)
                N9 = cComCLS.TextoLimpoPAF(CNPJ, False)
                ' E1 header: type, CNPJ, state and municipal registrations, the name chosen above,
                ' serial number, ECF type, make, model, and the stock date and time, each passed
                ' to the PAF formatters with the width given. The municipal registration is read
                ' from the IM key of the local ini file.
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Tipo Registro", "E1", 2)
                LinhasE2 += cComCLS.NumeroFormatoPAF("E1", "CNPJ", N9, 14, False, 2)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Inscricao Estadual", N1, 14)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Inscricao Municipal", cComCLS.TextoLimpoPAF(cComCLS.ReadConfig("Dados do Cliente", "IM", "", "C:\ms\sellerionet\sellerionet.ini"), False), 14)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Razao Social", txtNaoExiste, 50)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Número de Fabricação", SerieECF, 20)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "MF Adicional", " ", 1)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Tipo de ECF", "ECF-IF", 7)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Marca do ECF", Marca, 20)
                LinhasE2 += cComCLS.StringFormatoPAF("E1", "Modelo do ECF", Modelo, 20)
                LinhasE2 += cComCLS.PeriodoFormatoPAF("E1", "Data do estoque", Conversoes.Converters.C_Date(dtDataHoraConfig, False), True)
                LinhasE2 += cComCLS.TempoFormatoPAF("E1", "Hora do estoque", CHora2(dtDataHoraConfig), True)
                ' Each record ends with CRLF except the E9 trailer, which is the last text in the
                ' file.
                LinhasE2 += vbCrLf
                ' One E2 per product row, in the code order of the query. The quantity goes out
                ' through NumeroFormatoPAF with width 9, and its sign travels separately in the
                ' one-character Sinal field.
                For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                    LinhasE2 += cComCLS.StringFormatoPAF("E2", "Tipo Registro", "E2", 2)
                    LinhasE2 += cComCLS.NumeroFormatoPAF("E2", "CNPJ", N9, 14, False, 2)
                    LinhasE2 += cComCLS.StringFormatoPAF("E2", "Código", ds.Tables(0).Rows(ii)("Código Produto"), 14)
                    LinhasE2 += cComCLS.StringFormatoPAF("E2", "Descrição", Trim(ds.Tables(0).Rows(ii)("Nome Produto")), 50)
                    LinhasE2 += cComCLS.StringFormatoPAF("E2", "Unidade", Trim(ds.Tables(0).Rows(ii)("Unidade")), 6)
                    LinhasE2 += cComCLS.StringFormatoPAF("E2", "Sinal", Trim(ds.Tables(0).Rows(ii)("Sinal")), 1)
                    LinhasE2 += cComCLS.NumeroFormatoPAF("E2", "Quantidade em Estoque", Trim(ds.Tables(0).Rows(ii)("Estoque")), 9, True, 3)
                    LinhasE2 += vbCrLf
                    QtdRegistroTipoE2 = QtdRegistroTipoE2 + 1
                Next
                LinhasE2 += cComCLS.StringFormatoPAF("E9", "Tipo Registro", "E9", 2)
                LinhasE2 += cComCLS.NumeroFormatoPAF("E9", "CNPJ", N9, 14, False, 2)
                LinhasE2 += cComCLS.StringFormatoPAF("E9", "Inscricao Estadual", N1, 14)
                ' Trailer count: with 3 product rows the E9 carries 3 in a 6-wide numeric field.
                LinhasE2 += cComCLS.NumeroFormatoPAF("E9", "Total de Registros E2", QtdRegistroTipoE2, 6, False, 2)

                ' A failed write returns False before PAFGeraEAD is reached, so the signing step
                ' runs only after a successful write.
                If Not cComCLS.WriteFileIO("C:\Ms\Sellerionet\TabEstq.txt", LinhasE2, True) Then
                    Return False
                End If
                ' A non-empty string returned by PAFGeraEAD is shown in a message box, yet the
                ' function still sets True, shows the success message and exits.
                Assinatura = cSeg.PAFGeraEAD("C:\Ms\Sellerionet\TabEstq.txt")
                If Assinatura <> "" Then
                    MsgBox(Assinatura)
                End If
                TabelaEstoqueECF = True
                MsgBox("O arquivo (C:\Ms\Sellerionet\TabEstq.txt) foi gerado !", MsgBoxStyle.Information, "PAF-ECF")
                Exit Function
            End If
            ' Printed variant: a 40-column header block, then one line per product.
            strTexto += Space(1) & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += "     LISTAGEM DE PRODUTOS E ESTOQUE     " & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += "CODIGO DESCRICAO         ESTOQUE   ST   " & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += Space(1) & vbCrLf
            For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                ' Each line is code and name passed to C_fixoCampo with width 22, two spaces, the
                ' formatted stock with width 8, a space, then Tributo and Imposto as 00.00 with a
                ' percent sign; Tributo T and Imposto 7 give T07.00%. The sign column is not
                ' printed, so a negative balance shows as its magnitude.
                strTexto += (C_fixoCampo(ds.Tables(0).Rows(ii)("Código Produto") & Space(1) & ds.Tables(0).Rows(ii)("Nome Produto"), 22, 1) & Space(2) & _
                             C_fixoCampo(cComCLS.FormataPreco(ds.Tables(0).Rows(ii)("Estoque")), 8, 3)) & Space(1) & _
                             ds.Tables(0).Rows(ii)("Tributo") & CDbl2(ds.Tables(0).Rows(ii)("Imposto")).ToString("00.00") & "%" & vbCrLf
            Next
            ' Both branches append the same blank line, so the text always ends with one.
            If strTexto <> "" Then
                strTexto += Space(1) & vbCrLf
            Else
                strTexto += Space(1) & vbCrLf
            End If
            ' Prints under the Gerenciais title with the cashier, store and ECF number passed in;
            ' a printer failure returns False without the success message.
            If Not UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "Gerenciais", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                Return False
            End If
            MsgBox("Tabela de estoque impresso no ECF !", MsgBoxStyle.Information, "PAF-ECF")
            Return True
        Catch ex As Exception
            ' The error is logged and the function returns its default False.
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Builds the product and tax table for store arzLoja. With ComFile True it writes P1, one P2
    ''' per product and P9 to TabProd.txt and signs it; otherwise it prints a 40-column price
    ''' listing. Unlike the stock table, both queries run on Config.ConexaoDados, and ConnL is used
    ''' only for printing.
    ''' </summary>
    Function TabelaProdutoECF(ModeloECF As String, CNPJ As String, IE As String, arzLoja As String, Razao As String, ComFile As Boolean, UF As String _
                              , comTempECF As Boolean, SerieECF As String, ConnL As String _
                              , ConfigDiaECF As String, arzCaixa As String, NumeroECF As String) As Boolean
        Dim sExecute As String
        Dim ds As DataSet
        Dim strTexto As String
        Dim ii As Integer
        Dim txtNaoExiste As String
        Dim N1 As String
        Dim N9 As String
        Dim QtdRegistroTipoP2 As Integer
        Dim Assinatura As String
        Try
            sExecute = "Select Estoque from PAFECF_BLOCOVII"
            ds = New DataSet
            ds = cComCLS.RetornaDataSet(Config.ConexaoDados, sExecute, False, True)
            ' Same name masking as the stock table: when PAFECF_BLOCOVII.Estoque is "?", spaces
            ' become "?" and the name is padded with "?" and cut to 50 characters.
            If ds.Tables(0).Rows.Count <> 0 Then
                If Not IsDBNull(ds.Tables(0).Rows(0)("Estoque")) Then
                    If ds.Tables(0).Rows(0)("Estoque") = "?" Then
                        txtNaoExiste = Replace(Razao, " ", "?") + New String("?"c, 50)
                        txtNaoExiste = Microsoft.VisualBasic.Left(txtNaoExiste, 50)
                    End If
                End If
            End If
            ' txtNaoExiste has no initial value here. Trim of an unset string gives an empty
            ' string, so a run without masking falls back to Razao.
            If Trim(txtNaoExiste) = "" Then txtNaoExiste = Razao
            ' Selects the store's products in code order with unit (masked when FLVALIDAPAFECF is
            ' "?"), IAT, IPPT, tax code, rate and sale price. Only rows whose [Não Exibir no
            ' Cardápio] is 0 are kept.
            sExecute = "SELECT "
            sExecute += "    [Código Produto], "
            sExecute += "    [Nome Produto], "
            sExecute += "	CASE WHEN [FLVALIDAPAFECF] = '?' THEN"
            sExecute += "		REPLACE([UNIDADE],' ','?') + REPLICATE('?',6)"
            sExecute += "	ELSE"
            sExecute += "	    [UNIDADE]"
            sExecute += "	END	AS [UNIDADE],"
            sExecute += "    [IAT], "
            sExecute += "    [IPPT], "
            sExecute += "    [Tributo], "
            sExecute += "    [Imposto], "
            sExecute += "    [Preço Venda] "
            sExecute += "FROM "
            sExecute += "    [Estoque] "
            sExecute += "WHERE "
            sExecute += "    [Loja] = " & C_numCampo(arzLoja, False) & " AND [Não Exibir no Cardápio] = 0 "
            sExecute += "ORDER BY"
            sExecute += "    [Código Produto]"
            If Not cComCLS.RetornaConsulta(ds, Config.ConexaoDados, sExecute, False, True) Then
                Return False
            End If
            QtdRegistroTipoP2 = 0
            If ComFile Then
                N1 = cComCLS.TextoLimpoPAF(IE, True)
                N9 = cComCLS.TextoLimpoPAF(CNPJ, False)
                ' The P1 header holds type, CNPJ, state and municipal registrations and the chosen
                ' name; the municipal registration comes from the IM key of the local ini file.
                strTexto += cComCLS.StringFormatoPAF("P1", "Tipo Registro", "P1", 2)
                strTexto += cComCLS.NumeroFormatoPAF("P1", "CNPJ", N9, 14, False, 2)
                strTexto += cComCLS.StringFormatoPAF("P1", "Inscricao Estadual", N1, 14)
                strTexto += cComCLS.StringFormatoPAF("P1", "Inscricao Municipal", cComCLS.TextoLimpoPAF(cComCLS.ReadConfig("Dados do Cliente", "IM", "", "C:\ms\sellerionet\sellerionet.ini"), False), 14)
                strTexto += cComCLS.StringFormatoPAF("P1", "Razao Social", txtNaoExiste, 50)
                strTexto += vbCrLf
                ' One P2 per row: code, description with width 50, unit with width 6, the
                ' one-character IAT, IPPT and tax code, then rate and price as numbers with widths
                ' 4 and 12.
                For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                    strTexto += cComCLS.StringFormatoPAF("P2", "Tipo Registro", "P2", 2)
                    strTexto += cComCLS.NumeroFormatoPAF("P2", "CNPJ", N9, 14, False, 2)
                    strTexto += cComCLS.StringFormatoPAF("P2", "Código", ds.Tables(0).Rows(ii)("Código Produto"), 14)
                    strTexto += cComCLS.StringFormatoPAF("P2", "Descrição", Trim(ds.Tables(0).Rows(ii)("Nome Produto")), 50)
                    strTexto += cComCLS.StringFormatoPAF("P2", "Unidade", Trim(ds.Tables(0).Rows(ii)("Unidade")), 6)
                    strTexto += cComCLS.StringFormatoPAF("P2", "IAT", Trim(ds.Tables(0).Rows(ii)("IAT")), 1)
                    strTexto += cComCLS.StringFormatoPAF("P2", "IPPT", Trim(ds.Tables(0).Rows(ii)("IPPT")), 1)
                    strTexto += cComCLS.StringFormatoPAF("P2", "Tributo", Trim(ds.Tables(0).Rows(ii)("Tributo")), 1)
                    strTexto += cComCLS.NumeroFormatoPAF("P2", "Alíquota", Trim(ds.Tables(0).Rows(ii)("Imposto")), 4, True, 2)
                    strTexto += cComCLS.NumeroFormatoPAF("P2", "Preço Venda", Trim(ds.Tables(0).Rows(ii)("Preço Venda")), 12, True, 2)
                    strTexto += vbCrLf
                    QtdRegistroTipoP2 = QtdRegistroTipoP2 + 1
                Next
                strTexto += cComCLS.StringFormatoPAF("P9", "Tipo Registro", "P9", 2)
                strTexto += cComCLS.NumeroFormatoPAF("P9", "CNPJ", N9, 14, False, 2)
                strTexto += cComCLS.StringFormatoPAF("P9", "Inscricao Estadual", N1, 14)
                ' The P9 count equals the number of P2 lines written; 120 products give 120.
                strTexto += cComCLS.NumeroFormatoPAF("P9", "Total de Registros P2", QtdRegistroTipoP2, 6, False, 2)
                ' Writing and signing follow the same steps as the stock file: a failed write
                ' returns False, and a non-empty PAFGeraEAD reply is only displayed.
                If Not cComCLS.WriteFileIO("C:\Ms\Sellerionet\TabProd.txt", strTexto, True) Then
                    Return False
                End If
                Assinatura = cSeg.PAFGeraEAD("C:\Ms\Sellerionet\TabProd.txt")
                If Assinatura <> "" Then
                    MsgBox(Assinatura)
                End If
                TabelaProdutoECF = True
                MsgBox("O arquivo (C:\Ms\Sellerionet\TabProd.txt) foi gerado !", MsgBoxStyle.Information, "PAF-ECF")
                Exit Function
            End If
            strTexto += Space(1) & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += "    LISTAGEM DE PRODUTOS E TRIBUTOS     " & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += "CODIGO DESCRICAO           PRECO   ST   " & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += Space(1) & vbCrLf
            ' Same layout as the stock listing, but the 8-character column holds the sale price;
            ' Tributo F with Imposto 0 gives F00.00%.
            For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                strTexto += (C_fixoCampo(ds.Tables(0).Rows(ii)("Código Produto") & Space(1) & ds.Tables(0).Rows(ii)("Nome Produto"), 22, 1) & Space(2) & _
                             C_fixoCampo(cComCLS.FormataPreco(ds.Tables(0).Rows(ii)("Preço Venda")), 8, 3)) & Space(1) & ds.Tables(0).Rows(ii)("Tributo") & _
                             CDbl(ds.Tables(0).Rows(ii)("Imposto")).ToString("00.00") & "%" & vbCrLf
            Next
            If strTexto <> "" Then
                strTexto += Space(1) & vbCrLf
            Else
                strTexto += Space(1) & vbCrLf
            End If
            If Not UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "Gerenciais", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                Return False
            End If
            MsgBox("Tabela de produtos impresso no ECF !", MsgBoxStyle.Information, "PAF-ECF")
            Return True
        Catch ex As Exception
            ' Errors here are shown in a message box instead of logged, and the function returns
            ' its default False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reports the payments received between DataUm and DataDois for store itemLoja, per day and
    ''' for the whole period. It empties and refills [Visualiza Meio Pagamento] on ConnR and reads
    ''' it back twice. It then either writes TabPagto.txt (arqName True) or prints under the MEIOS
    ''' DE PAGTO title. The scratch table is rebuilt on every call, so after a run it holds only
    ''' that run's period.
    ''' </summary>
    Function TabelaPagamentoECF(ModeloECF As String, ConnR As String, NumeroCaixa As String, DataUm As String, DataDois As String, itemLoja As String, UF As String _
                                , arqName As Boolean, comTempECF As Boolean, SerieECF As String, ConnL As String _
                                , ConfigDiaECF As String, NumeroECF As String) As Boolean
        Dim sExecute As String
        Dim ds As DataSet
        Dim ArzSaida As String
        Dim ArzTotalValor As Double
        Dim ArzGeral As Double
        Dim strTexto As String
        Dim ArzPendura As String
        Dim ii As Integer
        Dim Assinatura As String
        Try
            ds = New DataSet
            ' Empties the scratch table first so that rows from an earlier period never reach this
            ' report; if the delete fails, nothing else runs.
            If Not DBUtil.QueryExecuteBD(ConnR, "DELETE FROM [Visualiza Meio Pagamento]", False, True, False) Then
                Return False
            End If
            sExecute = "INSERT INTO [Visualiza Meio Pagamento] ( "
            sExecute += vbTab & "[Data Movimento], "
            sExecute += "    [tipo pagamento],"
            sExecute += vbTab & "[Valor], "
            sExecute += vbTab & "[Nº Caixa], "
            sExecute += vbTab & "[Sangria], "
            sExecute += vbTab & "[Repique], "
            sExecute += vbTab & "[Suprimento], "
            sExecute += vbTab & "[Credito], "
            sExecute += vbTab & "[Loja], "
            sExecute += vbTab & "[Cartao], "
            sExecute += vbTab & "[Ticket], "
            sExecute += vbTab & "[COO], "
            sExecute += vbTab & "[Tipo]) "
            ' Server cash rows (caixa with ecf log) that are not sangria, not pendura credit and
            ' have a positive total, summed per day, cashier, payment label and document kind.
            ' Suprimento, Cartao, Ticket and COO are stored as 0, which puts these rows in the
            ' first branch of the report query.
            sExecute += " SELECT C.[data movimento], "
            ' Payment label: a card sale becomes 'CARTAO ' plus the card's type, a ticket sale
            ' 'TICKET', and anything else its own [tipo pagamento]. When the card type has no
            ' match in [cartões crédito], adding NULL to the text gives NULL under SQL Server's
            ' default setting, and the report prints that label as blanks.
            sExecute += "        CASE "
            sExecute += "          WHEN C.cartão = 1 THEN 'CARTAO ' + B.[tipo cartão] "
            sExecute += "          WHEN C.ticket = 1 THEN 'TICKET' "
            sExecute += "          WHEN C.cartão = 0 "
            sExecute += "               AND C.ticket = 0 THEN C.[tipo pagamento] "
            sExecute += "        END                  AS [tipo pagamento], "
            sExecute += "        Sum(C.[valor total]) AS [Valor], "
            sExecute += "        C.[nº caixa], "
            sExecute += "        C.[sangria], "
            sExecute += "        C.[repique], "
            sExecute += "        0                    AS [Suprimento], "
            sExecute += "        C.[crédito pendura], "
            sExecute += "        C.[loja], "
            sExecute += "        0                    AS [Cartao], "
            sExecute += "        0                    AS [Ticket], "
            sExecute += "        0                    AS [coo], "
            ' Document kind comes from the matching log row: cupom fiscal first, then NF-e or cnfm
            ' as NOTA FISCAL, otherwise N FISCAL. The same CASE is repeated in GROUP BY, so each
            ' kind is summed separately.
            sExecute += "        CASE "
            sExecute += "          WHEN E.[cupom fiscal] = 1 THEN 'CUPOM FISCAL' "
            sExecute += "          WHEN E.[nf-e] = 1 "
            sExecute += "                OR E.cnfm = 1 THEN 'NOTA FISCAL' "
            sExecute += "          ELSE 'N FISCAL' "
            sExecute += "        END                  AS TIPO "
            sExecute += " FROM   [ecf log] E, "
            sExecute += "        [caixa] C "
            sExecute += "        LEFT JOIN [cartões crédito] B "
            sExecute += "               ON C.[tipo pagamento] = B.[nome cartão] "
            sExecute += " WHERE "
            sExecute += "	    C.[Loja] = " & C_numCampo(itemLoja, False)
            sExecute += "        AND C.[Data Movimento] between " & C_dateCampo(DataUm) & " AND " & C_dateCampo(DataDois)
            sExecute += "        AND C.[sangria] = 0 "
            sExecute += "        AND C.[valor total] > 0 "
            sExecute += "        AND C.[crédito pendura] = 0 "
            ' A cash row matches a log row by COO, by coupon number or by invoice order against
            ' COO, and always within the same store and cashier.
            sExecute += "        AND ( C.[coo] = E.[coo] "
            sExecute += "               OR C.[nº cupom] = E.[num_cupom] "
            sExecute += "               OR c.[ordem nota fiscal] = e.[coo] ) "
            sExecute += "        AND C.[loja] = E.[nº loja] "
            sExecute += "        AND C.[nº caixa] = E.[nº caixa] "
            sExecute += " GROUP  BY C.[data movimento], "
            sExecute += "           C.[nº caixa], "
            sExecute += "           C.[sangria], "
            sExecute += "           C.[repique], "
            sExecute += "           C.[crédito pendura], "
            sExecute += "           C.[loja], "
            sExecute += "           C.[cartão], "
            sExecute += "           C.[ticket], "
            sExecute += "           C.[tipo pagamento], "
            sExecute += "           B.[tipo cartão], "
            sExecute += "           CASE "
            sExecute += "             WHEN E.[cupom fiscal] = 1 THEN 'CUPOM FISCAL' "
            sExecute += "             WHEN E.[nf-e] = 1 "
            sExecute += "                   OR E.cnfm = 1 THEN 'NOTA FISCAL' "
            sExecute += "             ELSE 'N FISCAL' "
            sExecute += "           END "
            sExecute += " ORDER  BY C.[data movimento] "
            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If

            'Grava meios de pagamento do caixa local (Em rede, caixa local = caixa-retaguarda)
            sExecute = "INSERT INTO [Visualiza Meio Pagamento] ( "
            sExecute += vbTab & "[Data Movimento], "
            sExecute += "    [tipo pagamento],"
            sExecute += vbTab & "[Valor], "
            sExecute += vbTab & "[Nº Caixa], "
            sExecute += vbTab & "[Sangria], "
            sExecute += vbTab & "[Repique], "
            sExecute += vbTab & "[Suprimento], "
            sExecute += vbTab & "[Credito], "
            sExecute += vbTab & "[Loja], "
            sExecute += vbTab & "[Cartao], "
            sExecute += vbTab & "[Ticket], "
            sExecute += vbTab & "[COO], "
            sExecute += vbTab & "[Tipo]) "
            sExecute += " SELECT C.[data movimento], "
            sExecute += "        CASE "
            sExecute += "          WHEN C.cartão = 1 THEN 'CARTAO ' + B.[tipo cartão] "
            sExecute += "          WHEN C.ticket = 1 THEN 'TICKET' "
            sExecute += "          WHEN C.cartão = 0 "
            sExecute += "               AND C.ticket = 0 THEN C.[tipo pagamento] "
            sExecute += "        END                  AS [tipo pagamento], "
            sExecute += "        Sum(C.[valor total]) AS [Valor], "
            sExecute += "        C.[nº caixa], "
            sExecute += "        C.[sangria], "
            sExecute += "        C.[repique], "
            sExecute += "        0                    AS [Suprimento], "
            sExecute += "        C.[crédito pendura], "
            sExecute += "        C.[loja], "
            sExecute += "        0                    AS [Cartao], "
            sExecute += "        0                    AS [Ticket], "
            sExecute += "        0                    AS [coo], "
            sExecute += "        CASE "
            sExecute += "          WHEN E.[cupom fiscal] = 1 THEN 'CUPOM FISCAL' "
            sExecute += "          WHEN E.[nf-e] = 1 "
            sExecute += "                OR E.cnfm = 1 THEN 'NOTA FISCAL' "
            sExecute += "          ELSE 'N FISCAL' "
            sExecute += "        END                  AS TIPO "
            ' Only the source tables differ from the first insert; both sets of rows end up side
            ' by side in the same scratch table.
            sExecute += " FROM   [ecf log local] E, "
            sExecute += "        [caixa local] C "
            sExecute += "        LEFT JOIN [cartões crédito] B "
            sExecute += "               ON C.[tipo pagamento] = B.[nome cartão] "
            sExecute += " WHERE "
            sExecute += "	    C.[Loja] = " & C_numCampo(itemLoja, False)
            sExecute += "        AND C.[Data Movimento] between " & C_dateCampo(DataUm) & " AND " & C_dateCampo(DataDois)
            sExecute += "        AND C.[sangria] = 0 "
            sExecute += "        AND C.[valor total] > 0 "
            sExecute += "        AND C.[crédito pendura] = 0 "
            sExecute += "        AND ( C.[coo] = E.[coo] "
            sExecute += "               OR C.[nº cupom] = E.[num_cupom] "
            sExecute += "               OR c.[ordem nota fiscal] = e.[coo] ) "
            sExecute += "        AND C.[loja] = E.[nº loja] "
            sExecute += "        AND C.[nº caixa] = E.[nº caixa] "
            sExecute += " GROUP  BY C.[data movimento], "
            sExecute += "           C.[nº caixa], "
            sExecute += "           C.[sangria], "
            sExecute += "           C.[repique], "
            sExecute += "           C.[crédito pendura], "
            sExecute += "           C.[loja], "
            sExecute += "           C.[cartão], "
            sExecute += "           C.[ticket], "
            sExecute += "           C.[tipo pagamento], "
            sExecute += "           B.[tipo cartão], "
            sExecute += "           CASE "
            sExecute += "             WHEN E.[cupom fiscal] = 1 THEN 'CUPOM FISCAL' "
            sExecute += "             WHEN E.[nf-e] = 1 "
            sExecute += "                   OR E.cnfm = 1 THEN 'NOTA FISCAL' "
            sExecute += "             ELSE 'N FISCAL' "
            sExecute += "           END "
            sExecute += " ORDER  BY C.[data movimento] "
            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If
            ' Pendura credit sales (crédito pendura = 1) from the local cash table with a positive
            ' total, marked Suprimento 1 and Tipo 'CN FISCAL'. Here Cartao and Ticket carry the
            ' row's own flags, and the log is joined on COO, store and cashier.
            sExecute = "INSERT INTO [Visualiza Meio Pagamento] ( "
            sExecute += "                	[Data Movimento], "
            sExecute += "                	[Tipo Pagamento], "
            sExecute += "                	[Valor],"
            sExecute += "                	[Loja],"
            sExecute += "                	[Suprimento],"
            sExecute += "	                [Nº Caixa], "
            sExecute += "                	[Cartao], "
            sExecute += "                	[Ticket], [Tipo])"
            sExecute += " SELECT C.[data movimento], "
            sExecute += "       CASE "
            sExecute += "         WHEN C.cartão = 1 THEN 'CARTAO ' + B.[Tipo Cartão]  "
            sExecute += "         WHEN C.ticket = 1 THEN 'TICKET' "
            sExecute += "         WHEN C.cartão = 0 AND C.ticket = 0 THEN C.[tipo pagamento] "
            sExecute += "       END                  AS [tipo pagamento],"
            sExecute += "       Sum(C.[valor total]) AS [Valor],"
            sExecute += "       C.[loja],  "
            sExecute += "       1					as [Suprimento],"
            sExecute += "	   C.[Nº Caixa], "
            sExecute += "       C.[cartão]           AS CARTAO,"
            sExecute += "       C.[ticket]           AS [Ticket],       "
            sExecute += "	'CN FISCAL' AS TIPO "
            sExecute += " FROM   [caixa local] C "
            sExecute += "LEFT JOIN [Cartões Crédito] B "
            sExecute += "ON C.[Tipo Pagamento] = B.[Nome Cartão] "
            sExecute += "INNER JOIN [ECF LOG local] E "
            ' CONVERT style 103 renders dd/mm/yyyy, so comparing [Data Operação] with [Data
            ' Movimento] this way ignores the time of day.
            sExecute += "ON C.[COO] = E.[COO] AND C.[Loja] = E.[Nº Loja] AND C.[Nº Caixa] = E.[Nº Caixa] AND CONVERT(VARCHAR, C.[Data Operação], 103) = CONVERT(VARCHAR, C.[Data Movimento], 103) "
            sExecute += " WHERE  C.[loja] = " & C_numCampo(itemLoja, False)
            sExecute += "       AND C.[Data Movimento] BETWEEN " & C_dateCampo(DataUm) & " AND " & C_dateCampo(DataDois)
            sExecute += "       AND C.[valor total] > 0 "
            sExecute += "       AND C.[crédito pendura] = 1 "
            sExecute += " GROUP  BY C.[data movimento], "
            sExecute += "          C.[nº caixa], "
            sExecute += "          C.[sangria], "
            sExecute += "          C.[repique], "
            sExecute += "          C.[loja], "
            sExecute += "          C.[tipo pagamento], "
            sExecute += "          C.[cartão], "
            sExecute += "          C.[ticket], "
            sExecute += " B.[Tipo Cartão] "
            sExecute += " ORDER  BY C.[data movimento]  "
            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If
            ' Same as the previous insert but over the server tables [caixa] and [ECF LOG]; as
            ' there, sangria is not filtered.
            sExecute = "INSERT INTO [Visualiza Meio Pagamento] ( "
            sExecute += "                	[Data Movimento], "
            sExecute += "                	[Tipo Pagamento], "
            sExecute += "                	[Valor],"
            sExecute += "                	[Loja], "
            sExecute += "                	[Suprimento],"
            sExecute += "	                [Nº Caixa],"
            sExecute += "                	[Cartao],"
            sExecute += "                	[Ticket], [Tipo])"
            sExecute += " SELECT C.[data movimento], "
            sExecute += "       CASE "
            sExecute += "         WHEN C.cartão = 1 THEN 'CARTAO ' + B.[Tipo Cartão]  "
            sExecute += "         WHEN C.ticket = 1 THEN 'TICKET' "
            sExecute += "         WHEN C.cartão = 0 AND C.ticket = 0 THEN C.[tipo pagamento] "
            sExecute += "       END                  AS [tipo pagamento],"
            sExecute += "       Sum(C.[valor total]) AS [Valor],"
            sExecute += "       C.[loja],  "
            sExecute += "       1					as [Suprimento],"
            sExecute += "	   C.[Nº Caixa], "
            sExecute += "       C.[cartão]           AS CARTAO,"
            sExecute += "       C.[ticket]           AS [Ticket],       "
            sExecute += "	'CN FISCAL' AS TIPO "
            sExecute += " FROM   [caixa] C "
            sExecute += "LEFT JOIN [Cartões Crédito] B "
            sExecute += "ON C.[Tipo Pagamento] = B.[Nome Cartão] "
            sExecute += "INNER JOIN [ECF LOG] E "
            sExecute += "ON C.[COO] = E.[COO] AND C.[Loja] = E.[Nº Loja] AND C.[Nº Caixa] = E.[Nº Caixa] AND CONVERT(VARCHAR, C.[Data Operação], 103) = CONVERT(VARCHAR, C.[Data Movimento], 103) "
            sExecute += " WHERE  C.[loja] = " & C_numCampo(itemLoja, False)
            sExecute += "       AND C.[Data Movimento] BETWEEN " & C_dateCampo(DataUm) & " AND " & C_dateCampo(DataDois)
            sExecute += "       AND C.[valor total] > 0 "
            sExecute += "       AND C.[crédito pendura] = 1 "
            sExecute += " GROUP  BY C.[data movimento], "
            sExecute += "          C.[nº caixa], "
            sExecute += "          C.[sangria], "
            sExecute += "          C.[repique], "
            sExecute += "          C.[loja], "
            sExecute += "          C.[tipo pagamento], "
            sExecute += "          C.[cartão], "
            sExecute += "          C.[ticket], "
            sExecute += " B.[Tipo Cartão] "
            sExecute += " ORDER  BY C.[data movimento]  "
            'Grava meios de pagamento de entrada em Nota a Prazo ou Pendura Assinada
            If cComCLS.ReadConfig("ECF", "Pendura", "0", "C:\ms\sellerionet\sellerionet.ini") = "1" Then
                ArzPendura = "PENDURA"
            Else
                ArzPendura = "ASSINADA"
            End If
            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If
            ' Outflows from [Conta Corrente Assinada] for the store and period with Saida above 0
            ' and Deletado 0. Each row gets the label chosen above, is summed per day, cashier,
            ' COO and invoice order, and is marked Suprimento 1 with Tipo 'CN FISCAL'.
            sExecute = "INSERT INTO [Visualiza Meio Pagamento] ( "
            sExecute += "	[Data Movimento], "
            sExecute += "	[Tipo Pagamento], "
            sExecute += "	[Valor], "
            sExecute += "	[Nº Caixa], "
            sExecute += "	[Sangria], "
            sExecute += "	[Repique], "
            sExecute += "	[Suprimento], "
            sExecute += "	[Loja], "
            sExecute += "	[Cartao], "
            sExecute += "	[Ticket], "
            sExecute += "	[COO], "
            sExecute += "	[CNFM], [Tipo]) "
            sExecute += "SELECT "
            sExecute += "	C.[Data Movimento], "
            sExecute += "    " & C_strCampo(ArzPendura, False, 1, False) & " as [Tipo Pagamento], "
            sExecute += "	SUM(C.[Saida]) as [Valor], "
            sExecute += "	C.[Nº Caixa], "
            sExecute += "	0 as [Sangria], "
            sExecute += "	0 as [Repique], "
            sExecute += "	1 as [Suprimento], "
            sExecute += "	C.[Loja], "
            sExecute += "	0 as [Cartao], "
            sExecute += "	0 as [Ticket], "
            sExecute += "	C.[COO], "
            sExecute += "	C.[Ordem Nota Fiscal], "
            sExecute += "	'CN FISCAL' AS TIPO "
            sExecute += "FROM "
            sExecute += "	[Conta Corrente Assinada] C "
            sExecute += "INNER JOIN [ECF LOG] E "
            sExecute += "ON C.[COO] = E.[COO] AND C.[Loja] = E.[Nº Loja] AND C.[Nº Caixa] = E.[Nº Caixa] AND CONVERT(VARCHAR, C.[Data Movimento], 103) = CONVERT(VARCHAR, C.[Data Movimento], 103) "
            sExecute += "WHERE "
            sExecute += "	C.[Saida] > 0 AND C.[Loja] = " & C_numCampo(itemLoja, False)
            sExecute += " AND C.[Data Movimento] >= " & C_dateCampo(DataUm) & " AND C.[Data Movimento] <= " & C_dateCampo(DataDois) & " AND C.[Deletado] = 0 "
            sExecute += "GROUP BY "
            sExecute += "	C.[Data Movimento], "
            sExecute += "	C.[Nº Caixa], "
            sExecute += "	C.[Loja], "
            sExecute += "	C.[COO], "
            sExecute += "	C.[Ordem Nota Fiscal] "
            sExecute += "ORDER BY "
            sExecute += "	C.[Data Movimento]"

            If Not DBUtil.QueryExecuteBD(ConnR, sExecute, False, True, False) Then
                Return False
            End If
            ' Detail for the report: the union of rows with Repique, Suprimento and Credito all 0
            ' (the first two inserts) and rows with Suprimento 1 (the last three inserts), each
            ' side summed by day, payment label, store and document kind. Rows from the first two
            ' inserts with repique set fall in neither branch. The daily subtotal loop depends on
            ' the ordering by day.
            sExecute = "SELECT "
            sExecute += "	[Tmp].* "
            sExecute += "FROM "
            sExecute += "	( "
            sExecute += "SELECT "
            sExecute += "	C.[Data Movimento], "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	SUM(C.[Valor]) as [Valor], "
            sExecute += "	C.[Loja], "
            sExecute += "	C.[Tipo] as [Tipo Documento] "
            sExecute += "FROM "
            sExecute += "	[Visualiza Meio Pagamento] C "
            sExecute += "WHERE "
            sExecute += "	C.[Repique] = 0 AND C.[Suprimento] = 0 AND C.[Credito] = 0 "
            sExecute += "GROUP BY "
            sExecute += "	C.[Data Movimento], "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	C.[Loja], C.[Tipo] "
            sExecute += " UNION ALL "
            sExecute += " SELECT "
            sExecute += "	C.[Data Movimento], "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	SUM(C.[Valor]) as [Valor], "
            sExecute += "	C.[Loja], "
            sExecute += "	[Tipo] as [Tipo Documento] "
            sExecute += " FROM "
            sExecute += "	[Visualiza Meio Pagamento] C "
            sExecute += " WHERE "
            sExecute += "	C.[Suprimento] = 1 "
            sExecute += " GROUP BY "
            sExecute += "	C.[Data Movimento], "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	C.[Loja], C.[Tipo] "
            sExecute += "	) "
            sExecute += "as "
            sExecute += "	[Tmp] "
            sExecute += "ORDER BY "
            sExecute += "	[Tmp].[Data Movimento], "
            sExecute += "	[Tmp].[Tipo Documento], "
            sExecute += "	[Tmp].[Tipo Pagamento]"

            If Not cComCLS.ZeraConsulta(ds) Then
                Return False
            End If
            If Not cComCLS.RetornaConsulta(ds, ConnR, sExecute, False, True) Then
                Return False
            End If
            ' ArzSaida holds the current day as text (empty before the first dated row),
            ' ArzTotalValor the running sum for that day, and ArzGeral the sum of the days already
            ' closed.
            ArzGeral = 0
            ArzTotalValor = 0
            ArzSaida = ""
            strTexto = ""
            strTexto += Space(2) & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "              MEIOS DE PAGAMENTO           " & vbCrLf
            strTexto += "              ------------------           " & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "          De: " & DataUm & " a " & DataDois & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "Data     Pagamento       Tipo        Valor (R$)" & vbCrLf
            strTexto += "-------- -------------- ------      -----------" & vbCrLf
            For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                ' Day-break logic, traced with rows D1 10.00, D1 5.00, D2 7.00. Row 1 opens D1
                ' with 10 and row 2 brings it to 15. Row 3 differs, so SOMA DO DIA for D1 with
                ' 15.00 is written before row 3's own line, ArzGeral becomes 15 and the total
                ' restarts at 7. After the loop D2's 7.00 is written and ArzGeral ends at 22. Rows
                ' with a null date skip this bookkeeping.
                If Not IsDBNull(ds.Tables(0).Rows(ii)("Data Movimento")) Then
                    If Trim(ArzSaida) = "" Then
                        ArzTotalValor = CDbl2(ds.Tables(0).Rows(ii)("Valor"))
                        ArzSaida = CDate(ds.Tables(0).Rows(ii)("Data Movimento"))
                    Else
                        If CDate(ArzSaida) <> CDate(ds.Tables(0).Rows(ii)("Data Movimento")) Then
                            strTexto += ("SOMA DO DIA " & Format(CDate(ArzSaida), "dd/MM/yy") & ": " & Format(ArzTotalValor, "0.00") & vbCrLf) & _
                                        Space(5) & vbCrLf
                            ArzGeral += ArzTotalValor
                            ArzTotalValor = CDbl2(ds.Tables(0).Rows(ii)("Valor"))
                            ArzSaida = CDate(ds.Tables(0).Rows(ii)("Data Movimento"))
                        Else
                            ArzTotalValor += CDbl2(ds.Tables(0).Rows(ii)("Valor"))
                        End If
                    End If
                End If
                ' Each detail line is the date (8 plus a space), the payment label (14 plus a
                ' space), the document kind (12) and the value (11), with blanks in place of null
                ' columns.
                If IsDBNull(ds.Tables(0).Rows(ii)("Data Movimento")) Then
                    strTexto += Space(9)
                Else
                    strTexto += C_fixoCampo(Format(ds.Tables(0).Rows(ii)("Data Movimento"), "dd/MM/yy"), 8, 1) & Space(1)
                End If
                If IsDBNull(ds.Tables(0).Rows(ii)("Tipo Pagamento")) Then
                    strTexto += Space(14)
                Else
                    strTexto += C_fixoCampo(ds.Tables(0).Rows(ii)("Tipo Pagamento"), 14, 1) & Space(1)
                End If
                If IsDBNull(ds.Tables(0).Rows(ii)("Tipo Documento")) Then
                    strTexto += Space(12)
                Else
                    strTexto += C_fixoCampo(ds.Tables(0).Rows(ii)("Tipo Documento"), 12, 1)
                End If
                If IsDBNull(ds.Tables(0).Rows(ii)("Valor")) Then
                    strTexto += Space(11) & vbCrLf
                Else
                    ' C_dblCampo converts the value before it is formatted with two decimals, so 7
                    ' prints as 7.00.
                    strTexto += C_fixoCampo(C_dblCampo(ds.Tables(0).Rows(ii)("Valor")).ToString("0.00"), 11, 3) & vbCrLf
                End If

            Next
            ' Closes the last open day; with no dated rows ArzSaida is still empty and no subtotal
            ' line is written.
            If ArzSaida <> "" Then
                strTexto += ("SOMA DO DIA " & Format(CDate(ArzSaida), "dd/MM/yy") & ": " & Format(ArzTotalValor, "0.00") & vbCrLf)
                strTexto += Space(2)
            End If
            ' ArzGeral also takes the last day's sum here; with no dated rows ArzTotalValor is
            ' still 0 and ArzGeral stays 0.
            ArzGeral += ArzTotalValor
            ' Period totals per payment label and store. This query has no filter on Repique,
            ' Suprimento or Credito, so it sums every row the inserts produced.
            sExecute = "SELECT "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	SUM(C.[Valor]) as [Valor], "
            sExecute += "	C.[Loja] "
            sExecute += "FROM "
            sExecute += "	[Visualiza Meio Pagamento] C "
            sExecute += "GROUP BY "
            sExecute += "	C.[Tipo Pagamento], "
            sExecute += "	C.[Loja] "
            sExecute += "ORDER BY "
            sExecute += "	C.[Tipo Pagamento]"
            ' ds goes through ZeraConsulta before it is refilled with the totals, since it still
            ' holds the detail rows.
            If Not cComCLS.ZeraConsulta(ds) Then
                Return False
            End If
            If Not cComCLS.RetornaConsulta(ds, ConnR, sExecute, False, True) Then
                Return False
            End If
            strTexto += Space(2) & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "               TOTAL NO PERIODO            " & vbCrLf
            strTexto += "               ----------------            " & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "          De: " & DataUm & " a " & DataDois & vbCrLf
            strTexto += Space(2) & vbCrLf
            strTexto += "Pagamento                           Valor (R$)" & vbCrLf
            strTexto += "----------------------------------- -----------" & vbCrLf
            ' Each total line is the label (16 plus a space), 20 spaces, then the value in 11
            ' characters.
            For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                If IsDBNull(ds.Tables(0).Rows(ii)("Tipo Pagamento")) Then
                    strTexto += Space(16)
                Else
                    strTexto += C_fixoCampo(ds.Tables(0).Rows(ii)("Tipo Pagamento"), 16, 1) & Space(1)
                End If
                strTexto += Space(20)
                If IsDBNull(ds.Tables(0).Rows(ii)("Valor")) Then
                    strTexto += Space(11) & vbCrLf
                Else
                    strTexto += C_fixoCampo(CDbl2(ds.Tables(0).Rows(ii)("Valor")).ToString("0.00"), 11, 3) & vbCrLf
                End If
            Next
            ' The grand total comes from the daily loop, not from the per-label totals. If
            ' C_moneyCampo of it is 0, the report states there were no receipts; otherwise SOMA
            ' TOTAL is printed with two decimals, so 22 becomes 22.00.
            If CDbl(cComCLS.C_moneyCampo(ArzGeral)) = 0 Then
                strTexto += Space(1) & vbCrLf
                strTexto += "NÃO EXISTEM RECEBIMENTOS NO PERIODO INFORMADO " & vbCrLf

            Else
                strTexto += "SOMA TOTAL: " & Format(ArzGeral, "0.00") & vbCrLf
            End If
            ' arqName chooses the output: True writes and signs TabPagto.txt, and False prints
            ' through the ECF with NumeroCaixa and itemLoja. Either success sets the return value
            ' to True.
            If arqName = True Then
                If Not cComCLS.WriteFileIO("C:\Ms\Sellerionet\TabPagto.txt", strTexto, True) Then
                    Return False
                End If
                Assinatura = cSeg.PAFGeraEAD("C:\Ms\Sellerionet\TabPagto.txt")
                If Assinatura <> "" Then
                    MsgBox(Assinatura)
                End If
                TabelaPagamentoECF = True
                MsgBox("O arquivo (C:\Ms\Sellerionet\TabPagto.txt) foi gerado !", MsgBoxStyle.Information, "PAF-ECF")
            Else
                If Not UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "MEIOS DE PAGTO", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, NumeroCaixa, itemLoja, NumeroECF, True, False, True, "") Then
                    Return False
                End If
                TabelaPagamentoECF = True
                MsgBox("Meios de pagamento impresso no ECF !", MsgBoxStyle.Information, "PAF-ECF")
            End If
        Catch ex As Exception
            ' Any exception is shown in a message box and the function returns its default False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the mesa-to-mesa transfers of cashier NumeroCaixa as a gerencial report, grouped by
    ''' origin and destination mesa. With ComDel True, the cashier's transfer rows are deleted after
    ''' a successful print and the result of the delete is returned. With ComDel False, a success
    ''' message is shown instead.
    ''' </summary>
    Function TransferidoEmiteECF(ConnR As String, ModeloECF As String, ComDel As Boolean, UF As String, NumeroCaixa As String _
                                 , comTempECF As Boolean, SerieECF As String, ConnL As String _
                                 , DayECF As String, itemLoja As String, NumeroECF As String) As Boolean
        Dim strTexto As String
        Dim dsTransf As DataSet
        Dim ii As Integer
        Dim sExecute As String
        Dim ArzMesaOrig As String
        Dim ArzMesaDest As String
        Try
            ii = 0
            dsTransf = New DataSet
            sExecute = ""
            strTexto = ""
            ' Both start at 0, so the first row prints a header unless its origin and destination
            ' both convert to 0.
            ArzMesaOrig = 0
            ArzMesaDest = 0
            ' @DtAtual is today at midnight: style 101 turns GETDATE into mm/dd/yyyy text and
            ' back, which drops the time. The window therefore runs from yesterday's midnight up
            ' to and including today's midnight.
            sExecute = "Declare @DtAtual DateTime "
            sExecute += "Select @DtAtual = Convert(DateTime, Convert(Char(10), GetDAte(), 101)) "
            sExecute += "SELECT "
            sExecute += "    T.[Mesa Origem], "
            sExecute += "    T.[Mesa Destino], "
            sExecute += "    T.[Código Produto], "
            sExecute += "    E.[Nome Produto], "
            ' Quantities are summed per origin, destination, product and price, so the same
            ' product moved at two prices gives two lines.
            sExecute += "    SUM(T.[Quantidade]) as [Quantidade], "
            sExecute += "    T.[Preço] "
            sExecute += "FROM "
            sExecute += "    [Transferencia Mesa ECF] T "
            sExecute += "INNER JOIN "
            sExecute += "    [Estoque] E ON T.[Código Produto] = E.[Código Produto] AND T.[Loja] = E.[Loja] "
            sExecute += "WHERE "
            sExecute += "    [Nº Caixa] = " & C_numCampo(NumeroCaixa, False) & Space(1)
            sExecute += "    and [Data Caixa] >=  @DtAtual -1 "
            sExecute += "    and [Data Caixa] <=  @DtAtual "
            sExecute += "GROUP BY "
            sExecute += "    T.[Mesa Origem], "
            sExecute += "    T.[Mesa Destino], "
            sExecute += "    T.[Código Produto], "
            sExecute += "    E.[Nome Produto], "
            sExecute += "    T.[Preço] "
            sExecute += "ORDER BY "
            sExecute += "    T.[Mesa Origem], "
            sExecute += "    T.[Mesa Destino]"
            If Not cComCLS.RetornaConsulta(dsTransf, ConnR, sExecute, False, True) Then
                Return False
            End If
            strTexto += Space(1) & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += "       TRANSFERENCIAS ENTRE MESAS       " & vbCrLf
            strTexto += "----------------------------------------" & vbCrLf
            strTexto += Space(1) & vbCrLf
            ' With no rows, a fixed NAO HA TRANSFERENCIAS line is written and the report still
            ' goes to the ECF.
            If dsTransf.Tables(0).Rows.Count = 0 Then
                strTexto += "        NAO HA TRANSFERENCIAS        " & vbCrLf
                strTexto += Space(1) & vbCrLf
            Else
                For ii = 0 To (dsTransf.Tables(0).Rows.Count - 1)
                    ' An origin or destination that differs, compared as numbers through
                    ' C_dblCampo, starts a group header; the mesa numbers are cut to 6 characters
                    ' for printing.
                    If (C_dblCampo(ArzMesaOrig) <> C_dblCampo(dsTransf.Tables(0).Rows(ii)("Mesa Origem"))) Or (C_dblCampo(ArzMesaDest) <> C_dblCampo(dsTransf.Tables(0).Rows(ii)("Mesa Destino"))) Then
                        strTexto += "Mesa Origem: " & Formata_Texto_Fixo(Mid(dsTransf.Tables(0).Rows(ii)("Mesa Origem"), 1, 6), 7, 1) & "Mesa Destino: " & Mid(dsTransf.Tables(0).Rows(ii)("Mesa Destino"), 1, 6) & vbCrLf
                        strTexto += Space(1) & vbCrLf
                        ArzMesaOrig = dsTransf.Tables(0).Rows(ii)("Mesa Origem")
                        ArzMesaDest = dsTransf.Tables(0).Rows(ii)("Mesa Destino")
                    End If
                    ' The product code is padded to 13 digits, so 42 gives 0000000000042, and the
                    ' name is cut to 22 characters. Quantity and price follow on a second line
                    ' with two decimals.
                    strTexto += "  Cod: " & C_dblCampo(dsTransf.Tables(0).Rows(ii)("Código Produto")).ToString("0000000000000") & " " & Mid(dsTransf.Tables(0).Rows(ii)("Nome Produto"), 1, 22) & vbCrLf
                    strTexto += "    Quantidade: " & Formata_Texto_Fixo((C_dblCampo(dsTransf.Tables(0).Rows(ii)("Quantidade")).ToString("0.00")), 6, 1) & "   Preço: " & Mid((C_dblCampo(dsTransf.Tables(0).Rows(ii)("Preço")).ToString("0.00")), 1, 8) & vbCrLf
                    ' Looks one row ahead: the last row closes the report with a separator, and a
                    ' row whose successor belongs to another mesa pair gets two blank lines before
                    ' the next header.
                    If ii = (dsTransf.Tables(0).Rows.Count - 1) Then
                        strTexto += Space(1) & vbCrLf
                        strTexto += "----------------------------------------" & vbCrLf
                        strTexto += Space(1) & vbCrLf
                    Else
                        If (C_dblCampo(ArzMesaOrig) <> C_dblCampo(dsTransf.Tables(0).Rows(ii + 1)("Mesa Origem"))) Or (C_dblCampo(ArzMesaDest) <> C_dblCampo(dsTransf.Tables(0).Rows(ii + 1)("Mesa Destino"))) Then
                            strTexto += Space(1) & vbCrLf
                            strTexto += Space(1) & vbCrLf
                        End If

                    End If
                Next ii
            End If
            ' The result set is cleared before printing; a failure there returns False and nothing
            ' is printed.
            If Not cComCLS.ZeraConsulta(dsTransf) Then
                Return False
            End If
            ' The report is printed with DayECF as the day argument; on failure False is returned
            ' and the delete below never runs.
            If UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "TRANSF. DE MESA", UF, comTempECF, SerieECF, ConnL, DayECF, NumeroCaixa, itemLoja, NumeroECF, True, False, True, "") Then
                TransferidoEmiteECF = True
                If ComDel <> True Then
                    MsgBox("Relatório de transferências impresso !", MsgBoxStyle.Information, "PAF-ECF")
                End If
            Else
                Return False
            End If
            ' The delete matches every row of the cashier, not only the two-day window that was
            ' printed, and it runs only after the print succeeded.
            If ComDel = True Then
                If cComCLS.DeletaRegistro(ConnR, "DELETE FROM [Transferencia Mesa ECF] WHERE [Nº Caixa] = " & C_numCampo(NumeroCaixa, False), False) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prints the PAF identification report from Config values: laudo, developer data, version,
    ''' main executable and its MD5. It then lists the name and MD5 of each listed file that exists,
    ''' the list file's MD5 and the serial of each registered ECF. The md5 argument is only checked
    ''' for a blank value; the printed MD5 comes from Config.paf_md5.
    ''' </summary>
    Function ImprimeIdentificaPAF(Conexao As String, ModeloECF As String, UF As String, comTempECF As Boolean, SerieECF As String, ConnL As String, ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String, md5 As String) As Boolean
        Dim strTexto As String = Nullo
        Dim arq As String = "C:\Ms\SelleRioNet\"
        Dim ii As Integer
        Dim md5ArqTexto As String
        Dim c1 As New Util.MD5
        Try
            ' A blank md5 shows an error and exits with the default False before anything is
            ' printed.
            If Trim(md5) = "" Then
                MsgBox("Erro a gerar código md5 do executável principal !", MsgBoxStyle.Critical, "PAF-ECF")
                Exit Function
            End If
            ' This configuration call comes before any Config.paf_ value is read below.
            cComCLS.ConfiguracaoMrCHEF(False, False)
            strTexto = strTexto & Space(1) & vbCrLf
            strTexto = strTexto & Space(1) & "Nº do Laudo: " & Config.paf_laudo & vbCrLf
            strTexto = strTexto & Space(1) & "CNPJ: " & Config.paf_CNPJ & vbCrLf
            ' The company name is upper-cased, and then the pair ÇÃ is replaced with CA.
            strTexto = strTexto & Space(1) & "Empresa: " & Replace(UCase(Config.paf_empresa), "ÇÃ", "CA") & vbCrLf
            strTexto = strTexto & Space(1) & "Endereço: " & UCase(Config.paf_endereco) & vbCrLf
            strTexto = strTexto & Space(1) & "Telefone: " & Config.paf_telefone & vbCrLf
            strTexto = strTexto & Space(1) & "Contato: " & UCase(Config.paf_contato) & vbCrLf
            strTexto = strTexto & Space(1) & "Nome Comercial: " & UCase(Config.paf_nome) & vbCrLf
            strTexto = strTexto & Space(1) & "Versão: " & Config.ConfigTextoVersao & vbCrLf
            strTexto = strTexto & Space(1) & "Principal Executável: " & UCase(Config.paf_aplicativo) & vbCrLf
            strTexto = strTexto & Space(1) & "Código MD-5: " & Config.paf_md5 & vbCrLf
            strTexto = strTexto & Space(1) & vbCrLf
            strTexto = strTexto & Space(1) & "---------- RELACAO DE ARQUIVOS ----------" & vbCrLf
            ' The loop bound is Length / Rank - 1, which is the last row index for a two-column
            ' table like the one read here (label in column 0, path in column 1): 6 rows give 12 /
            ' 2 - 1 = 5. Listed files that do not exist are left out of the report.
            For ii = 0 To (ListaArqsPAF().Length / ListaArqsPAF().Rank - 1)
                If IO.File.Exists(ListaArqsPAF()(ii, 1)) Then
                    strTexto = strTexto & Space(1) & ListaArqsPAF()(ii, 0) & vbCrLf
                    md5ArqTexto = c1.GetMD5HashFile(ListaArqsPAF()(ii, 1))
                    strTexto = strTexto & Space(1) & md5ArqTexto & vbCrLf
                End If
            Next
            strTexto = strTexto & Space(1) & "Relacão de arquivos e MD5: Anexo_III.txt " & vbCrLf
            strTexto = strTexto & Space(1) & "MD-5: " & Config.paf_md5ArqTexto & vbCrLf
            strTexto = strTexto & Space(1) & "Versão da ER-PAF-ECF: 02.01" & vbCrLf
            ' ListaEcfs rethrows on error; the Catch here then shows the message and returns
            ' False.
            strTexto += ListaEcfs(ConnL)
            If Not UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "IDENT. PAF-ECF", UF, comTempECF, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                Return False
            End If
            MsgBox("Relatório de identificação do PAF-ECF impresso !", MsgBoxStyle.Information, "PAF-ECF")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds a comma-separated product code list as plain integers for the SQL IN clause. Each
    ''' item is trimmed of spaces and single quotes, then kept only if Decimal.TryParse accepts it
    ''' as an integer under the invariant culture. "'007', 12 ,abc" becomes "7,12". Codes too long
    ''' for Decimal fail the parse and are dropped. With no valid item it returns NULL, so the IN
    ''' clause matches nothing.
    ''' </summary>
    Private Function ListaCodigosProduto(Codigos As String) As String
        Dim Lista As New List(Of String)
        Dim Valor As Decimal
        For Each Item As String In Codigos.Split(","c)
            Dim Codigo As String = Item.Trim().Trim("'"c).Trim()
            If Decimal.TryParse(Codigo, NumberStyles.Integer, CultureInfo.InvariantCulture, Valor) Then
                Lista.Add(Valor.ToString(CultureInfo.InvariantCulture))
            End If
        Next
        If Lista.Count = 0 Then Return "NULL"
        Return String.Join(",", Lista)
    End Function

    ''' <summary>
    ''' One "Nº Série" line per row of ECFS. On error, the exception is passed on to the
    ''' caller.
    ''' </summary>
    Private Function ListaEcfs(ConnL As String) As String
        Dim ds As DataSet
        Dim ii As Integer
        Dim sExecute As String
        Dim Lista As String = String.Empty
        Try
            sExecute = "SELECT "
            sExecute += " [SERIE ECF] "
            sExecute += " FROM ECFS "
            ds = New DataSet
            ds = cComCLS.RetornaDataSet(ConnL, sExecute, False, True)
            ' An empty ECFS table yields an empty string, so the identification report simply ends
            ' after the version line.
            If ds.Tables(0).Rows.Count > 0 Then
                For ii = 0 To (ds.Tables(0).Rows.Count - 1)
                    Lista += Space(1) & "Nº Série: " & ds.Tables(0).Rows(ii)("SERIE ECF") & vbCrLf
                Next
            End If
            Return Lista
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Prints the configuration parameters report, with the requisite profile taken from Config,
    ''' under the INFORMATIVOS title. The temporary-ECF argument is passed as True here whatever the
    ''' caller wants, and errors are logged, returning the default False.
    ''' </summary>
    Function ImprimeParametrosConfiguracaoPAF(Conexao As String, ModeloECF As String, UF As String _
                                              , SerieECF As String _
                                              , ConnL As String _
                                              , ConfigDiaECF As String, arzCaixa As String, arzLoja As String, NumeroECF As String) As Boolean
        Dim strTexto As String = Nullo
        Dim arq As String = "C:\Ms\SelleRioNet\"
        Try
            cComCLS.ConfiguracaoMrCHEF(False, False)
            strTexto = ""
            strTexto += Space(1) & "--------- PARAMETROS DE CONFIGURACAO -------" & vbCrLf
            strTexto += Space(1) & "   Perfil de Requisitos do PAF-ECF: " & Config.PafPerfilRequisito & vbCrLf
            If Not UsarECF.ImprimeRelatorioGerencialECF(ModeloECF, strTexto, "INFORMATIVOS", UF, True, SerieECF, ConnL, ConfigDiaECF, arzCaixa, arzLoja, NumeroECF, True, False, True, "") Then
                Return False
            End If
            MsgBox("Relatório de Parametros de Configuracao PAF-ECF impresso !", MsgBoxStyle.Information, "PAF-ECF")
            Return True
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Builds Anexo_III.txt from N1, N2, N3 and N9 records, signs it and saves its upper-case MD5.
    ''' Through its ByRef parameters it returns the file path, the MD5 of the listed file whose name
    ''' matches the main executable, and the list file's MD5, which is also written to MD5.txt.
    ''' These values stay as the caller passed them when the laudo is blank, and those not yet set
    ''' stay unchanged when an error is logged.
    ''' </summary>
    Sub GeraMD5All(ByRef pathMD5all As String, ByRef MD5PrincipalExe As String, Optional ByRef MD5ListaDeArqs As String = "")
        Dim Campos As String()
        Dim Linhas As String()
        Dim MD5 As New Util.MD5
        Dim ii As Integer
        Dim arqMD5 As Integer = FreeFile()
        Dim QtdRegistrosN3 As Integer
        Try
            Try
                ' Without a laudo no file is written and every ByRef value keeps what the caller
                ' passed.
                If Trim(Config.paf_laudo) = "" Then
                    MsgBox("Laudo do PAF-ECF não encontrado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Sub
                End If
                Dim Campo As String
                Dim NaoPrecisaGerar As String
                Dim ArqtoTXT As String
                Dim MD5txt As String
                Dim MD5TXTOld As String
                Dim MD5old As String
                ' Each record is built as an array of fields; the loop below concatenates them
                ' into one element of Linhas, so one array element becomes one line of the file.
                Campos = {"N1", cComCLS.NumeroFormatoPAF("N1", "CNPJ da Desenvolvedora", "11222333000181", 14, False, 2) _
                , cComCLS.StringFormatoPAF("N1", "Inscrição Estadual da Desenvolvedor", "", 14) _
                , cComCLS.StringFormatoPAF("N1", "Inscrição Municipal da Desenvolvedor", "12345678", 14) _
                , cComCLS.StringFormatoPAF("N1", "Razão Social", "SELLERIO SISTEMAS DE AUTOMACAO LTDA", 50)}
                ' Linhas starts with one empty element, and every later record grows it by one
                ' with ReDim Preserve. After N1 and N2 it has 2 elements, and each existing file
                ' adds another.
                ReDim Linhas(0)
                For Each Campo In Campos
                    Linhas(Linhas.Length - 1) &= Campo
                Next
                Campos = {"N2", cComCLS.StringFormatoPAF("N2", "Laudo do PAF-ECF", Config.paf_laudo.ToUpper, 10) _
                , cComCLS.StringFormatoPAF("N2", "Nome do PAF-ECF", "PRIRIRO SELLERIO", 50) _
                , cComCLS.StringFormatoPAF("N2", "Versão do PAF-ECF", Config.ConfigTextoVersao, 10)}
                ReDim Preserve Linhas(Linhas.Length)
                For Each Campo In Campos
                    Linhas(Linhas.Length - 1) &= Campo
                Next
                ' Campos is reused as a three-slot array for the N3 records; every slot is
                ' overwritten for each file.
                Campos = New String(2) {}
                ' Same row-count rule as the identification report; a missing file gets no N3
                ' record and is not counted.
                For ii = 0 To ListaArqsPAF().Length / ListaArqsPAF().Rank - 1
                    NaoPrecisaGerar = ListaArqsPAF()(ii, 1)
                    If IO.File.Exists(NaoPrecisaGerar) Then
                        MD5old = MD5.GetMD5HashFile(NaoPrecisaGerar)
                        Campos(0) = "N3"
                        Campos(1) = cComCLS.StringFormatoPAF("N3", "Nome do arquivo", Path.GetFileName(NaoPrecisaGerar).ToUpper, 50)
                        ' The file name is upper-cased at width 50 and the MD5 upper-cased at
                        ' width 32.
                        Campos(2) = cComCLS.StringFormatoPAF("N3", "Código de autenticação", MD5old.ToUpper, 32)
                        ' The MD5 of this one file, not upper-cased, is handed back through
                        ' MD5PrincipalExe; if no listed file has this name, the caller's value
                        ' stays.
                        If Path.GetFileName(NaoPrecisaGerar) = "SelleRioNet.exe" Then
                            MD5PrincipalExe = MD5old
                        End If
                        ReDim Preserve Linhas(Linhas.Length)
                        For Each Campo In Campos
                            Linhas(Linhas.Length - 1) &= Campo
                        Next
                        QtdRegistrosN3 += 1
                    End If
                Next
                ' The N9 trailer carries the number of N3 records written, so 4 existing files
                ' give 4.
                Campos = {Nothing, "N9", cComCLS.NumeroFormatoPAF("N9", "CNPJ da Desenvolvedora", "11222333000181", 14, False, 2) _
                , cComCLS.StringFormatoPAF("N9", "Inscrição Estadual da Desenvolvedor", "", 14) _
                , cComCLS.NumeroFormatoPAF("N9", "Total de registros tipo N3", QtdRegistrosN3, 6, False, 2)}
                ReDim Preserve Linhas(Linhas.Length)
                For Each Campo In Campos
                    Linhas(Linhas.Length - 1) &= Campo
                Next
                ArqtoTXT = "c:\ms\sellerionet\PDV\Anexo_III.txt"
                MD5txt = "c:\ms\sellerionet\PDV\MD5.txt"
                MD5TXTOld = "c:\ms\sellerionet\PDV\MD5.bkp"
                ' Anexo_X.txt and any old Anexo_III.txt are deleted first, so AppendAllLines
                ' creates a fresh file holding exactly these lines.
                If IO.File.Exists("c:\ms\sellerionet\PDV\Anexo_X.txt") Then IO.File.Delete("c:\ms\sellerionet\PDV\Anexo_X.txt")
                If IO.File.Exists(ArqtoTXT) Then IO.File.Delete(ArqtoTXT)
                IO.File.AppendAllLines(ArqtoTXT, Linhas)
                ' A non-empty reply from PAFGeraEAD is only displayed, and the run continues.
                Dim TextoSegMD5all As String = cSeg.PAFGeraEAD(ArqtoTXT) : If TextoSegMD5all <> "" Then MsgBox(TextoSegMD5all)
                pathMD5all = ArqtoTXT
                ' The hash is taken after the signing call, so it covers the file as it stands
                ' once that call returns.
                MD5old = MD5.GetMD5HashFile(ArqtoTXT).ToUpper
                'Salva o md5 do arquivo de texto para autenticação.
                MD5ListaDeArqs = MD5old
                arqMD5 = FreeFile()
                ' MD5.txt is opened for output, so its previous contents are replaced by the hash
                ' written with Print.
                FileOpen(arqMD5, "c:\ms\sellerionet\PDV\MD5.txt", OpenMode.Output, OpenAccess.Write, OpenShare.Default, -1)
                Print(arqMD5, MD5old)
                FileClose(arqMD5)
            Catch ex As Exception
                ' The error is logged with True as the last argument, and any ByRef values set
                ' before the failure keep those values.
                cComCLS.cErro.GravaLogErro(ex, Me, "", True)
            End Try
        Finally
            ' Finally runs on every exit, including the early Exit Sub for a missing laudo, and it
            ' releases the local MD5 helper. cComCLS stays assigned, since every other method of
            ' this object calls through it.
            MD5 = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Issues the entry note for the ingredients and the exit note for the composed products sold
    ''' on the latest movement day before now. It returns True without issuing when there is no
    ''' earlier movement or when that day is older than the stored last-note date. Entry goes first;
    ''' if it fails, False is returned and the exit note is not attempted. Afterwards the stored
    ''' date is set to the current time, so a later call for the same movement day returns early.
    ''' </summary>
    Public Function GeraNfeReclassificacaoProd() As Boolean
        Dim strAcao As String = "LANC. EFET.TIT.RECLASS.MERC.DECOR.FORM.KIT OU DESAGR."
        Dim LancarNoEstoque As Boolean = True
        Dim Vias As String
        Dim AutDataMovimento As Date, AutDataUltimaNota As Date
        Dim TipoNota As String
        Try
            ' DataUltimoMovimento returns False both when there is no earlier movement and after a
            ' logged error; either way nothing is issued and True is returned.
            If Not DataUltimoMovimento(AutDataMovimento) Then
                Return True
            End If
            ' If reading the stored date fails, no note is issued and the function returns False.
            If Not DataUltimaNFe(AutDataUltimaNota) Then
                Return False
            End If
            ' An equal date does not return, so a movement day that matches the stored date is
            ' still processed.
            If AutDataMovimento < AutDataUltimaNota Then
                Return True
            End If
            ' TipoNota is a String, so it holds "0" and then "1"; its value goes into the error
            ' log to show which note was in progress.
            TipoNota = 0 'Nota de entrada
            ' The entry note is built from QueryEntradaInsumos for that day, with the stock-launch
            ' flag set and the action text above.
            If Not cComCLS.EmiteNFe("0", Config.ConexaoDados, 0, ConfigLoja, "0", "", "", "", "", "", "", "", "", "", "", "", "", "", QueryEntradaInsumos(AutDataMovimento), Vias, "", strAcao, TipoNota, LancarNoEstoque, "", 0, "", 0, Nothing) Then
                Return False
            End If
            TipoNota = 1 'Nota de saida
            If Not cComCLS.EmiteNFe("0", Config.ConexaoDados, 0, ConfigLoja, "0", "", "", "", "", "", "", "", "", "", "", "", "", "", QuerySaidaInsumos(AutDataMovimento), Vias, "", strAcao, TipoNota, LancarNoEstoque, "", 1, "", 0, Nothing) Then
                Return False
            End If
            ' A failed date update only warns: both notes are already issued, so True is still
            ' returned.
            If Not AtualizaDataUltimaNFe() Then
                MsgBox("Erro ao atualizar a data de geração da nota fiscal de Reclassificação de Mercadoria", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
            Return True
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "Tipo de Nota: " & TipoNota, True)
        End Try
    End Function

    ''' <summary>
    ''' Finds the latest [DATA MOVIMENTO] for ConfigLoja in either the server or the local ECF log
    ''' that is earlier than crtData(Now). Returns False when no such row exists, when the value is
    ''' null, or after a logged error; DataMov is assigned only on success.
    ''' </summary>
    Private Function DataUltimoMovimento(ByRef DataMov As Date) As Boolean
        Dim dsMov As New DataSet
        Try
            Dim sql As String = " SELECT TOP 1 * FROM ("
            sql &= "     SELECT [DATA MOVIMENTO] FROM [ECF LOG] "
            sql &= "     WHERE [Nº LOJA] = " & ConfigLoja
            sql &= " UNION ALL"
            sql &= "     SELECT [DATA MOVIMENTO] FROM [ECF LOG LOCAL]"
            sql &= "     WHERE [Nº LOJA] = " & ConfigLoja
            sql &= " ) AS TMP"
            sql &= " WHERE [DATA MOVIMENTO] < " & crtData(Now)
            sql &= " ORDER BY [DATA MOVIMENTO] DESC"

            dsMov = cComCLS.RetornaDataSet(Config.ConexaoDados, sql, False, True)
            If dsMov.Tables(0).Rows.Count = 0 Then
                Return False 'Não há movimentação anterior à data atual
            ElseIf IsDBNull(dsMov.Tables(0).Rows(0)("Data Movimento")) Then
                Return False 'Não há movimentação anterior à data atual
            End If
            DataMov = dsMov.Tables(0).Rows(0)("Data Movimento")
            Return True
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Stamps DataNFeInsumo with crtData(Now). The UPDATE has no WHERE, so every row of the
    ''' settings table receives the value; a failed update or a logged error returns False.
    ''' </summary>
    Private Function AtualizaDataUltimaNFe() As Boolean
        Try
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, "Update [Configurações Fechamento Caixa] set DataNFeInsumo = " & crtData(Now), False, True, False) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Reads DataNFeInsumo. A missing row or a null value is not an error: the function returns
    ''' True with DataMov left at the fixed default set on entry, so a movement day later than that
    ''' default is processed. Only an exception gives False.
    ''' </summary>
    Private Function DataUltimaNFe(ByRef DataMov As Date) As Boolean
        Dim dsMov As New DataSet
        Try
            DataMov = "01/01/2000"
            Dim sql As String = " SELECT DATANFEINSUMO FROM [CONFIGURAÇÕES FECHAMENTO CAIXA]"
            dsMov = cComCLS.RetornaDataSet(Config.ConexaoDados, sql, False, True)
            If dsMov.Tables(0).Rows.Count = 0 Then
                Return True 'Não há data de última nota gravada
            ElseIf IsDBNull(dsMov.Tables(0).Rows(0)("DATANFEINSUMO")) Then
                Return True 'Não há data de última nota gravada
            End If
            DataMov = dsMov.Tables(0).Rows(0)("DATANFEINSUMO")
            Return True
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the ingredient lines for the entry note: every component of each composed product
    ''' sold on dtData in ConfigLoja, from the server logs and from the local logs joined by UNION
    ''' ALL. Cancelled coupons and cancelled items are left out. On an exception the error is logged
    ''' and the function returns Nothing.
    ''' </summary>
    Private Function QueryEntradaInsumos(dtData As Date) As DataSet
        Dim dsProd As New DataSet
        'Entra no estoque de ingredientes
        Dim sExecute As String
        Try
            sExecute = "SELECT * "
            sExecute += "FROM  (SELECT c.[Código Composição]                AS [Código Produto], "
            sExecute += "              e.[Nome Produto], "
            ' Unit cost is [Preço Compra] divided by [Dividido por], with 1 standing in for null:
            ' a cost of 10 split by 4 gives 2.5.
            sExecute += "              e.[Preço Compra] / Isnull(e.[Dividido por], 1)  AS [Preço], "
            sExecute += "              e.[Imposto], "
            sExecute += "              e.[Tributo], "
            ' Quantity is the sold quantity times the component's quantity in the composition,
            ' summed: 3 kits that each use 0.2 of a component add 0.6 for it.
            sExecute += "              SUM(i.[Quantidade] * c.[Quantidade]) AS [Quantidade], "
            sExecute += "              e.[Unidade], "
            ' CFOP, CST, CST_PIS and CST_COFINS are fixed literals here rather than values read
            ' from the product, and the tax-substitution, discount and tribute columns are fixed
            ' zeros or empty strings, so every row has the same column set that EmiteNFe receives.
            sExecute += "              '1926'                               AS [CFOP], "
            sExecute += "              '040'                                 AS [CST], "
            sExecute += "              '0'                                  AS [Cobrar Serviço], "
            sExecute += "              e.[COD_NCM], "
            sExecute += "              Isnull(e.[PIS_valor], 0)             AS [PIS_valor], "
            sExecute += "              Isnull(e.[PIS], 0)                   AS [PIS], "
            sExecute += "              Isnull(e.[PIS_Tipo_Calculo], '')     AS [PIS_Tipo_Calculo], "
            sExecute += "              '07'                                 AS [CST_PIS], "
            sExecute += "              Isnull(e.[TIPO_ITEM], '')            AS [TIPO_ITEM], "
            sExecute += "              '07'                                 AS [CST_COFINS], "
            sExecute += "              Isnull(e.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO], "
            sExecute += "              Isnull(e.[COFINS_VALOR], 0)          AS [COFINS_VALOR], "
            sExecute += "              Isnull(e.[COFINS], 0)                AS [COFINS], "
            sExecute += "              Isnull(e.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
            sExecute += "              0   AS [CSOSN], "
            sExecute += "              0   AS [BC_ICMSST_Entrada], "
            sExecute += "              0   AS [Valor_ICMSST_Entrada], "
            sExecute += "              0   AS [Cod_Fornecedor_ST], "
            sExecute += "              ''  AS [NF_Fornec_ST], "
            sExecute += "              ''  AS [Serie_NF_ST], "
            sExecute += "	             0   AS [descontoSocioTorcedor],"
            sExecute += "	             0   AS [cpfSocioTorcedor],"
            sExecute += "	             0   AS [ValorTributosOlhoImposto], "
            sExecute += "	             0   AS [ValorTributosFederais], "
            sExecute += "	             0   AS [ValorTributosEstaduais], "
            sExecute += "	             0   AS [ValorTributosMunicipais], "
            sExecute += "	             ''  AS Fonte, "
            sExecute += "	             ''  AS Chave, "
            sExecute += "	             0   AS ValorDesconto "
            sExecute += "       FROM   [ecf log] l, "
            sExecute += "              [ecf item log] i, "
            sExecute += "              [composições] c, "
            sExecute += "              [Estoque] e, "
            sExecute += "              [Estoque] f "
            ' Join path: each log row to its items by COO, CCF, serial and date; each item to the
            ' composed product f and to its composition rows c; each c to the component e, whose
            ' store filter picks ConfigLoja.
            sExecute += "       WHERE  e.[Código Produto] = c.[Código Composição] "
            sExecute += "              AND c.[Código Composto] = i.[Código item] "
            sExecute += "              AND f.[Código Produto] = i.[Código item] "
            sExecute += "              AND l.[COO] = i.[COO] "
            sExecute += "              AND l.[CCF] = i.[CCF] "
            sExecute += "              AND l.[Nº Serie ECF] = i.[Nº Serie ECF] "
            sExecute += "              AND l.[Data Movimento] = i.[Data Movimento] "
            sExecute += "              AND f.[Produto Composto] = 1 "
            sExecute += "              AND l.[Cancelado] <> 'S' "
            sExecute += "              AND i.[Cancelado] <> 'S' "
            sExecute += "              AND e.[Loja] = " & ConfigLoja
            sExecute += "              AND L.[Data Movimento] = " & crtData(dtData)
            sExecute += "       GROUP  BY c.[Código Composição], "
            sExecute += "                 e.[Nome Produto], "
            sExecute += "                 e.[Preço Compra], "
            sExecute += "                 e.[Dividido por], "
            sExecute += "                 e.[Imposto], "
            sExecute += "                 e.[Tributo], "
            sExecute += "                 e.[Unidade], "
            sExecute += "                 e.[CFOP_Venda], "
            sExecute += "                 e.[CST_CSOSN_Venda], "
            sExecute += "                 e.[COD_NCM], "
            sExecute += "                 e.[PIS_valor], "
            sExecute += "                 e.[PIS], "
            sExecute += "                 e.[PIS_Tipo_Calculo], "
            sExecute += "                 e.[CST_PIS], "
            sExecute += "                 e.[TIPO_ITEM], "
            sExecute += "                 e.[COFINS_valor], "
            sExecute += "                 e.[COFINS], "
            sExecute += "                 e.[COFINS_Tipo_Calculo], "
            sExecute += "                 e.[CST_COFINS], "
            sExecute += "                 e.[PER_REDUCAO_BC_ICMS] "
            ' UNION ALL keeps the rows of both halves separately, so a component found on both
            ' sides appears twice rather than summed into one line.
            sExecute += "       UNION ALL "
            sExecute += "       SELECT c.[Código Composição]                AS [Código Produto], "
            sExecute += "              e.[Nome Produto], "
            ' As in the server branch, the price is [Preço Compra] divided by [Dividido por].
            sExecute += "              e.[Preço Compra] / Isnull(e.[Dividido por], 1)  AS [Preço], "
            sExecute += "              e.[Imposto], "
            sExecute += "              e.[Tributo], "
            sExecute += "              SUM(i.[Quantidade] * c.[Quantidade]) AS [Quantidade], "
            sExecute += "              e.[Unidade], "
            sExecute += "              '1926'                               AS [CFOP], "
            sExecute += "              '040'                                 AS [CST], "
            sExecute += "              '0'                                  AS [Cobrar Serviço], "
            sExecute += "              e.[COD_NCM], "
            sExecute += "              Isnull(e.[PIS_valor], 0)             AS [PIS_valor], "
            sExecute += "              Isnull(e.[PIS], 0)                   AS [PIS], "
            sExecute += "              Isnull(e.[PIS_Tipo_Calculo], '')     AS [PIS_Tipo_Calculo], "
            sExecute += "              '07'                                 AS [CST_PIS], "
            sExecute += "              Isnull(e.[TIPO_ITEM], '')            AS [TIPO_ITEM], "
            sExecute += "              '07'                                 AS [CST_COFINS], "
            sExecute += "              Isnull(e.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO], "
            sExecute += "              Isnull(e.[COFINS_VALOR], 0)          AS [COFINS_VALOR], "
            sExecute += "              Isnull(e.[COFINS], 0)                AS [COFINS], "
            sExecute += "              Isnull(e.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
            sExecute += "              0   AS [CSOSN], "
            sExecute += "              0   AS [BC_ICMSST_Entrada], "
            sExecute += "              0   AS [Valor_ICMSST_Entrada], "
            sExecute += "              0   AS [Cod_Fornecedor_ST], "
            sExecute += "              ''  AS [NF_Fornec_ST], "
            sExecute += "              ''  AS [Serie_NF_ST], "
            sExecute += "	             0   AS [descontoSocioTorcedor],"
            sExecute += "	             0   AS [cpfSocioTorcedor],"
            sExecute += "	             0   AS [ValorTributosOlhoImposto], "
            sExecute += "	             0   AS [ValorTributosFederais], "
            sExecute += "	             0   AS [ValorTributosEstaduais], "
            sExecute += "	             0   AS [ValorTributosMunicipais], "
            sExecute += "	             ''  AS Fonte, "
            sExecute += "	             ''  AS Chave, "
            sExecute += "	             0   AS ValorDesconto "
            ' The local half uses the same columns, grouping and filters over the local log
            ' tables.
            sExecute += "       FROM   [ecf log Local] l, "
            sExecute += "              [ecf item log Local] i, "
            sExecute += "              [composições] c, "
            sExecute += "              [Estoque] e, "
            sExecute += "              [Estoque] f "
            sExecute += "       WHERE  e.[Código Produto] = c.[Código Composição] "
            sExecute += "              AND c.[Código Composto] = i.[Código item] "
            sExecute += "              AND f.[Código Produto] = i.[Código item] "
            sExecute += "              AND l.[COO] = i.[COO] "
            sExecute += "              AND l.[CCF] = i.[CCF] "
            sExecute += "              AND l.[Nº Serie ECF] = i.[Nº Serie ECF] "
            sExecute += "              AND l.[Data Movimento] = i.[Data Movimento] "
            sExecute += "              AND f.[Produto Composto] = 1 "
            sExecute += "              AND l.[Cancelado] <> 'S' "
            sExecute += "              AND i.[Cancelado] <> 'S' "
            sExecute += "              AND e.[Loja] = " & ConfigLoja
            sExecute += "              AND L.[Data Movimento] = " & crtData(dtData)
            sExecute += "       GROUP  BY c.[Código Composição], "
            sExecute += "                 e.[Nome Produto], "
            sExecute += "                 e.[Preço Compra], "
            sExecute += "                 e.[Dividido por], "
            sExecute += "                 e.[Imposto], "
            sExecute += "                 e.[Tributo], "
            sExecute += "                 e.[Unidade], "
            sExecute += "                 e.[CFOP_Venda], "
            sExecute += "                 e.[CST_CSOSN_Venda], "
            sExecute += "                 e.[COD_NCM], "
            sExecute += "                 e.[PIS_valor], "
            sExecute += "                 e.[PIS], "
            sExecute += "                 e.[PIS_Tipo_Calculo], "
            sExecute += "                 e.[CST_PIS], "
            sExecute += "                 e.[TIPO_ITEM], "
            sExecute += "                 e.[COFINS_valor], "
            sExecute += "                 e.[COFINS], "
            sExecute += "                 e.[COFINS_Tipo_Calculo], "
            sExecute += "                 e.[CST_COFINS], "
            sExecute += "                 e.[PER_REDUCAO_BC_ICMS]) AS tmp "
            sExecute += "ORDER  BY [Código Produto]  "

            dsProd = New DataSet
            dsProd = cComCLS.RetornaDataSet(Config.ConexaoDados, sExecute, False, True)
            QueryEntradaInsumos = dsProd
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

    ''' <summary>
    ''' Returns the lines for the exit note: the composed products themselves as sold on dtData in
    ''' ConfigLoja, at sale price, from the server and local logs. Only composed products whose
    ''' [Preço Compra] is 0 are included, and only from coupons and items that are not cancelled. On
    ''' an exception the error is logged and Nothing is returned.
    ''' </summary>
    Private Function QuerySaidaInsumos(dtData As Date) As DataSet
        Dim dsProd As New DataSet
        'Saida do estoque de produtos
        Dim sExecute As String
        Try
            sExecute = "Select * from ("
            sExecute += "SELECT		  e.[Código Produto], "
            sExecute += "              e.[Nome Produto], "
            sExecute += "              e.[Preço Venda] AS [Preço], "
            sExecute += "              e.[Imposto], "
            sExecute += "              e.[Tributo], "
            ' Quantity is the plain sum of sold units, with no composition multiplier: two coupons
            ' of 1 and 2 give 3.
            sExecute += "              SUM(i.[Quantidade]) AS [Quantidade], "
            sExecute += "              e.[Unidade], "
            ' Fixed CFOP and tax-code literals; they differ from the entry query only in the CFOP.
            sExecute += "              '5926'                               AS [CFOP], "
            sExecute += "              '040'                                 AS [CST], "
            sExecute += "              '0'                                  AS [Cobrar Serviço], "
            sExecute += "              e.[COD_NCM], "
            sExecute += "              Isnull(e.[PIS_valor], 0)             AS [PIS_valor], "
            sExecute += "              Isnull(e.[PIS], 0)                   AS [PIS], "
            sExecute += "              Isnull(e.[PIS_Tipo_Calculo], '')     AS [PIS_Tipo_Calculo], "
            sExecute += "              '07'                                 AS [CST_PIS], "
            sExecute += "              Isnull(e.[TIPO_ITEM], '')            AS [TIPO_ITEM], "
            sExecute += "              '07'                                 AS [CST_COFINS], "
            sExecute += "              Isnull(e.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO], "
            sExecute += "              Isnull(e.[COFINS_VALOR], 0)          AS [COFINS_VALOR], "
            sExecute += "              Isnull(e.[COFINS], 0)                AS [COFINS], "
            sExecute += "              Isnull(e.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
            sExecute += "              0   AS [CSOSN], "
            sExecute += "              0   AS [BC_ICMSST_Entrada], "
            sExecute += "              0   AS [Valor_ICMSST_Entrada], "
            sExecute += "              0   AS [Cod_Fornecedor_ST], "
            sExecute += "              ''  AS [NF_Fornec_ST], "
            sExecute += "              ''  AS [Serie_NF_ST], "
            sExecute += "	             0   AS [descontoSocioTorcedor],"
            sExecute += "	             0   AS [cpfSocioTorcedor],"
            sExecute += "	             0   AS [ValorTributosOlhoImposto], "
            sExecute += "	             0   AS [ValorTributosFederais], "
            sExecute += "	             0   AS [ValorTributosEstaduais], "
            sExecute += "	             0   AS [ValorTributosMunicipais], "
            sExecute += "	             ''  AS Fonte, "
            sExecute += "	             ''  AS Chave, "
            sExecute += "	             0   AS ValorDesconto "
            sExecute += "       FROM   [ecf log] l, "
            sExecute += "              [ecf item log] i,               "
            sExecute += "              [Estoque] e"
            sExecute += "       WHERE  e.[Código Produto] = i.[Código item] "
            sExecute += "              AND l.[COO] = i.[COO] "
            sExecute += "              AND l.[CCF] = i.[CCF] "
            sExecute += "              AND l.[Nº Serie ECF] = i.[Nº Serie ECF] "
            sExecute += "              AND l.[Data Movimento] = i.[Data Movimento] "
            sExecute += "              AND e.[Produto Composto] = 1 "
            sExecute += "              AND l.[Cancelado] <> 'S' "
            sExecute += "              AND i.[Cancelado] <> 'S' "
            sExecute += "              AND e.[Loja] = " & ConfigLoja
            sExecute += "              AND L.[Data Movimento] = " & crtData(dtData)
            sExecute += "              AND e.[Preço Compra] = 0"
            sExecute += "       GROUP  BY e.[Código Produto], "
            sExecute += "                 e.[Nome Produto], "
            sExecute += "                 e.[Preço Venda], "
            sExecute += "                 e.[Imposto], "
            sExecute += "                 e.[Tributo], "
            sExecute += "                 e.[Unidade], "
            sExecute += "                 e.[CFOP_Venda], "
            sExecute += "                 e.[CST_CSOSN_Venda], "
            sExecute += "                 e.[COD_NCM], "
            sExecute += "                 e.[PIS_valor], "
            sExecute += "                 e.[PIS], "
            sExecute += "                 e.[PIS_Tipo_Calculo], "
            sExecute += "                 e.[CST_PIS], "
            sExecute += "                 e.[TIPO_ITEM], "
            sExecute += "                 e.[COFINS_valor], "
            sExecute += "                 e.[COFINS], "
            sExecute += "                 e.[COFINS_Tipo_Calculo], "
            sExecute += "                 e.[CST_COFINS], "
            sExecute += "                 e.[PER_REDUCAO_BC_ICMS] "
            ' The local half follows; as in the entry query, UNION ALL keeps a product found on
            ' both sides as two rows.
            sExecute += " union all "
            sExecute += " SELECT       e.[Código Produto], "
            sExecute += "              e.[Nome Produto], "
            sExecute += "              e.[Preço Venda] AS [Preço], "
            sExecute += "              e.[Imposto], "
            sExecute += "              e.[Tributo], "
            sExecute += "              SUM(i.[Quantidade]) AS [Quantidade], "
            sExecute += "              e.[Unidade], "
            sExecute += "              '5926'                               AS [CFOP], "
            sExecute += "              '040'                                 AS [CST], "
            sExecute += "              '0'                                  AS [Cobrar Serviço], "
            sExecute += "              e.[COD_NCM], "
            sExecute += "              Isnull(e.[PIS_valor], 0)             AS [PIS_valor], "
            sExecute += "              Isnull(e.[PIS], 0)                   AS [PIS], "
            sExecute += "              Isnull(e.[PIS_Tipo_Calculo], '')     AS [PIS_Tipo_Calculo], "
            sExecute += "              '07'                                 AS [CST_PIS], "
            sExecute += "              Isnull(e.[TIPO_ITEM], '')            AS [TIPO_ITEM], "
            sExecute += "              '07'                                 AS [CST_COFINS], "
            sExecute += "              Isnull(e.[COFINS_TIPO_CALCULO], '')  AS [COFINS_TIPO_CALCULO], "
            sExecute += "              Isnull(e.[COFINS_VALOR], 0)          AS [COFINS_VALOR], "
            sExecute += "              Isnull(e.[COFINS], 0)                AS [COFINS], "
            sExecute += "              Isnull(e.[PER_REDUCAO_BC_ICMS], 0)   AS [PER_REDUCAO_BC_ICMS], "
            sExecute += "              0   AS [CSOSN], "
            sExecute += "              0   AS [BC_ICMSST_Entrada], "
            sExecute += "              0   AS [Valor_ICMSST_Entrada], "
            sExecute += "              0   AS [Cod_Fornecedor_ST], "
            sExecute += "              ''  AS [NF_Fornec_ST], "
            sExecute += "              ''  AS [Serie_NF_ST], "
            sExecute += "	             0   AS [descontoSocioTorcedor],"
            sExecute += "	             0   AS [cpfSocioTorcedor],"
            sExecute += "	             0   AS [ValorTributosOlhoImposto], "
            sExecute += "	             0   AS [ValorTributosFederais], "
            sExecute += "	             0   AS [ValorTributosEstaduais], "
            sExecute += "	             0   AS [ValorTributosMunicipais], "
            sExecute += "	             ''  AS Fonte, "
            sExecute += "	             ''  AS Chave, "
            sExecute += "	             0   AS ValorDesconto "
            sExecute += "       FROM   [ecf log local] l, "
            sExecute += "              [ecf item log local] i,               "
            sExecute += "              [Estoque] e"
            sExecute += "       WHERE  e.[Código Produto] = i.[Código item] "
            sExecute += "              AND l.[COO] = i.[COO] "
            sExecute += "              AND l.[CCF] = i.[CCF] "
            sExecute += "              AND l.[Nº Serie ECF] = i.[Nº Serie ECF] "
            sExecute += "              AND l.[Data Movimento] = i.[Data Movimento] "
            sExecute += "              AND e.[Produto Composto] = 1 "
            sExecute += "              AND l.[Cancelado] <> 'S' "
            sExecute += "              AND i.[Cancelado] <> 'S' "
            sExecute += "              AND e.[Loja] = " & ConfigLoja
            sExecute += "              AND L.[Data Movimento] = " & crtData(dtData)
            sExecute += "              AND e.[Preço Compra] = 0"
            sExecute += "       GROUP  BY e.[Código Produto], "
            sExecute += "                 e.[Nome Produto], "
            sExecute += "                 e.[Preço Venda], "
            sExecute += "                 e.[Imposto], "
            sExecute += "                 e.[Tributo], "
            sExecute += "                 e.[Unidade], "
            sExecute += "                 e.[CFOP_Venda], "
            sExecute += "                 e.[CST_CSOSN_Venda], "
            sExecute += "                 e.[COD_NCM], "
            sExecute += "                 e.[PIS_valor], "
            sExecute += "                 e.[PIS], "
            sExecute += "                 e.[PIS_Tipo_Calculo], "
            sExecute += "                 e.[CST_PIS], "
            sExecute += "                 e.[TIPO_ITEM], "
            sExecute += "                 e.[COFINS_valor], "
            sExecute += "                 e.[COFINS], "
            sExecute += "                 e.[COFINS_Tipo_Calculo], "
            sExecute += "                 e.[CST_COFINS], "
            sExecute += "                 e.[PER_REDUCAO_BC_ICMS] "
            sExecute += ") as TMP"
            sExecute += " ORDER  BY [Código Produto]  "

            dsProd = cComCLS.RetornaDataSet(Config.ConexaoDados, sExecute, False, True)
            QuerySaidaInsumos = dsProd
        Catch ex As Exception
            cComCLS.cErro.GravaLogErro(ex, Me, "", False)
        End Try
    End Function

End Class
