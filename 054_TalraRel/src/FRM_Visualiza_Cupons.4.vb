' Fills the receipt search grid of this form from its search boxes and from caller-set fields
' (numCupom, dataCaixa, numLoja, arzTipo). The mode in arzTipo chooses one set of table names, a
' connection string and a server flag, and every later query uses that set. A grouped query over
' the sales table, joined with clients, the fiscal log, signed accounts and online integrations,
' is bound to GridControl2 through the form-level dsV. A second query over cancelled accounts is
' then read row by row, with DBNull turned into Nullo, and each row is passed to NewRowDataset
' with 1 where the first query returns 0 in its Cancelado column. The row count of GridView2 then
' sets the result, the focus and whether CupomSelect runs.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_Visualiza_Cupons
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when GridView2 ends with rows. Any early exit, an exception, or an empty
    ''' grid leaves the VB default of False. ComERRO only decides whether an empty result shows a
    ''' message.
    ''' </summary>
    Public Function GradePreenche(ByVal ComERRO As Boolean) As Boolean
        Dim dataPadrao As String
        Dim dataPadraoNula As String
        ' These five hold table names, and SQL00 holds a connection string. Only the arzTipo
        ' blocks below set them, and both queries splice them into FROM clauses and subqueries.
        Dim Vendas2SQL As String
        Dim EcfLogSQL As String
        Dim NewValSQL As String
        Dim ProdutoSQL As String
        Dim CartoesSQL As String
        Dim SQL00 As String
        ' Passed unchanged to every ComCLS.RetornaDataSet call. Only the closed-cash mode sets it
        ' from configuration.
        Dim ComServidorLocal As Boolean
        ' Holds an "AND C.[Nº Cupom] IN (...)" fragment built from the table search. When it is
        ' non-empty it replaces the table filter in the first query.
        Dim BuscaCup As String
        Dim ComandoSQL As String
        Try
            ' VB string "=" treats Nothing as "". A Nothing dataCaixa therefore satisfies this
            ' test as well as the Is Nothing test below.
            If dataCaixa = String.Empty Then
                dataPadrao = "11"
            End If
            If dataCaixa Is Nothing Then
                dataPadraoNula = "11"
            End If
            ' All three caller fields must be non-empty before the receipt box is prefilled.
            ' Otherwise the store number falls back to the configured store, which every WHERE
            ' clause below uses.
            If numCupom <> "" And dataCaixa <> "" And numLoja <> "" Then
                txtCupom.Text = numCupom
                If dataCaixa Is Nothing Then
                    txtDataCaixa.Text = ""
                End If
            Else
                numLoja = ClasseFuncoesGerais.ConfigLoja
            End If
            ' At least one of the eight boxes must hold non-blank text. If all are blank, the user
            ' is warned, focus returns to the date box and the function returns False.
            If Trim(txtDataCaixa.Text) = "" And Trim(txtCaixa.Text) = "" And Trim(txtCupom.Text) = "" _
                    And Trim(txtMesaPesquisa.Text) = "" And Trim(txtCPF.Text) = "" And Trim(txtCNPJ.Text) = "" _
                    And Trim(txtNome.Text) = "" And Trim(txtRG.Text) = "" Then

                MsgBox("Use algum critério para a pesquisa !", vbExclamation, Config.paf_nome)
                LimpaeFoco(txtDataCaixa, False)
                Exit Function
            End If

            ' The non-closed modes join the signed-account table by a four-part name on
            ' Config.ServidorDados (see the FROM clause). The linked server is therefore checked
            ' before any query is built.
            If Not BancoDados.Util.LinkedServer.linkedValida(Config.ServidorDados, Config.ConexaoDadosLocal) Then
                GradePreenche = False
                Exit Function
            End If
            ' Local mode reads the "Local" tables over the local connection and passes False as
            ' the server flag.
            If arzTipo = "CUPONS LOCAL" Then
                Vendas2SQL = "Caixa Local"
                EcfLogSQL = "ECF LOG LOCAL"
                NewValSQL = "Contas Canceladas Local"
                ProdutoSQL = "Produto Local"
                CartoesSQL = "Cartões Pagos Local"
                SQL00 = Config.ConexaoDadosLocal
                ComServidorLocal = False
            End If
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                ' Closed-cash mode first reads the "Usar Web Service" setting from the local
                ' network configuration. A failed read aborts, and the value read (Retorno1)
                ' becomes the server flag for every query.
                If ComCLS.ProcuraCampoBD1("Usar Web Service", Config.ConexaoDadosLocal, "SELECT [Usar Web Service] FROM [Configurações Rede]", False, True) = False Then
                    GradePreenche = False
                    Exit Function
                End If
                Vendas2SQL = "Caixa"
                EcfLogSQL = "ECF LOG"
                NewValSQL = "Contas Canceladas"
                ProdutoSQL = "Produto"
                CartoesSQL = "Cartões Pagos"
                SQL00 = Config.ConexaoDados
                ComServidorLocal = CBool2(ComCLS.Retorno1)
            End If
            ' Last-receipt mode asks a stored procedure for the latest receipt and its table. It
            ' writes both into the search boxes, so the normal filters below narrow the queries to
            ' that receipt.
            If arzTipo = "ULTIMO CUPOM" Then
                If ComCLS.ProcuraCampoBD("Nº Cupom", "Mesa", Config.ConexaoDadosLocal, "Execute Visualiza_Ultimo_Recebimento 0", False) = False Then
                    GradePreenche = False
                    Exit Function
                End If
                Me.txtCupom.Text = ComCLS.Retorno1
                txtMesaPesquisa.Text = ComCLS.Retorno2

                ' With no last receipt, both queries are skipped. The outcome then depends only on
                ' what GridView2 already shows.
                If Me.txtCupom.Text = "" Then
                    GoTo VerificaGrade
                End If
                Vendas2SQL = "Caixa Local"
                EcfLogSQL = "ECF LOG LOCAL"
                NewValSQL = "Contas Canceladas Local"
                ProdutoSQL = "Produto Local"
                CartoesSQL = "Cartões Pagos Local"
                SQL00 = Config.ConexaoDadosLocal
                ComServidorLocal = False
            End If

            ' A table number is searched through the cards table, where [Cartão] holds that
            ' number. Example: rows with receipts 101 and 102 give "AND C.[Nº Cupom] IN
            ' (101,102)".
            If Me.txtMesaPesquisa.Text <> "" Then
                Dim dsMesa_ As New DataSet
                dsMesa_ = ComCLS.RetornaDataSet(SQL00, "SELECT [Nº Cupom] FROM [" & CartoesSQL & "] WHERE [Cartão] = " & crtNumero(Me.txtMesaPesquisa.Text) & " AND [Loja] = " & crtNumero(numLoja), ComServidorLocal, True)
                If dsMesa_.Tables(0).Rows.Count <> 0 Then
                    BuscaCup = "AND C.[Nº Cupom] IN ("
                    For i As Integer = 0 To dsMesa_.Tables(0).Rows.Count - 1
                        If Not IsDBNull(dsMesa_.Tables(0).Rows(i).Item("Nº Cupom")) Then
                            BuscaCup += dsMesa_.Tables(0).Rows(i).Item("Nº Cupom") & ","
                        End If
                    Next
                    ' Drops the comma left after the last receipt number. With no receipt number
                    ' at all the list is left out, and the table number is searched instead.
                    If Microsoft.VisualBasic.Right(BuscaCup, 1) = "," Then
                        ' Example: "AND C.[Nº Cupom] IN (101,102," loses its last character and
                        ' gains ")".
                        BuscaCup = Microsoft.VisualBasic.Left(BuscaCup, Len(BuscaCup) - 1)
                        BuscaCup = BuscaCup + ")"
                    Else
                        BuscaCup = ""
                    End If
                End If
                If dsMesa_ IsNot Nothing Then
                    dsMesa_.Dispose()
                End If
            End If

            ' First query: one row per open-sale receipt. Text is appended piece by piece, so each
            ' piece must keep its own leading or trailing space or comma.
            ComandoSQL = "SELECT "

            ComandoSQL += "    C.[Nº Cupom], "
            ComandoSQL += "    C.[Nº Caixa], "
            ComandoSQL += "    C.[Setor], "
            ComandoSQL += "    C.[Data Operação], "
            ComandoSQL += "    C.[Operador], "
            ' Takes the consumer document from any one product line of the same receipt, date and
            ' store. It is a correlated subquery, so it needs no GROUP BY entry.
            ComandoSQL += "   (SELECT TOP 1 ([CPF ou CNPJ Consumidor]) FROM [" & ProdutoSQL & "] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom] AND [Loja] = C.[Loja]) as [CPF ou CNPJ Consumidor], "
            ' MAX collapses differing COO values across the grouped sale rows into one.
            ComandoSQL += "    MAX(C.[COO]) AS [COO], "
            ComandoSQL += "    C.[Ordem Nota Fiscal], "
            ComandoSQL += "    C.[Serie Nota Fiscal], "
            ComandoSQL += "    C.[Subserie Nota Fiscal], "
            ' TOP 1 with ORDER BY yields the smallest NFD number among the receipt's product lines
            ' on the same cash register.
            ComandoSQL += "    (SELECT TOP 1 (P.[Nº NFD]) FROM [" & ProdutoSQL & "] P WHERE P.[Loja] = C.[Loja] AND P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Caixa] = C.[Nº Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] ORDER BY P.[Nº NFD]) 'Nº NFD', "
            ComandoSQL += "    C.[Data Caixa], "
            ComandoSQL += "    C.[Mesa], "
            ComandoSQL += "    C.[Código Cliente], "
            ComandoSQL += "    C.[Loja Cliente], "
            ComandoSQL += "    L.[Nome Cliente], "
            ComandoSQL += "    L.[RG], "
            ' Sums the sale rows of the receipt and adds the signed-account amount, or 0 when no
            ' signed-account row joins. Example: rows of 30 and 20 plus Saida 5 give a Total of
            ' 55.
            ComandoSQL += "    SUM(C.[Valor Total]) + ISNULL(A.[Saida], 0) as [Total], "
            ' Constant 0 marks open sales. Cancelled rows go to NewRowDataset with 1 in the
            ' matching position.
            ComandoSQL += "    0 'Cancelado', "
            ComandoSQL += "    C.[nome_cliente_balcao] "
            ComandoSQL += "    ,convert(int, C.NFCe) NFCe "
            ComandoSQL += "    ,C.GuidNFe "
            ' The fiscal number comes from the log's CCF only when the receipt's NFCe flag
            ' converts to 1; otherwise it is ''.
            ComandoSQL += "    ,CASE convert(int, C.NFCe) WHEN 1 THEN convert(varchar,E.CCF) ELSE '' END NumNFCe "

            ComandoSQL += "    ,convert(int,isnull(statusnfce,0)) CodigoStatusNFCe"
            ' Status codes 1 to 4 become their descriptions, and any other code or NULL becomes
            ' ''. CodigoStatusNFCe keeps the numeric code, with NULL turned into 0.
            ComandoSQL += "    ,CASE StatusNFCe "
            ComandoSQL += "      WHEN 1 THEN 'EMISSAO NORMAL AUTORIZADA'"
            ComandoSQL += "      WHEN 2 THEN 'CONTINGENCIA PENDENTE'"
            ComandoSQL += "      WHEN 3 THEN 'CONTINGENCIA AUTORIZADA'"
            ComandoSQL += "      WHEN 4 THEN 'CONTINGENCIA REJEITADA'"
            ComandoSQL += "      ELSE ''"
            ComandoSQL += "    END StatusNFCe "
            ComandoSQL += "    ,E.MotivoRejeicaoNFCe "
            ComandoSQL += "    ,E.chave_nfe "
            ComandoSQL += "    ,E.Num_Serie_NF "
            ComandoSQL += "    ,E.ProtocoloSefaz "
            ComandoSQL += "    ,E.[CPF/CNPJ] CPFConsumidor "
            ComandoSQL += "    ,C.GuidVenda "
            ComandoSQL += "    ,ISNULL(C.ChaveCFe,'') ChaveCFe "
            ' A NULL SAT flag becomes 0, so the grid always gets an integer.
            ComandoSQL += "    ,ISNULL(CAST(C.SAT AS INT), CAST(0 AS INT)) SAT"
            ComandoSQL += "    ,C.CodigoExterno "
            ComandoSQL += "    ,ISNULL(C.PagoOnline,0) PagoOnline "
            ComandoSQL += "    ,IP.NomeIntegracao "

            ComandoSQL += " FROM "

            ComandoSQL += "    [" & Vendas2SQL & "] C LEFT OUTER JOIN "
            ComandoSQL += "        [Clientes] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] "
            ComandoSQL += "    LEFT OUTER JOIN "
            ComandoSQL += "        [" & EcfLogSQL & "] E ON E.[GuidNFe] = C.[GuidNFe] "
            ComandoSQL += "    LEFT OUTER JOIN "
            ' In closed-cash mode the signed-account table is read on the same connection.
            ' Otherwise it is reached through the linked server checked at the start.
            If arzTipo = "CUPONS CAIXA FECHADO" Then
                ComandoSQL += "    [Conta Corrente Assinada] A ON C.[Data Caixa] = A.[Data Caixa] AND C.[Nº Cupom] = A.[Nº Cupom] AND C.[Loja] = A.[Loja] "
            Else
                ComandoSQL += "    [" & Config.ServidorDados & "].[" & Config.BancoDados & "].dbo.[Conta Corrente Assinada] A ON C.[Data Caixa] = A.[Data Caixa] AND C.[Nº Cupom] = A.[Nº Cupom] AND C.[Loja] = A.[Loja] "
            End If
            ' LEFT JOIN keeps sales with no online integration; NomeIntegracao is then NULL.
            ComandoSQL += " LEFT JOIN IntegracaoPedidosOnline IP ON IP.CodigoIntegracao = C.CodigoIntegracao AND IP.Loja = C.Loja "

            ComandoSQL += "WHERE "

            ' The store filter is always present. Every optional filter starts with AND and ends
            ' with a space, so the filters chain in any combination.
            ComandoSQL += "    C.[Loja] = " & numLoja & Space(1)
            If BuscaCup <> "" Then
                ComandoSQL += BuscaCup & Space(1)
            End If
            If txtDataCaixa.Text <> "" Then
                ' The date box is formatted by crtData before it is spliced into the query.
                ComandoSQL += "AND C.[Data Caixa] = " & crtData(txtDataCaixa.Text) & Space(1)
            End If
            If Me.txtCaixa.Text <> "" Then
                ' Val reads the leading number of the text, so "12a" gives 12 and non-numeric text
                ' gives 0.
                ComandoSQL += "AND C.[Nº Caixa] = " & Val(txtCaixa.Text) & Space(1)
            End If
            If Me.txtCupom.Text <> "" Then
                ComandoSQL += "AND C.[Nº Cupom] = " & Val(txtCupom.Text) & Space(1)
            End If
            ' The table column is filtered directly only when the cards lookup produced no receipt
            ' list.
            If Me.txtMesaPesquisa.Text <> "" And BuscaCup = "" Then
                ComandoSQL += "AND C.[Mesa] = " & Val(txtMesaPesquisa.Text) & Space(1)
            End If
            ' CPF wins when both document boxes are filled. Single quotes are doubled so the value
            ' stays one SQL string literal.
            If txtCPF.Text <> "" Then
                ComandoSQL += "AND '" & Replace(txtCPF.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & ProdutoSQL & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            ElseIf txtCNPJ.Text <> "" Then
                ComandoSQL += "AND '" & Replace(txtCNPJ.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & ProdutoSQL & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            End If
            If txtNome.Text <> "" Then
                ' Both name and RG are substring matches on the joined client. A receipt with no
                ' linked client drops out whenever either box is filled.
                ComandoSQL += "AND L.[Nome Cliente] LIKE '%" & Replace(txtNome.Text, "'", "''") & "%'" & Space(1)
            End If
            If txtRG.Text <> "" Then
                ComandoSQL += "AND L.[RG] LIKE '%" & Replace(txtRG.Text, "'", "''") & "%'" & Space(1)
            End If

            ' SQL Server requires every non-aggregated select expression to appear here, including
            ' the CASE expressions. Adding a column to the SELECT above means adding it here too.
            ComandoSQL += "GROUP BY "

            ComandoSQL += "    C.[Nº Cupom], "
            ComandoSQL += "    C.[Nº Caixa], "
            ComandoSQL += "    C.[Setor], "
            ComandoSQL += "    C.[Data Operação], "
            ComandoSQL += "    C.[Operador], "
            ComandoSQL += "    C.[Ordem Nota Fiscal], "
            ComandoSQL += "    C.[Serie Nota Fiscal], "
            ComandoSQL += "    C.[Subserie Nota Fiscal], "
            ComandoSQL += "    C.[Data Caixa], "
            ComandoSQL += "    C.[Mesa], "
            ComandoSQL += "    C.[Código Cliente], "
            ComandoSQL += "    C.[Loja Cliente], "
            ComandoSQL += "    L.[Nome Cliente], "
            ComandoSQL += "    C.[nome_cliente_balcao],"
            ComandoSQL += "    L.[RG], "
            ComandoSQL += "    C.[Loja], "
            ComandoSQL += "    A.[Saida]"


            ComandoSQL += "    ,C.NFCe"
            ComandoSQL += "    ,C.GuidNFe"
            ComandoSQL += "    ,convert(int,isnull(statusnfce,0)) "
            ComandoSQL += "    ,CASE convert(int, C.NFCe) WHEN 1 THEN convert(varchar,E.CCF) ELSE '' END "
            ComandoSQL += "    ,CASE StatusNFCe "
            ComandoSQL += "      WHEN 1 THEN 'EMISSAO NORMAL AUTORIZADA'"
            ComandoSQL += "      WHEN 2 THEN 'CONTINGENCIA PENDENTE'"
            ComandoSQL += "      WHEN 3 THEN 'CONTINGENCIA AUTORIZADA'"
            ComandoSQL += "      WHEN 4 THEN 'CONTINGENCIA REJEITADA'"
            ComandoSQL += "      ELSE ''"
            ComandoSQL += "    END "
            ComandoSQL += "    ,E.MotivoRejeicaoNFCe "
            ComandoSQL += "    ,E.chave_nfe "
            ComandoSQL += "    ,E.Num_Serie_NF "
            ComandoSQL += "    ,E.ProtocoloSefaz "
            ComandoSQL += "    ,E.[CPF/CNPJ]  "
            ComandoSQL += "    ,C.GuidVenda "
            ComandoSQL += "    ,C.ChaveCFe "
            ComandoSQL += "    ,C.SAT "
            ComandoSQL += "    ,C.CodigoExterno "
            ComandoSQL += "    ,C.PagoOnline "
            ComandoSQL += "    ,IP.NomeIntegracao "
            ' The result is kept in the form-level dsV, and its first table becomes the grid
            ' source.
            If ComandoSQL <> "" Then
                dsV = ComCLS.RetornaDataSet(SQL00, ComandoSQL, ComServidorLocal, True)
                Me.GridControl2.DataSource = dsV.Tables(0)
            Else
                Call FrmClear()
                Me.GridControl1.DataSource = Nothing
            End If

            ' Second query: cancelled accounts, one row per record, with no grouping. It reuses
            ' the first query's column names and aliases, so each row can be read by name below.
            ComandoSQL = "SELECT "

            ComandoSQL += "	C.[Nº Cupom], "
            ComandoSQL += "	C.[Nº Caixa], "
            ComandoSQL += "	C.[Setor], "
            ComandoSQL += "	C.[Data/Hora Cancelamento], "
            ComandoSQL += "	C.[Operador], "
            ComandoSQL += "   (SELECT TOP 1 ([CPF ou CNPJ Consumidor]) FROM [" & ProdutoSQL & "] WHERE [Data Caixa] = C.[Data Caixa] AND [Nº Cupom] = C.[Nº Cupom] AND [Loja] = C.[Loja]) 'CPF ou CNPJ Consumidor', "
            ComandoSQL += "    C.[COO], "
            ' Falls back to the log's movement date when the cancelled record has no cash date.
            ComandoSQL += "	ISNULL(C.[Data Caixa], E.[DATA MOVIMENTO]) AS [Data Caixa], "
            ComandoSQL += "	C.[Mesa], "
            ComandoSQL += "	C.[Código Cliente], "
            ComandoSQL += "	C.[Loja Cliente], "
            ComandoSQL += "    L.[Nome Cliente], "
            ComandoSQL += "    L.[RG], "
            ComandoSQL += "	C.[Valor], "
            ComandoSQL += "    C.[nome_cliente_balcao] "

            ComandoSQL += "    ,convert(int, E.NFCe) NFCe "
            ComandoSQL += "    ,CASE convert(int, E.NFCe) WHEN 1 THEN convert(varchar,E.CCF) ELSE '' END NumNFCe "

            ComandoSQL += "    ,convert(int,isnull(statusnfce,0)) CodigoStatusNFCe"
            ComandoSQL += "    ,CASE StatusNFCe "
            ComandoSQL += "      WHEN 1 THEN 'EMISSAO NORMAL AUTORIZADA'"
            ComandoSQL += "      WHEN 2 THEN 'CONTINGENCIA PENDENTE'"
            ComandoSQL += "      WHEN 3 THEN 'CONTINGENCIA AUTORIZADA'"
            ComandoSQL += "      WHEN 4 THEN 'CONTINGENCIA REJEITADA'"
            ComandoSQL += "      ELSE ''"
            ComandoSQL += "    END StatusNFCe "


            ComandoSQL += "    ,E.MotivoRejeicaoNFCe "
            ComandoSQL += "    ,E.chave_nfe "
            ComandoSQL += "    ,E.Num_Serie_NF "
            ComandoSQL += "    ,E.ProtocoloSefaz "
            ComandoSQL += "    ,E.[CPF/CNPJ] CPFConsumidor "

            ComandoSQL += "    ,C.GuidVenda "
            ' Prefers the cancellation key, then the sale key, then ''.
            ComandoSQL += "    ,ISNULL(ISNULL(C.ChaveCFeCancelamento,C.ChaveCfe),'') ChaveCFe "

            ComandoSQL += "    ,ISNULL(C.SAT, 0) SAT"
            ' Constants stand in for the integration columns, which exist only for open sales.
            ComandoSQL += "    ,'' CodigoExterno "
            ComandoSQL += "    ,0 PagoOnline "
            ComandoSQL += "    ,'' NomeIntegracao "

            ComandoSQL += " FROM "

            ' There is no signed-account or integration join here, so the cancelled amount is the
            ' plain [Valor].
            ComandoSQL += "    [" & NewValSQL & "] C LEFT OUTER JOIN "
            ComandoSQL += "        [Clientes] L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.[Loja] "
            ComandoSQL += "    LEFT OUTER JOIN "
            ComandoSQL += "        [" & EcfLogSQL & "] E ON E.[GuidNFe] = C.[GuidNFe] "
            ComandoSQL += "WHERE "

            ' Only records with [Automatico] = 0 are listed.
            ComandoSQL += "    C.[Loja] = " & numLoja & " AND [Automatico] = 0 "
            If txtDataCaixa.Text <> "" Then
                ComandoSQL += "AND C.[Data Caixa] = " & crtData(txtDataCaixa.Text) & Space(1)
            End If
            If Me.txtCaixa.Text <> "" Then
                ComandoSQL += "AND C.[Nº Caixa] = " & Val(txtCaixa.Text) & Space(1)
            End If
            If Me.txtCupom.Text <> "" Then
                ComandoSQL += "AND C.[Nº Cupom] = " & Val(txtCupom.Text) & Space(1)
            End If
            ' Unlike the first query, the table filter applies here even when the cards lookup
            ' found receipts.
            If Me.txtMesaPesquisa.Text <> "" Then
                ComandoSQL += "AND C.[Mesa] = " & Val(txtMesaPesquisa.Text) & Space(1)
            End If
            If txtCPF.Text <> "" Then
                ComandoSQL += "AND '" & Replace(txtCPF.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & ProdutoSQL & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            ElseIf txtCNPJ.Text <> "" Then
                ComandoSQL += "AND '" & Replace(txtCNPJ.Text, "'", "''") & "' IN (SELECT [CPF ou CNPJ Consumidor] FROM [" & ProdutoSQL & "] P WHERE P.[Data Caixa] = C.[Data Caixa] AND P.[Nº Cupom] = C.[Nº Cupom] AND P.[Loja] = C.[Loja])" & Space(1)
            End If
            If txtNome.Text <> "" Then
                ComandoSQL += "AND L.[Nome Cliente] LIKE '%" & Replace(txtNome.Text, "'", "''") & "%'" & Space(1)
            End If
            If txtRG.Text <> "" Then
                ComandoSQL += "AND L.[RG] LIKE '%" & Replace(txtRG.Text, "'", "''") & "%'" & Space(1)
            End If

            Dim dsCANC_ As New DataSet
            dsCANC_ = ComCLS.RetornaDataSet(SQL00, ComandoSQL, ComServidorLocal, True)
            ' Each field is read separately because a DBNull must become Nullo before it is passed
            ' on as a string.
            For i As Integer = 0 To dsCANC_.Tables(0).Rows.Count - 1
                Dim resultNcup As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Nº Cupom")) Then
                    resultNcup = Nullo
                Else
                    resultNcup = dsCANC_.Tables(0).Rows(i).Item("Nº Cupom")
                End If

                Dim result_Ncaix As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Nº Caixa")) Then
                    result_Ncaix = Nullo
                Else
                    result_Ncaix = dsCANC_.Tables(0).Rows(i).Item("Nº Caixa")
                End If

                Dim resultSetorcanc As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Setor")) Then
                    resultSetorcanc = Nullo
                Else
                    resultSetorcanc = dsCANC_.Tables(0).Rows(i).Item("Setor")
                End If

                Dim resultDtHoraCanc As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Data/Hora Cancelamento")) Then
                    resultDtHoraCanc = Nullo
                Else
                    resultDtHoraCanc = dsCANC_.Tables(0).Rows(i).Item("Data/Hora Cancelamento")
                End If

                Dim resultOperador As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Operador")) Then
                    resultOperador = Nullo
                Else
                    resultOperador = dsCANC_.Tables(0).Rows(i).Item("Operador")
                End If

                Dim resultcpfnovo As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("CPF ou CNPJ Consumidor")) Then
                    resultcpfnovo = Nullo
                Else
                    resultcpfnovo = dsCANC_.Tables(0).Rows(i).Item("CPF ou CNPJ Consumidor")
                End If

                Dim resultCoo As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("COO")) Then
                    resultCoo = Nullo
                Else
                    resultCoo = dsCANC_.Tables(0).Rows(i).Item("COO")
                End If

                Dim resultDtcp As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Data Caixa")) Then
                    resultDtcp = Nullo
                Else
                    resultDtcp = dsCANC_.Tables(0).Rows(i).Item("Data Caixa")
                End If

                Dim resultMes As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Mesa")) Then
                    resultMes = Nullo
                Else
                    resultMes = dsCANC_.Tables(0).Rows(i).Item("Mesa")
                End If

                Dim resultCOcliente As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Código Cliente")) Then
                    resultCOcliente = Nullo
                Else
                    resultCOcliente = dsCANC_.Tables(0).Rows(i).Item("Código Cliente")
                End If

                Dim resultClientLoja As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Loja Cliente")) Then
                    resultClientLoja = Nullo
                Else
                    resultClientLoja = dsCANC_.Tables(0).Rows(i).Item("Loja Cliente")
                End If

                Dim resultNomeCliente As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Nome Cliente")) Then
                    resultNomeCliente = Nullo
                Else
                    resultNomeCliente = dsCANC_.Tables(0).Rows(i).Item("Nome Cliente")
                End If

                Dim resultRg As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("RG")) Then
                    resultRg = Nullo
                Else
                    resultRg = dsCANC_.Tables(0).Rows(i).Item("RG")
                End If

                Dim resultVal As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Valor")) Then
                    resultVal = Nullo
                Else
                    resultVal = dsCANC_.Tables(0).Rows(i).Item("Valor")
                End If

                Dim resultclientenbalc As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("nome_cliente_balcao")) Then
                    resultclientenbalc = Nullo
                Else
                    resultclientenbalc = dsCANC_.Tables(0).Rows(i).Item("nome_cliente_balcao")
                End If

                ' True only when the NFCe value equals 1; a NULL value gives False.
                Dim resultNCFe As Boolean
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("NFCe")) Then
                    resultNCFe = False
                Else
                    resultNCFe = dsCANC_.Tables(0).Rows(i).Item("NFCe") = "1"
                End If

                Dim resultNumNfce As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("NumNFCe")) Then
                    resultNumNfce = Nullo
                Else
                    resultNumNfce = dsCANC_.Tables(0).Rows(i).Item("NumNFCe")
                End If

                Dim resultStatusNfce As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("CodigoStatusNFCe")) Then
                    resultStatusNfce = Nullo
                Else
                    resultStatusNfce = dsCANC_.Tables(0).Rows(i).Item("CodigoStatusNFCe")
                End If

                Dim resultStatusNfce_Descricao As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("StatusNFCe")) Then
                    resultStatusNfce_Descricao = Nullo
                Else
                    resultStatusNfce_Descricao = dsCANC_.Tables(0).Rows(i).Item("StatusNFCe")
                End If

                Dim motivoRejcNFCe_Descricao As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("MotivoRejeicaoNFCe")) Then
                    motivoRejcNFCe_Descricao = Nullo
                Else
                    motivoRejcNFCe_Descricao = dsCANC_.Tables(0).Rows(i).Item("MotivoRejeicaoNFCe")
                End If

                Dim chaveNFe As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("chave_nfe")) Then
                    chaveNFe = Nullo
                Else
                    chaveNFe = dsCANC_.Tables(0).Rows(i).Item("chave_nfe")
                End If

                Dim numSeriWN As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("Num_Serie_NF")) Then
                    numSeriWN = Nullo
                Else
                    numSeriWN = dsCANC_.Tables(0).Rows(i).Item("Num_Serie_NF")
                End If

                Dim protocoloSefaz As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("ProtocoloSefaz")) Then
                    protocoloSefaz = Nullo
                Else
                    protocoloSefaz = dsCANC_.Tables(0).Rows(i).Item("ProtocoloSefaz")
                End If

                Dim cpfCupom As String
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("CPFConsumidor")) Then
                    cpfCupom = Nullo
                Else
                    cpfCupom = dsCANC_.Tables(0).Rows(i).Item("CPFConsumidor")
                End If

                ' A NULL sale identifier becomes Guid.Empty, because a Guid cannot hold DBNull.
                Dim result_guidvenda As Guid
                If IsDBNull(dsCANC_.Tables(0).Rows(i).Item("GuidVenda")) Then
                    result_guidvenda = Guid.Empty
                Else
                    result_guidvenda = dsCANC_.Tables(0).Rows(i).Item("GuidVenda")
                End If

                Dim resultchave As String
                ' The query wraps ChaveCFe and SAT in ISNULL, so both always reach these reads
                ' with a value.
                If Not IsDBNull(dsCANC_.Tables(0).Rows(i).Item("ChaveCFe")) Then
                    resultchave = dsCANC_.Tables(0).Rows(i).Item("ChaveCFe").ToString
                End If
                Dim resultSAT As Boolean
                If Not IsDBNull(dsCANC_.Tables(0).Rows(i).Item("SAT")) Then
                    resultSAT = dsCANC_.Tables(0).Rows(i).Item("SAT") = "1"
                End If

                ' The cancelled-accounts query has no fiscal-note order, series or subseries
                ' columns, so these three are passed as they stand.
                Dim resultOrdemNF As String
                Dim resultSerieNF As String
                Dim resultSubserieNF As String

                ' 1 goes in the position where open sales carry Cancelado 0. If NewRowDataset
                ' returns False, the whole fill stops and returns False.
                If NewRowDataset(resultNcup, result_Ncaix, resultSetorcanc, resultDtHoraCanc, resultOperador, resultcpfnovo, _
                                        resultCoo, resultOrdemNF, resultSerieNF, resultSubserieNF, resultDtcp, resultMes, resultCOcliente, resultClientLoja, resultNomeCliente, resultRg, resultVal, 1, resultclientenbalc, _
                                        resultNCFe, resultNumNfce, resultStatusNfce, resultStatusNfce_Descricao, _
                                        motivoRejcNFCe_Descricao, chaveNFe, numSeriWN, protocoloSefaz, cpfCupom, result_guidvenda, resultchave, Nothing, Nothing, False, resultSAT) = False Then
                    GradePreenche = False
                    Exit Function
                End If
                ' A VB local declared inside a loop body keeps its value into the next iteration.
                ' These assignments put each value back to Nullo before the next row is read.
                resultNcup = Nullo
                result_Ncaix = Nullo
                resultSetorcanc = Nullo
                resultDtHoraCanc = Nullo
                resultOperador = Nullo
                resultcpfnovo = Nullo
                resultCoo = Nullo
                resultOrdemNF = Nullo
                resultSerieNF = Nullo
                resultSubserieNF = Nullo
                resultDtcp = Nullo
                resultMes = Nullo
                resultCOcliente = Nullo
                resultClientLoja = Nullo
                resultNomeCliente = Nullo
                resultRg = Nullo
                resultVal = Nullo
                resultclientenbalc = Nullo
                cpfCupom = Nullo
                result_guidvenda = Guid.Empty
            Next
            ' dsV is disposed only after the first query has been bound and the cancelled rows
            ' have been passed on.
            If dsV IsNot Nothing Then
                dsV.Dispose()
            End If
' Reached after both queries, or directly from last-receipt mode when no receipt was found.
VerificaGrade:
            ' The result depends on what GridView2 shows, not on the query results directly. With
            ' rows, the grid takes focus, and a receipt number supplied by the caller is selected
            ' through CupomSelect.
            If GridView2.RowCount <> 0 Then
                LimpaeFoco(GridControl2, False)
                GradePreenche = True
                If numCupom <> "" Then
                    CupomSelect()
                End If

                Exit Function
            Else
                ' An empty grid shows a message only when ComERRO is True. Both paths return
                ' False.
                If ComERRO = True Then
                    MsgBox("Nenhum registro encontrado !", vbInformation, Config.paf_nome)
                    Exit Function
                End If
                GradePreenche = False
            End If
        Catch ex As Exception
            ' Any exception is shown as a message, and the function returns the VB default of
            ' False.
            MsgBox(ex.Message)
        End Try
    End Function
End Class
