' Builds the rows of a movement summary by running aggregate SQL queries over cash,
' signed-account, discount, NFe, commission and product tables, and appending each result to the
' shared DataTable_Resumo as a Tipo, Descrição and Valor row. The queries cover the range
' DataInicial to DataFinal, the store filter SelecaoLojasC and the chosen period. Each function
' returns False until all its queries finish; on an exception it reports the message through
' MontaMsgErro and MontaInsertErro, and any rows already added stay in the table. The functions
' share state through form fields: AdicionaFaturamentoDS resets and accumulates Deducoes, and
' AdicionaProdutosGrupoDS later writes it as a negative DESCONTOS line, so the first must run
' before the second for that line to carry the period's discounts.
Imports Stimulsoft.Report
Imports Util
Imports RenroNex
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Adds the billing, discount and NFe surcharge sections. Payment types are written as positive
    ''' values. Cancellations of signed accounts, current-account credits, issued counter vouchers,
    ''' overpayments and positive commissions are written negated, so a Valor of 150 read from the
    ''' database appears as the formatted value of -150.
    ''' </summary>
    Private Function AdicionaFaturamentoDS() As Boolean
        AdicionaFaturamentoDS = False
        Try
            Dim DataSet_Resumo As DataSet
            Dim Comando As String

            ' Deducoes is reset here and only grows from the discount query below.
            ' AdicionaProdutosGrupoDS reads it afterwards, so calling that function without this
            ' one first would reuse whatever total was left from an earlier run.
            Deducoes = 0

            '**********************************FATURAMENTO**********************************
            Comando = "SELECT R.[Tipo Pagamento] 'Descrição', SUM(R.[Valor Total]) 'Valor' "
            ' Only rows with Sangria = 0 are counted. SelecaoLojasC and PeriodoEscolhido are
            ' appended as raw SQL text after AND, so together they must form valid trailing
            ' conditions. The Replace qualifies the Período column with the alias R.
            Comando &= "FROM [Caixa] R WHERE R.Sangria = 0 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            Comando &= " GROUP BY R.[Tipo Pagamento] "
            Comando &= " ORDER BY R.[Tipo Pagamento]"
            ' Each command text is written to the same file before it runs, so the text is saved
            ' even when the query then fails.
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            ' One row is added per payment type, in the ORDER BY order; a NULL type leaves
            ' Descrição unset on the new row.
            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                If Not IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Descrição")) Then LinhaDataRow("Descrição") = (DataSet_Resumo.Tables(0).Rows(c)("Descrição"))
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '**********************************FATURAMENTO ASSINADAS **********************************
            Comando = "SELECT SUM(R.SAIDA) 'Valor' FROM [CONTA CORRENTE ASSINADA] R "
            ' A SUM with no GROUP BY returns exactly one row, holding NULL when nothing matches.
            ' The loop below therefore adds a single ASSINADAS row, and for an empty range the
            ' IsDBNull branch writes a formatted zero. ISNULL makes a NULL CANCELAMENTO_VINCULADO
            ' count as 0, so those rows are included here.
            Comando &= "WHERE [Deletado] = 0 AND ISNULL(R.CANCELAMENTO_VINCULADO,0) = 0 AND R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "ASSINADAS"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '*************************************DESCONTOS***************************
            Comando = "SELECT 'DESCONTOS DIVERSOS' AS 'Descricao', SUM(R.[Valor Desconto]) 'Valor' "
            ' The constant label comes back in a column named Descricao without the accent, which
            ' is why the loop reads "Descricao" but writes to "Descrição".
            Comando &= "FROM [Descontos] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "5.DESCONTOS"
                LinhaDataRow("Descrição") = DataSet_Resumo.Tables(0).Rows(c)("Descricao")
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                    ' Only a non-NULL discount sum is added to Deducoes, so with no discounts it
                    ' stays 0 for the later DESCONTOS line.
                    Deducoes += DataSet_Resumo.Tables(0).Rows(c)("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '********************************ACRESCIMOS NFE**********************************
            If chkAcrescimosNFe.Checked Then
                ' Three labelled sums are joined with UNION ALL: surcharge, freight and insurance
                ' from [ECF Log] rows matched to cash rows by GuidNfe. A union takes its column
                ' names from the first SELECT, so the third part's 'VALOR' is still read as
                ' "Valor". Each part returns one row, giving three rows in all, and a part with no
                ' matches yields NULL, which is shown as zero. Qualifying Período with R keeps the
                ' period filter on the Caixa side of the join.
                Comando = " SELECT * FROM "
                Comando &= " ( "
                Comando &= " SELECT 'ACRESCIMO NFE' AS 'Descricao',sum([ECF Log].[Acrescimo Subtotal])'Valor'  "
                Comando &= " FROM Caixa R "
                Comando &= " INNER JOIN [ECF Log] ON R.GuidNfe = [ECF Log].GuidNfe  "
                Comando &= " WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
                Comando &= " UNION ALL "
                Comando &= " SELECT 'FRETE NFE' AS 'Descricao',sum([ECF Log].Frete)'Valor'  "
                Comando &= " FROM Caixa R "
                Comando &= " INNER JOIN [ECF Log] ON R.GuidNfe = [ECF Log].GuidNfe  "
                Comando &= " WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
                Comando &= " UNION ALL "
                Comando &= " SELECT 'SEGURO NFE' AS 'Descricao',sum([ECF Log].Seguro)'VALOR' "
                Comando &= " FROM Caixa R "
                Comando &= " INNER JOIN [ECF Log] ON R.GuidNfe = [ECF Log].GuidNfe "
                Comando &= " WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
                Comando &= " ) z"
                GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
                DataSet_Resumo = New DataSet
                DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

                For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "6.ACRÉSCIMOS NFE"
                    LinhaDataRow("Descrição") = DataSet_Resumo.Tables(0).Rows(c)("Descricao")
                    If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                        LinhaDataRow("Valor") = FormataPreco(0)
                    Else
                        LinhaDataRow("Valor") = FormataPreco(DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If

            '**********************************CANCELAMENTO ASSINADAS  **********************************
            Comando = "SELECT SUM(R.ENTRADA) 'Valor' FROM [CONTA CORRENTE ASSINADA] R "
            ' Same table as ASSINADAS, but it keeps only rows with CANCELAMENTO_VINCULADO = 1 and
            ' sums ENTRADA instead of SAIDA; the total is negated before formatting.
            Comando &= "WHERE [Deletado] = 0 AND ISNULL(R.CANCELAMENTO_VINCULADO,0) = 1 AND R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "CANCELAMENTO ASSINADAS"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(-DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next


            '*********************************CONTA CORRENTE********************************

            Comando = "SELECT SUM(R.ENTRADA) 'Valor' FROM [CONTA CORRENTE ASSINADA] R "
            ' Uses the same filter as ASSINADAS (CANCELAMENTO_VINCULADO 0 or NULL) but sums
            ' ENTRADA, written negated as CREDITOS C/C. For example, entries of 40 and 60 give one
            ' row with -100.
            Comando &= "WHERE [Deletado] = 0 AND ISNULL(R.CANCELAMENTO_VINCULADO,0) = 0 AND R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "CREDITOS C/C"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(-DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '**********************************CONTRA VALES EMITIDOS**********************************
            Comando = "SELECT SUM(R.Valor) 'Valor' FROM [Contra Vales Emitidos] R "
            Comando &= "WHERE R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "CONTRA VALES EMITIDOS"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(-DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '**********************************RECEBIMENTOS A MAIOR**********************************
            Comando = "SELECT SUM(R.[Valor Maior]) 'Valor' FROM [Caixa] R "
            Comando &= "WHERE R.[DATA CAIXA] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "RECEBIMENTOS A MAIOR"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(-DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            '**********************************SERVIÇO + TAXA DE ENTREGA**********************************
            Comando = "SELECT SUM(R.[Valor]) 'Valor' "
            ' Only rows with a positive Valor are summed, so negative commission rows do not lower
            ' the total, which is then negated.
            Comando &= "FROM [Comissões] R WHERE R.[Valor] > 0 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "3.FATURAMENTO"
                LinhaDataRow("Descrição") = "SERVICO + TAXA ENTREGA + REPIQUE"
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(-DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            ' Set only after every section is added. If any query throws, the Catch leaves the
            ' result False, while rows from earlier sections remain in DataTable_Resumo.
            AdicionaFaturamentoDS = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one row per product group, then the net product billing lines. VendasBrutasProdutos
    ''' collects the group totals, and the DESCONTOS line uses the Deducoes left by
    ''' AdicionaFaturamentoDS.
    ''' </summary>
    Private Function AdicionaProdutosGrupoDS() As Boolean
        AdicionaProdutosGrupoDS = False
        Try
            Dim DataSet_Resumo As DataSet
            Dim Comando As String

            '*******************************COZINHA/BAR
            Comando = "SELECT R.[Grupo], " &
              "SUM(convert(DECIMAL(12, 5),CASE [1/3]" &
              vbTab & "WHEN 1 THEN convert(DECIMAL(12, 5), [Preço]) * Quantidade ELSE (round(convert(DECIMAL(12, 5), (CASE WHEN Quantidade < 0" &
              vbTab & "THEN 0 ELSE Quantidade " &
              "END * Preço)), 2, 2))" &
              "END)) 'Valor' "
            ' The Valor expression above works in two ways. When [1/3] is 1, the price, converted
            ' to DECIMAL(12,5), is multiplied by Quantidade without rounding. Otherwise a negative
            ' quantity counts as 0 and the product goes to ROUND with a nonzero third argument,
            ' which truncates to two decimals: price 3.333 times quantity 3 gives 9.999, then
            ' 9.99. Only rows with Composição = 0 are included.
            Comando &= "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            Comando &= "GROUP BY R.[Grupo] "
            Comando &= "ORDER BY R.[Grupo]"
            GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DataSet_Resumo = New DataSet
            DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            ' Reset before the loop so the gross total covers only the groups from this query; a
            ' NULL group sum adds nothing.
            VendasBrutasProdutos = 0
            For c = 0 To DataSet_Resumo.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "4.GRUPOS DE PRODUTOS"
                If Not IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Grupo")) Then LinhaDataRow("Descrição") = (DataSet_Resumo.Tables(0).Rows(c)("Grupo"))
                If IsDBNull(DataSet_Resumo.Tables(0).Rows(c)("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataSet_Resumo.Tables(0).Rows(c)("Valor"))
                    VendasBrutasProdutos += DataSet_Resumo.Tables(0).Rows(c)("Valor")
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next



            '*****************************DEDUÇÕES DE PRODUTOS
            LinhaDataRow = DataTable_Resumo.NewRow
            ' These summary rows are added even when the group query returned no rows; the gross
            ' value is then 0.
            LinhaDataRow("Tipo") = "7.FATURAMENTO LÍQUIDO DE PRODUTOS"
            LinhaDataRow("Descrição") = "VENDAS BRUTAS DE PRODUTOS"
            LinhaDataRow("Valor") = FormataPreco(VendasBrutasProdutos)
            DataTable_Resumo.Rows.Add(LinhaDataRow)
            LinhaDataRow = DataTable_Resumo.NewRow
            LinhaDataRow("Tipo") = "7.FATURAMENTO LÍQUIDO DE PRODUTOS"
            LinhaDataRow("Descrição") = "DESCONTOS"
            ' Deducoes is negated so discounts appear as a reduction: a Deducoes of 25 is written
            ' as the formatted value of -25.
            LinhaDataRow("Valor") = FormataPreco(-Deducoes)
            DataTable_Resumo.Rows.Add(LinhaDataRow)

            If chkAcrescimosNFe.Checked Then
                ' ISNULL wraps the sum of the three totals. If no cash row joins any ECF Log row,
                ' each SUM is NULL, the addition is NULL, and 0 is returned. A single NULL sum,
                ' such as freight with no non-NULL values, also turns the whole total into 0.
                Comando = " SELECT isnull(sum([ECF Log].[Acrescimo Subtotal]) + sum([ECF Log].Frete) + sum([ECF Log].Seguro), 0) AS 'Valor' " &
                        " FROM Caixa R " &
                        " INNER JOIN [ECF Log] ON R.GuidNfe = [ECF Log].GuidNfe " &
                        " WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
                GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
                DataSet_Resumo = New DataSet
                DataSet_Resumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)
                ' Default used when no table or row comes back. It is the plain string "0", not
                ' passed through FormataPreco.
                Dim strAcrescimoNFE As String = "0"
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "7.FATURAMENTO LÍQUIDO DE PRODUTOS"
                LinhaDataRow("Descrição") = "ACRESCIMO NFE + FRETE NFE + SEGURO NFE"
                If DataSet_Resumo.Tables.Count > 0 AndAlso DataSet_Resumo.Tables(0).Rows.Count > 0 Then
                    strAcrescimoNFE = FormataPreco(DataSet_Resumo.Tables(0).Rows(0)("Valor"))
                End If
                LinhaDataRow("Valor") = strAcrescimoNFE
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            End If

            ' Reached only when the group query and, if checked, the NFe query both completed.
            AdicionaProdutosGrupoDS = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Adds one row per supplier with the summed Preço times Quantidade for non-composition
    ''' products in the range. It sums the raw products, without the quantity clamp or truncation
    ''' used for the group totals, and reads through its own SqlConnection on ConexaoFuncoesDados
    ''' instead of ComCLS.
    ''' </summary>
    Private Function AdicionaProdutosFornecedor() As Boolean
        AdicionaProdutosFornecedor = False
        Dim myConnection As SqlClient.SqlConnection = Nothing
        Try
            Dim DataReader As SqlClient.SqlDataReader
            Dim Comando As String
            Dim Cmd As SqlClient.SqlCommand
            Dim Achou As Boolean

            Comando = "SELECT R.[Fornecedor], SUM(R.[Preço]*R.Quantidade) 'Valor' "
            Comando &= "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            Comando &= " GROUP BY R.[Fornecedor] "
            Comando &= " ORDER BY R.[Fornecedor]"
            ' The command is written with Grava_Arquivo_Texto, a different helper from the one the
            ' other functions call.
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            myConnection = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            Cmd = New SqlClient.SqlCommand(Comando, myConnection)
            myConnection.Open()
            DataReader = Cmd.ExecuteReader
            Do While DataReader.Read
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "8.FORNECEDORES DE PRODUTOS"
                ' Fornecedor is assigned without a NULL check, so a NULL supplier is stored as
                ' DBNull in Descrição.
                LinhaDataRow("Descrição") = DataReader("Fornecedor")
                If IsDBNull(DataReader("Valor")) Then
                    LinhaDataRow("Valor") = FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FormataPreco(DataReader("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
                Achou = True
            Loop
            DataReader.Close()
            myConnection.Close()

            AdicionaProdutosFornecedor = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' The Finally closes the connection when an exception skipped the explicit Close;
            ' calling Close on an already closed SqlConnection has no effect.
            If myConnection IsNot Nothing Then myConnection.Close()
        End Try
    End Function
End Class
