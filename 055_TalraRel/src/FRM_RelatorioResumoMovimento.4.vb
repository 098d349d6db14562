' Appends "2.TICKET MEDIO" rows to the form's DataTable_Resumo: one head-count row for each sales
' sector (balcão, cartão, entrega, mesa) that configuration does not disable, then one
' average-ticket row. Each figure comes from SQL text built by concatenating the form's
' DataInicial, DataFinal, SelecaoLojas or SelecaoLojasC and PeriodoEscolhido. The SQL is written
' to a text file, run through UsarCLS.RetornaDataSet, and its "Valor" column is copied into new
' rows. Config_Controle_Contabilizar_Ticket_Medio_Produto switches every query from counting
' people in Caixa to counting quantities of products flagged in Estoque. The result is True only
' when every block finishes without an exception.
Imports System.Data.OleDb

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function AdicionaTicketMedioDS() As Boolean
        ' Starts as False so that any exception caught below leaves the function returning False.
        AdicionaTicketMedioDS = False
        ' Stores the routine name in UsarCLS before any work, so it is already set when the Catch
        ' block reports an error.
        UsarCLS.RotinaErro = "AdicionaTicketMedioDS"
        Try

            Dim ComandoADD As String
            '///////////////////////////////////////////////////////////////////////////////////////////////
            '------------------------- Atualiza Ticket Médio -----------------------------------------------
            '///////////////////////////////////////////////////////////////////////////////////////////////
            Dim contador As Integer

            '#Region "TICKET BALCAO"
            If Not UsarCLS.Config_Controle_Nao_Usar_Balcao Then
                ' In the default mode the head count is the sum of [Número Pessoas] on Caixa rows
                ' for the BALCÃO sector. The store and period filters are appended raw after a
                ' trailing AND, so together they must form a valid condition.
                If Not UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    ComandoADD = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    ComandoADD += "WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa] <= " + DataFinal + " AND Setor = 'BALCÃO' AND " + SelecaoLojas + PeriodoEscolhido
                Else
                    ' In product mode the head count is instead the summed quantity of Produto
                    ' rows with Composição = 0 whose product and store match an Estoque row with
                    ' Contabilizar_Ticket_medio = 1. The Estoque table is reached by a four-part
                    ' name built from UsarCLS.ServidorDados and UsarCLS.BancoDados.
                    ComandoADD = "SELECT " + vbCrLf
                    ComandoADD += "    SUM(P.[Quantidade]) 'Valor'" + vbCrLf
                    ComandoADD += "FROM" + vbCrLf
                    ComandoADD += "    Produto P" + vbCrLf
                    ComandoADD += "INNER JOIN" + vbCrLf
                    ComandoADD += "    [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Estoque E" + vbCrLf
                    ComandoADD += "ON" + vbCrLf
                    ComandoADD += "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" + vbCrLf
                    ComandoADD += "WHERE " + vbCrLf
                    ComandoADD += "    E.[Contabilizar_Ticket_medio]=1 AND" + vbCrLf
                    ' Replace rewrites every "R." in SelecaoLojasC to "P." and every "Período" in
                    ' PeriodoEscolhido to "P.Período", so filters written for the alias R fit this
                    ' join. For example, "R.Loja IN (1,2) " becomes "P.Loja IN (1,2) ". Any other
                    ' "R." inside the filter text is changed too.
                    ComandoADD += "    P.[Data Caixa] >= " + DataInicial + " AND P.[Data Caixa] <= " + DataFinal + " AND P.Setor = 'BALCÃO' AND P.[Composição] = 0  AND " + Replace(SelecaoLojasC, "R.", "P.") + Replace(PeriodoEscolhido, "Período", "P.Período")
                End If

                ' The exact SQL is written to a fixed path just before it runs. The later blocks
                ' write to the same file.
                UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoADD)

                Dim DS_TEMP As New DataSet
                DS_TEMP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoADD, UsarCLS.TemWEB)

                ' SUM without GROUP BY returns exactly one row, so this loop adds one summary
                ' line. The line is added even when no sales matched.
                For contador = 0 To DS_TEMP.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow()
                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS BALCAO"
                    ' When nothing matches, SUM returns NULL, and the row shows 0 instead of an
                    ' empty Total.
                    If IsDBNull(DS_TEMP.Tables(0).Rows(contador).Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = DS_TEMP.Tables(0).Rows(contador).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
            '#End Region

            '#Region "TICKET CARTAO"
            If Not UsarCLS.Config_Controle_Nao_Usar_Cartao Then
                ' Same logic as the balcão block. Only the Setor literal 'CARTÃO' and the "PESSOAS
                ' CARTAO" description differ.
                If Not UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    ComandoADD = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    ComandoADD += "WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa] <= " + DataFinal + " AND Setor = 'CARTÃO' AND " + SelecaoLojas + PeriodoEscolhido
                Else
                    ComandoADD = "SELECT " + vbCrLf
                    ComandoADD += "    SUM(P.[Quantidade]) 'Valor'" + vbCrLf
                    ComandoADD += "FROM" + vbCrLf
                    ComandoADD += "    Produto P" + vbCrLf
                    ComandoADD += "INNER JOIN" + vbCrLf
                    ComandoADD += "    [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Estoque E" + vbCrLf
                    ComandoADD += "ON" + vbCrLf
                    ComandoADD += "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" + vbCrLf
                    ComandoADD += "WHERE " + vbCrLf
                    ComandoADD += "    E.[Contabilizar_Ticket_medio]=1 AND" + vbCrLf
                    ComandoADD += "    P.[Data Caixa] >= " + DataInicial + " AND P.[Data Caixa] <= " + DataFinal + " AND P.Setor = 'CARTÃO' AND P.[Composição] = 0  AND " + Replace(SelecaoLojasC, "R.", "P.") + Replace(PeriodoEscolhido, "Período", "P.Período")
                End If

                UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoADD)

                Dim DS_TEMP As New DataSet
                DS_TEMP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoADD, UsarCLS.TemWEB)

                For contador = 0 To DS_TEMP.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow()
                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS CARTAO"
                    If IsDBNull(DS_TEMP.Tables(0).Rows(contador).Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = DS_TEMP.Tables(0).Rows(contador).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
            '#End Region

            '#Region "TICKET DELIVERY"
            If Not UsarCLS.Config_Controle_Nao_Usar_Delivery Then
                ' Same logic as the balcão block, for Setor 'ENTREGA', labelled "PESSOAS ENTREGA".
                If Not UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    ComandoADD = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    ComandoADD += "WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa] <= " + DataFinal + " AND Setor = 'ENTREGA' AND " + SelecaoLojas + PeriodoEscolhido
                Else
                    ComandoADD = "SELECT " + vbCrLf
                    ComandoADD += "    SUM(P.[Quantidade]) 'Valor'" + vbCrLf
                    ComandoADD += "FROM" + vbCrLf
                    ComandoADD += "    Produto P" + vbCrLf
                    ComandoADD += "INNER JOIN" + vbCrLf
                    ComandoADD += "    [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Estoque E" + vbCrLf
                    ComandoADD += "ON" + vbCrLf
                    ComandoADD += "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" + vbCrLf
                    ComandoADD += "WHERE " + vbCrLf
                    ComandoADD += "    E.[Contabilizar_Ticket_medio]=1 AND" + vbCrLf
                    ComandoADD += "    P.[Data Caixa] >= " + DataInicial + " AND P.[Data Caixa] <= " + DataFinal + " AND P.Setor = 'ENTREGA' AND P.[Composição] = 0  AND " + Replace(SelecaoLojasC, "R.", "P.") + Replace(PeriodoEscolhido, "Período", "P.Período")
                End If

                UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoADD)

                Dim DS_TEMP As New DataSet
                DS_TEMP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoADD, UsarCLS.TemWEB)

                For contador = 0 To DS_TEMP.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow()
                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS ENTREGA"
                    If IsDBNull(DS_TEMP.Tables(0).Rows(contador).Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = DS_TEMP.Tables(0).Rows(contador).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
            '#End Region

            '#Region "TICKET MESAS"
            If Not UsarCLS.Config_Controle_Nao_Usar_Mesas Then
                ' Same logic as the balcão block, for Setor 'MESA', labelled "PESSOAS MESA".
                If Not UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                    ComandoADD = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa "
                    ComandoADD += "WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa] <= " + DataFinal + " AND Setor = 'MESA' AND " + SelecaoLojas + PeriodoEscolhido
                Else
                    ComandoADD = "SELECT " + vbCrLf
                    ComandoADD += "    SUM(P.[Quantidade]) 'Valor'" + vbCrLf
                    ComandoADD += "FROM" + vbCrLf
                    ComandoADD += "    Produto P" + vbCrLf
                    ComandoADD += "INNER JOIN" + vbCrLf
                    ComandoADD += "    [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Estoque E" + vbCrLf
                    ComandoADD += "ON" + vbCrLf
                    ComandoADD += "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" + vbCrLf
                    ComandoADD += "WHERE " + vbCrLf
                    ComandoADD += "    E.[Contabilizar_Ticket_medio]=1 AND" + vbCrLf
                    ComandoADD += "    P.[Data Caixa] >= " + DataInicial + " AND P.[Data Caixa] <= " + DataFinal + " AND P.Setor = 'MESA' AND P.[Composição] = 0  AND " + Replace(SelecaoLojasC, "R.", "P.") + Replace(PeriodoEscolhido, "Período", "P.Período")
                End If

                UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoADD)

                Dim DS_TEMP As New DataSet
                DS_TEMP = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoADD, UsarCLS.TemWEB)

                For contador = 0 To DS_TEMP.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Resumo.NewRow()
                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS MESA"
                    If IsDBNull(DS_TEMP.Tables(0).Rows(contador).Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = DS_TEMP.Tables(0).Rows(contador).Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)
                Next
            End If
            '#End Region

            '#Region "TICKET MEDIO DOS PRODUTOS"
            If Not UsarCLS.Config_Controle_Contabilizar_Ticket_Medio_Produto Then
                ' Default ticket: revenue is SUM(Quantidade * Preço) over Produto rows with
                ' Composição = 0. It is divided by the people counted in Caixa across all sectors,
                ' including sectors disabled above. NULLIF turns a zero head count into NULL, so
                ' the division yields NULL instead of a divide-by-zero error. Example: revenue
                ' 1500 and 60 people give 25.
                ComandoADD = "SELECT SUM(R.Quantidade * R.[Preço]) / "
                ComandoADD += "NULLIF((SELECT SUM([Número Pessoas]) FROM Caixa WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa]<= " + DataFinal + " AND " + SelecaoLojas + PeriodoEscolhido + " ), 0) 'Valor' "
                ComandoADD += "FROM [Produto] R WHERE R.[Data Caixa] >= " + DataInicial + " AND R.[Data Caixa]<= " + DataFinal + " AND R.[Composição] = 0 AND " + SelecaoLojasC + PeriodoEscolhido
            Else
                ComandoADD = "SELECT " + vbCrLf
                ' Product-mode ticket: the numerator is revenue over all Produto rows with
                ' Composição = 0, flagged or not, filtered with the unaliased SelecaoLojas. The
                ' denominator is the quantity of flagged products only, and CASE maps a zero sum
                ' to NULL. Example: revenue 1200 and a flagged quantity of 80 give 15.
                ComandoADD += "    (Select SUM([Quantidade] * [Preço]) From Produto WHERE [Data Caixa] >= " + DataInicial + " AND [Data Caixa]<= " + DataFinal + " AND [Composição] = 0  AND " + SelecaoLojas + PeriodoEscolhido + ") / case When SUM(P.[Quantidade])=0 then null Else SUM(P.[Quantidade]) end 'Valor' " + vbCrLf
                ComandoADD += "FROM" + vbCrLf
                ComandoADD += "    Produto P" + vbCrLf
                ComandoADD += "INNER JOIN" + vbCrLf
                ComandoADD += "    [" + UsarCLS.ServidorDados + "].[" + UsarCLS.BancoDados + "].dbo.Estoque E" + vbCrLf
                ComandoADD += "ON" + vbCrLf
                ComandoADD += "    P.[Código Produto]=E.[Código Produto] And P.[Loja]=E.[Loja]" + vbCrLf
                ComandoADD += "WHERE " + vbCrLf
                ComandoADD += "    E.[Contabilizar_Ticket_medio]=1 AND" + vbCrLf
                ComandoADD += "    P.[Data Caixa] >= " + DataInicial + " AND P.[Data Caixa] <= " + DataFinal + " AND P.[Composição] = 0  AND " + Replace(SelecaoLojasC, "R.", "P.") + Replace(PeriodoEscolhido, "Período", "P.Período")
            End If

            ' This block sits outside every sector flag, so the ticket query always runs and its
            ' SQL replaces the text of the last sector query in the same file.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", ComandoADD)

            Dim DS_TEMP1 As New DataSet
            DS_TEMP1 = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoADD, UsarCLS.TemWEB)

            ' As with the head counts, the single aggregate row produces a single line.
            For contador = 0 To DS_TEMP1.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Resumo.NewRow()
                LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                LinhaDataRow.Item("Descrição") = "TICKET MEDIO (PRODUTOS / QTDE PESSOAS)"
                If IsDBNull(DS_TEMP1.Tables(0).Rows(contador).Item("Valor")) Then
                    ' A NULL result (no people, no quantity, or no revenue) is shown as a
                    ' formatted zero price. This row fills the "Valor" column, while the
                    ' head-count rows fill "Total".
                    LinhaDataRow.Item("Valor") = FuncoesDados.FormataPreco(CStr(0))
                Else
                    ' The numeric result is converted to a string with CStr and then passed
                    ' through FuncoesDados.FormataPreco, so the column receives that function's
                    ' output rather than the raw number.
                    LinhaDataRow.Item("Valor") = FuncoesDados.FormataPreco(CStr(DS_TEMP1.Tables(0).Rows(contador).Item("Valor")))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next
            '#End Region

            'Fim
            '///////////////////////////////////////////////////////////////////////////////////////////////
            '///////////////////////////////////////////////////////////////////////////////////////////////

            AdicionaTicketMedioDS = True

        Catch excecao As Exception
            ' The error message goes to both UsarCLS reporting calls, and the function returns
            ' False. Rows already added to DataTable_Resumo before the failure are not removed.
            UsarCLS.MontaMsgErro(excecao.Message, True)
            UsarCLS.MontaInsertErro(excecao.Message)
        End Try
    End Function

End Class
