' Builds the "2.TICKET MEDIO" section of the movement summary by appending rows to the class-level
' table DataTable_Resumo. For each enabled sales sector (balcão, cartão, entrega, mesa, pedido de
' venda), it runs one aggregate query and adds a people-count row, filled into "Total". It then
' adds a final average-ticket row, filled into "Valor". Two counting modes are chosen by
' Config_Controle_Contabilizar_Ticket_Medio_Produto: people recorded in Caixa, or quantities of
' products flagged in Estoque. The date range, store filter and period filter come from class
' members, which must be set before the call.
Imports ClassesMisterChefNet.Configuracoes
Imports CamadaDados.Relatorios.ClasseRelatorioCaixa
Imports ClassesMisterChefNet


Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declarações"
    '*** Os parametros

    '*** As tabelas
#End Region

#Region "7. Adiciona Ticket Medio DS"

    ''' <summary>
    ''' 7. Adiciona Ticket Medio DS
    ''' </summary>
    Private Function AdicionaTicketMedioDS() As Boolean

        '*** Começa falso 
        AdicionaTicketMedioDS = False

        ' The result stays False unless every query and row insert finishes. If an exception
        ' occurs partway, the rows already added to DataTable_Resumo stay there; the caller only
        ' sees False.
        Try
            '*** Monta Comando SQL
            Dim StrSQL As String
            ' One DataSet variable is reused by every block below, and each block reads only
            ' Tables(0) of its own query.
            Dim DT_RetornoMovimento As DataSet

#Region "Balcão"
            ' Each sector block runs only when its "Nao_Usar" flag is off, so disabled sectors
            ' produce no row at all rather than a zero row. The five blocks differ only in the
            ' Setor literal and the Descrição text.
            If Not Config_Controle_Nao_Usar_Balcao Then
                '*** Monta o comando SQL
                If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    ' People mode sums the [Número Pessoas] field of Caixa for one sector. An
                    ' aggregate with no GROUP BY returns exactly one row, so the loop below adds
                    ' one summary row per enabled sector.
                    StrSQL = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    ' DataInicial and DataFinal are inserted with no quotes added, so they must
                    ' already be valid SQL date literals. SelecaoLojas and PeriodoEscolhido are
                    ' appended directly after "AND ", so together they must form the rest of a
                    ' valid condition.
                    StrSQL = StrSQL & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'BALCÃO' AND " & SelecaoLojas & PeriodoEscolhido
                Else
                    ' Product mode counts units sold instead of people. It sums
                    ' Produto.Quantidade, but only for products whose Estoque record has
                    ' Contabilizar_Ticket_medio = 1, and only rows with Composição = 0.
                    StrSQL = "SELECT " & vbCrLf
                    StrSQL &= "    SUM(P.[Quantidade]) 'Valor'" & vbCrLf
                    StrSQL &= "FROM" & vbCrLf
                    StrSQL &= "    Produto P" & vbCrLf
                    StrSQL &= "INNER JOIN" & vbCrLf
                    ' Estoque is reached through a four-part name built from ServidorDados and
                    ' Config.BancoDados, so that server and database must be reachable from the
                    ' connection in ConexaoDados.
                    StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                    StrSQL &= "ON" & vbCrLf
                    StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                    StrSQL &= "WHERE " & vbCrLf
                    StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                    ' The store filter is written for alias R, so "R." is rewritten to "P.".
                    ' "Período" is qualified as P.Período so the column refers to Produto in the
                    ' join. A store filter written with a different prefix would not be rewritten.
                    StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.Setor = 'BALCÃO' AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
                End If
                '*** Grava o arquivo em C:\
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)
                '*** Retorno
                DT_RetornoMovimento = New DataSet
                ' Comando.txt is rewritten before every query, so it always holds the most recent
                ' SQL text.
                DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

                '*** Passa para o datatable
                For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                    ' Sector count rows fill "Total" and leave "Valor" untouched. Only the final
                    ' average row fills "Valor".
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS BALCAO"
                    ' SUM yields NULL when no row matches, for example a sector with no sales in
                    ' the period. In that case the row shows 0 instead of a DBNull.
                    If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
#End Region

#Region "Cartão"
            ' Same as the balcão block, filtered on Setor = 'CARTÃO'.
            If Not Config_Controle_Nao_Usar_Cartao Then
                '*** Monta o comando SQL
                If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    StrSQL = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    StrSQL = StrSQL & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'CARTÃO' AND " & SelecaoLojas & PeriodoEscolhido
                Else
                    StrSQL = "SELECT " & vbCrLf
                    StrSQL &= "    SUM(P.[Quantidade]) 'Valor'" & vbCrLf
                    StrSQL &= "FROM" & vbCrLf
                    StrSQL &= "    Produto P" & vbCrLf
                    StrSQL &= "INNER JOIN" & vbCrLf
                    StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                    StrSQL &= "ON" & vbCrLf
                    StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                    StrSQL &= "WHERE " & vbCrLf
                    StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                    StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.Setor = 'CARTÃO' AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
                End If
                '*** Grava o arquivo em C:\
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)

                '*** Passa para o datatable
                DT_RetornoMovimento = New DataSet
                DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

                '*** Passa para o datatable
                For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS CARTAO"
                    If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
#End Region

#Region "Entrega"
            ' Same pattern, filtered on Setor = 'ENTREGA', and gated by the delivery flag.
            If Not Config_Controle_Nao_Usar_Delivery Then
                '*** Monta o comando SQL
                If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    StrSQL = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    StrSQL = StrSQL & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'ENTREGA' AND " & SelecaoLojas & PeriodoEscolhido
                Else
                    StrSQL = "SELECT " & vbCrLf
                    StrSQL &= "    SUM(P.[Quantidade]) 'Valor'" & vbCrLf
                    StrSQL &= "FROM" & vbCrLf
                    StrSQL &= "    Produto P" & vbCrLf
                    StrSQL &= "INNER JOIN" & vbCrLf
                    StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                    StrSQL &= "ON" & vbCrLf
                    StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                    StrSQL &= "WHERE " & vbCrLf
                    StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                    StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.Setor = 'ENTREGA' AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
                End If
                '*** Grava o arquivo em C:\
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)

                '*** Passa para o datatable
                DT_RetornoMovimento = New DataSet
                DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

                '*** Passa para o datatable
                For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS ENTREGA"
                    If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next

            End If
#End Region

#Region "Mesas"
            ' Same pattern, filtered on Setor = 'MESA'.
            If Not Config_Controle_Nao_Usar_Mesas Then
                '*** Monta o comando SQL
                If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    StrSQL = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    StrSQL = StrSQL & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'MESA' AND " & SelecaoLojas & PeriodoEscolhido
                Else
                    StrSQL = "SELECT " & vbCrLf
                    StrSQL &= "    SUM(P.[Quantidade]) 'Valor'" & vbCrLf
                    StrSQL &= "FROM" & vbCrLf
                    StrSQL &= "    Produto P" & vbCrLf
                    StrSQL &= "INNER JOIN" & vbCrLf
                    StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                    StrSQL &= "ON" & vbCrLf
                    StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                    StrSQL &= "WHERE " & vbCrLf
                    StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                    StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.Setor = 'MESA' AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
                End If
                '*** Grava o arquivo em C:\
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)

                '*** Passa para o datatable
                DT_RetornoMovimento = New DataSet
                DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

                '*** Passa para o datatable
                For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS MESA"
                    If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
#End Region

#Region "Pedido de Venda"
            ' Same pattern, filtered on Setor = 'PEDIDO DE VENDA', and gated by the sales-order
            ' screen flag.
            If Not Config_Controle_Nao_Usar_Tela_PedidoVenda Then
                '*** Monta o comando SQL
                If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    StrSQL = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    StrSQL = StrSQL & "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'PEDIDO DE VENDA' AND " & SelecaoLojas & PeriodoEscolhido
                Else
                    StrSQL = "SELECT " & vbCrLf
                    StrSQL &= "    SUM(P.[Quantidade]) 'Valor'" & vbCrLf
                    StrSQL &= "FROM" & vbCrLf
                    StrSQL &= "    Produto P" & vbCrLf
                    StrSQL &= "INNER JOIN" & vbCrLf
                    StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                    StrSQL &= "ON" & vbCrLf
                    StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                    StrSQL &= "WHERE " & vbCrLf
                    StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                    StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.Setor = 'PEDIDO DE VENDA' AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
                End If
                '*** Grava o arquivo em C:\
                Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)

                '*** Passa para o datatable
                DT_RetornoMovimento = New DataSet
                DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

                '*** Passa para o datatable
                For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow
                    LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow("Descrição") = "PESSOAS PEDIDO DE VENDA"
                    If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                        LinhaDataRow("Total") = 0
                    Else
                        LinhaDataRow("Total") = DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
#End Region

#Region "Monta o valor de produtos que não sejam apartir de saldo"

            ' The average ticket is always computed, whatever the sector flags. Its denominator
            ' follows the same mode switch as the counts above.
            If Not Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                '*** Monta o comando SQL
                StrSQL = "SELECT (SUM(CASE [1/3] 	WHEN 1 THEN convert(DECIMAL(12, 5),[Preço]) * Quantidade ELSE (round(convert(DECIMAL(12, 4), (CASE WHEN Quantidade < 0 THEN 0 ELSE Quantidade END * Preço )), 2, 2)) END)) / "
                ' The numerator is the revenue sum. Rows with [1/3] = 1 use price times quantity
                ' at DECIMAL(12,5) with no rounding. For other rows, a negative quantity becomes
                ' 0, and ROUND(...,2,2) truncates to two decimals; for example, 3 × 4.333 = 12.999
                ' becomes 12.99. The denominator is total people across all sectors except
                ' 'CRÉDITO'. NULLIF makes zero people give NULL instead of a division error.
                ' Example: 500.00 in revenue over 20 people gives 25.
                StrSQL = StrSQL & "(SELECT NULLIF(SUM([Número Pessoas]), 0) FROM Caixa WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa]<= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & " AND Setor != 'CRÉDITO') 'Valor' "
                ' Revenue is taken from Produto under alias R, so SelecaoLojasC is used unchanged
                ' here. Only "Período" needs the R. prefix.
                StrSQL = StrSQL & "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")
            Else
                ' In product mode, the numerator is a subquery over every Produto row with
                ' Composição = 0 in the range. The denominator counts only units of flagged
                ' products, so unflagged items add revenue but not count. Example: 300.00 in
                ' revenue over 12 flagged units gives 25.
                StrSQL = "SELECT " & vbCrLf
                ' The CASE on SUM(P.[Quantidade]) turns a zero total into NULL, avoiding a
                ' division-by-zero error. The subquery uses the unqualified SelecaoLojas and
                ' PeriodoEscolhido, because it has no join.
                StrSQL &= "    (Select (SUM(CASE [1/3] 	WHEN 1 THEN convert(DECIMAL(12, 5),[Preço]) * Quantidade ELSE (round(convert(DECIMAL(12, 4), (CASE WHEN Quantidade < 0 THEN 0 ELSE Quantidade END * Preço )), 2, 2)) END)) From Produto WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa]<= " & DataFinal & " AND [Composição] = 0  AND " & SelecaoLojas & PeriodoEscolhido & ") / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end 'Valor' " & vbCrLf
                StrSQL &= "FROM" & vbCrLf
                StrSQL &= "    Produto P" & vbCrLf
                StrSQL &= "INNER JOIN" & vbCrLf
                StrSQL &= "    [" & ServidorDados & "].[" & Config.BancoDados & "].dbo.Estoque E" & vbCrLf
                StrSQL &= "ON" & vbCrLf
                StrSQL &= "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" & vbCrLf
                StrSQL &= "WHERE " & vbCrLf
                StrSQL &= "    E.[Contabilizar_Ticket_medio]=1 AND" & vbCrLf
                ' This filter limits only the flagged-unit count in the denominator. The revenue
                ' subquery applies its own copies of the same date and store conditions.
                StrSQL &= "    P.[Data Caixa] >= " & DataInicial & " AND P.[Data Caixa] <= " & DataFinal & " AND P.[Composição] = 0  AND " & Replace(SelecaoLojasC, "R.", "P.") & Replace(PeriodoEscolhido, "Período", "P.Período")
            End If


            '*** Grava o arquivo em C:\
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", StrSQL)

            '*** Passa para o datatable
            DT_RetornoMovimento = New DataSet
            ' One aggregate row comes back whichever SQL branch was built, so exactly one
            ' average-ticket row is added.
            DT_RetornoMovimento = FuncoesDados.ComCLS.RetornaDataSet(ConexaoDados, StrSQL, TemWEB, True)

            '*** Passa para o datatable
            For I = 0 To DT_RetornoMovimento.Tables(0).Rows.Count - 1
                ' This row writes "Valor" as a string formatted by FuncoesDados.FormataPreco, not
                ' a raw number like the "Total" cells of the count rows.
                LinhaDataRow = DataTable_Resumo.NewRow
                LinhaDataRow("Tipo") = "2.TICKET MEDIO"
                LinhaDataRow("Descrição") = "TICKET MEDIO (PRODUTOS / QTDE PESSOAS)"
                If IsDBNull(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor")) Then
                    ' NULL here means the denominator was zero or no revenue rows matched. The row
                    ' then shows a formatted zero instead of failing.
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(0)
                Else
                    LinhaDataRow("Valor") = FuncoesDados.FormataPreco(DT_RetornoMovimento.Tables(0).Rows(I).Item("Valor"))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next
#End Region

            '*** Ok
            AdicionaTicketMedioDS = True

        Catch ex As Exception
            ' The error text is shown with MontaMsgErro and then logged with MontaInsertErro. The
            ' function still returns False, because that was set at the start.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


#End Region


End Class
