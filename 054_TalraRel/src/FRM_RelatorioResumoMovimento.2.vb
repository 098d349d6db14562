' Fills the shared summary table DataTable_Resumo for a movement summary report: entry counts from
' paid cards split into men and women, people counts per service area, and an average ticket. Each
' function builds SQL by concatenating the shared filter strings DataInicial, DataFinal,
' SelecaoLojas, SelecaoLojasC, PeriodoEscolhido and PeriodoEscolhidoAgrupado, so those fields must
' be set before any of them runs. The SQL text is written to a file and then run, and every result
' row is copied into a new row of DataTable_Resumo through the shared LinhaDataRow field.
' AdicionarIngressos and AdicionaTicketMedio read with SqlDataReader on ConexaoFuncoesDados.
' AdicionarIngressosDS loads DataSets through ComCLS.RetornaDataSet on Config.ConexaoDados. Each
' returns True only when all its steps finish; on an exception it reports through MontaMsgErro and
' MontaInsertErro and returns False.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes

Partial Public Class FRM_RelatorioResumoMovimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Atributos"
#End Region

    ''' <summary>
    ''' Adds the "1.ENTRADAS" rows: one per consumption value for cards with Consumação = 1,
    ''' followed by a single VIPS row for cards with Consumação = 0. Both queries run on one
    ''' connection.
    ''' </summary>
    Private Function AdicionarIngressos() As Boolean
        Dim controle As Boolean = False
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            Dim achou As Boolean

            ' The outer query groups paid consumption cards by [Valor Consumação]. For each value,
            ' the correlated subqueries count men (Homem = 1) and women (Homem = 0) at that same
            ' value. Example, with PeriodoEscolhidoAgrupado empty: three cards at 10 (two men, one
            ' woman) and one at 20 (a woman) give 10 with Total 3, Homem 2, Mulher 1, and 20 with
            ' Total 1, Homem 0, Mulher 1. SelecaoLojas and PeriodoEscolhido are joined with no
            ' separator, so PeriodoEscolhido must be empty or carry its own connector.
            Dim Comando As String = "SELECT COUNT(R.Cartão) 'Total', R.[Valor Consumação], "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 1 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 0 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            Comando += "FROM [Cartões Pagos] R WHERE Consumação = 1 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido & " GROUP BY R.[Valor Consumação]" & PeriodoEscolhidoAgrupado

            ' The generated SQL is written to this path before execution. Every later query in the
            ' file writes to the same path.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            Dim Conta As New SqlClient.SqlCommand(Comando, con)
            Dim ler As SqlClient.SqlDataReader

            con.Open()

            ' Column ordinal 1 is [Valor Consumação], the second item in the select list.
            ' FormatNumber gives it two decimal places in the current culture, so 25 is shown as
            ' "CONSUMAÇÃO 25" with two decimals.
            ler = Conta.ExecuteReader()
            While ler.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow.Item("Tipo") = "1.ENTRADAS"
                LinhaDataRow.Item("Descrição") = "CONSUMAÇÃO " & FormatNumber(ler.Item(1), 2)
                LinhaDataRow.Item("Homem") = ler.Item("Homem")
                LinhaDataRow.Item("Mulher") = ler.Item("Mulher")
                LinhaDataRow.Item("Total") = ler.Item("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                achou = True
            End While

            ' The reader must be closed before the VIPS command runs on the same open connection,
            ' because a SqlConnection normally allows only one open reader at a time.
            ler.Close()

            'VIPS
            Comando = "SELECT COUNT(R.Cartão) 'Total', "
            ' This query is aggregate-only with no GROUP BY, so it returns exactly one row even
            ' when no card matches. In that case Total, Homem and Mulher are all 0, and one VIPS
            ' row is still added.
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 1 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 0 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            Comando += "FROM [Cartões Pagos] R WHERE Consumação=0 AND R.[Data Caixa]>= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido

            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' Reuses the connection opened for the consumption query. It is still open at this
            ' point.
            Dim Conta1 As New SqlClient.SqlCommand(Comando, con)

            ler = Conta1.ExecuteReader()
            While ler.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow.Item("Tipo") = "1.ENTRADAS"
                LinhaDataRow.Item("Descrição") = "VIPS "
                LinhaDataRow.Item("Homem") = ler.Item("Homem")
                LinhaDataRow.Item("Mulher") = ler.Item("Mulher")
                LinhaDataRow.Item("Total") = ler.Item("Total")

                DataTable_Resumo.Rows.Add(LinhaDataRow)

                achou = True
            End While

            ler.Close()

            con.Close()

            controle = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on both success and failure. Closing an already closed SqlConnection does
            ' nothing, so the explicit Close above does no harm.
            If con IsNot Nothing Then con.Close()
        End Try


        Return controle
    End Function

    ''' <summary>
    ''' Builds the same two entry sections as AdicionarIngressos, but through DataSets returned by
    ''' ComCLS.RetornaDataSet, with Config.TemWEB passed on. Any result column that comes back as
    ''' DBNull is not assigned, so that cell keeps the new row's default.
    ''' </summary>
    Private Function AdicionarIngressosDS() As Boolean
        Dim controle As Boolean = False
        Try

            Dim Comando As String = "SELECT COUNT(R.Cartão) 'Total', R.[Valor Consumação], "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 1 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE [Valor Consumação] = R.[Valor Consumação] AND Homem = 0 AND Consumação = 1 AND [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            ' In the outer GROUP BY, Período in PeriodoEscolhidoAgrupado is replaced with
            ' R.Período, which ties the grouping column to the outer alias. The subqueries use the
            ' filter fragments unchanged.
            Comando += "FROM [Cartões Pagos] R WHERE Consumação = 1 AND R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Periodo", "R.Período") & " GROUP BY R.[Valor Consumação]" & PeriodoEscolhidoAgrupado.Replace("Período", "R.Período")

            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            Dim DsResumo As New DataSet
            DsResumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            ' Adds one summary row per returned row of the first table. If the query returns no
            ' rows, nothing is added for consumption.
            For i As Integer = 0 To DsResumo.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow.Item("Tipo") = "1.ENTRADAS"
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Valor Consumação")) Then
                    ' Here the value is formatted with FormataPreco rather than FormatNumber. The
                    ' description is only set when the value is not null.
                    LinhaDataRow.Item("Descrição") = "CONSUMAÇÃO " & FormataPreco(DsResumo.Tables(0).Rows(i).Item("Valor Consumação"))
                End If
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Homem")) Then
                    LinhaDataRow.Item("Homem") = DsResumo.Tables(0).Rows(i).Item("Homem")
                End If
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Mulher")) Then
                    LinhaDataRow.Item("Mulher") = DsResumo.Tables(0).Rows(i).Item("Mulher")
                End If
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Total")) Then
                    LinhaDataRow.Item("Total") = DsResumo.Tables(0).Rows(i).Item("Total")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)
            Next

            'VIPS
            Comando = "SELECT COUNT(R.Cartão) 'Total', "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 1 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Homem', "
            Comando += "(SELECT COUNT(Cartão) FROM [Cartões Pagos] WHERE Homem = 0 AND Consumação = 0 AND [Data Caixa]>= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & ") 'Mulher' "
            ' As in the first variant, this aggregate without GROUP BY yields one row. The outer
            ' period filter has Período qualified with the R alias.
            Comando += "FROM [Cartões Pagos] R WHERE Consumação=0 AND R.[Data Caixa]>= " & DataInicial & " AND R.[Data Caixa] <= " & DataFinal & " AND " & SelecaoLojasC & PeriodoEscolhido.Replace("Período", "R.Período")

            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)
            DsResumo = New DataSet
            DsResumo = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)

            ' Normally this loop runs once and adds the single VIPS row.
            For i As Integer = 0 To DsResumo.Tables(0).Rows.Count - 1

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow.Item("Tipo") = "1.ENTRADAS"
                LinhaDataRow.Item("Descrição") = "VIPS "
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Homem")) Then
                     LinhaDataRow.Item("Homem") = DsResumo.Tables(0).Rows(i).Item("Homem")
                End If
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Mulher")) Then
                     LinhaDataRow.Item("Mulher") = DsResumo.Tables(0).Rows(i).Item("Mulher")
                End If
                If Not IsDBNull(DsResumo.Tables(0).Rows(i).Item("Total")) Then
                    LinhaDataRow.Item("Total") = DsResumo.Tables(0).Rows(i).Item("Total")
                End If

                DataTable_Resumo.Rows.Add(LinhaDataRow)

            Next
            controle = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try


        Return controle
    End Function

    ''' <summary>
    ''' Adds the "2.TICKET MEDIO" section. It adds up to four people-count rows, one per sector
    ''' (BALCÃO, CARTÃO, ENTREGA, MESA), and skips a sector when its Config_Controle_Nao_Usar_* flag
    ''' is True. It then always adds the average ticket row. Each block opens its own connection and
    ''' closes it when done.
    ''' </summary>
    Private Function AdicionaTicketMedio() As Boolean
        Dim controle As Boolean = False
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            Dim ler As SqlClient.SqlDataReader
            Dim Comando As String
            Dim achou As Boolean

            ' SUM without GROUP BY returns one row whose value is NULL when no Caixa row matches.
            ' That NULL is stored as 0, so an enabled sector always gets a row. Example: Caixa
            ' rows with 2 and 3 people give Total 5.
            If Not Config.Config_Controle_Nao_Usar_Balcao Then
                Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa " & _
                                "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'BALCÃO' AND " & SelecaoLojas & PeriodoEscolhido

                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

                ' Assigns a new connection to con in each block. The Finally clause closes
                ' whichever connection was assigned last.
                con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
                Dim Conta1 As New SqlClient.SqlCommand(Comando, con)

                con.Open()

                ler = Conta1.ExecuteReader()
                While ler.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow

                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS BALCAO"
                    If IsDBNull(ler.Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = ler.Item("Valor")
                    End If

                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    achou = True
                End While

                ler.Close()

                con.Close()
            End If

            ' Same pattern as the counter block above, filtered to Setor = 'CARTÃO'.
            If Not Config.Config_Controle_Nao_Usar_Cartao Then
                Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa " & _
                                "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'CARTÃO' AND " & SelecaoLojas & PeriodoEscolhido

                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

                con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
                Dim Conta2 As New SqlClient.SqlCommand(Comando, con)

                con.Open()

                ler = Conta2.ExecuteReader()
                While ler.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow

                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS CARTAO"
                    If IsDBNull(ler.Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = ler.Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    achou = True
                End While

                ler.Close()

                con.Close()
            End If

            ' Same pattern, filtered to Setor = 'ENTREGA'.
            If Not Config.Config_Controle_Nao_Usar_Delivery Then
                Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa " & _
                                "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'ENTREGA' AND " & SelecaoLojas & PeriodoEscolhido

                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

                con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
                Dim Conta3 As New SqlClient.SqlCommand(Comando, con)

                con.Open()

                ler = Conta3.ExecuteReader()
                While ler.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow

                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS ENTREGA"
                    If IsDBNull(ler.Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = ler.Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    achou = True
                End While

                ler.Close()

                con.Close()
            End If

            ' Same pattern, filtered to Setor = 'MESA'.
            If Not Config.Config_Controle_Nao_Usar_Mesas Then
                Comando = "SELECT SUM([Número Pessoas]) 'Valor' FROM Caixa " & _
                                "WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa] <= " & DataFinal & " AND Setor = 'MESA' AND " & SelecaoLojas & PeriodoEscolhido

                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

                con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
                Dim Conta4 As New SqlClient.SqlCommand(Comando, con)

                con.Open()

                ler = Conta4.ExecuteReader()
                While ler.Read()

                    LinhaDataRow = DataTable_Resumo.NewRow

                    LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                    LinhaDataRow.Item("Descrição") = "PESSOAS MESA"
                    If IsDBNull(ler.Item("Valor")) Then
                        LinhaDataRow.Item("Total") = 0
                    Else
                        LinhaDataRow.Item("Total") = ler.Item("Valor")
                    End If
                    DataTable_Resumo.Rows.Add(LinhaDataRow)

                    achou = True
                End While

                ler.Close()

                con.Close()
            End If

            ' Average ticket: the sum of Quantidade × Preço over Produto rows with Composição = 0
            ' is divided by the total Número Pessoas across all sectors in Caixa. That total
            ' ignores the sector flags above. NULLIF turns a zero people total into NULL, so the
            ' division yields NULL instead of a divide-by-zero error. Example: 3 × 10 + 2 × 35 =
            ' 100 spread over 8 people gives 12.5.
            Comando = "SELECT SUM(R.Quantidade * R.[Preço]) / " & _
                                    "NULLIF((SELECT SUM([Número Pessoas]) FROM Caixa WHERE [Data Caixa] >= " & DataInicial & " AND [Data Caixa]<= " & DataFinal & " AND " & SelecaoLojas & PeriodoEscolhido & " ), 0) 'Valor' " & _
                            "FROM [Produto] R WHERE R.[Data Caixa] >= " & DataInicial & " AND R.[Data Caixa]<= " & DataFinal & " AND R.[Composição] = 0 AND " & SelecaoLojasC & PeriodoEscolhido

            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            con = New SqlClient.SqlConnection(ConexaoFuncoesDados)
            Dim Conta As New SqlClient.SqlCommand(Comando, con)

            con.Open()

            ler = Conta.ExecuteReader()
            While ler.Read()

                LinhaDataRow = DataTable_Resumo.NewRow

                LinhaDataRow.Item("Tipo") = "2.TICKET MEDIO"
                LinhaDataRow.Item("Descrição") = "TICKET MEDIO (PRODUTOS / QTDE PESSOAS)"
                ' A NULL result means no products matched or no people were recorded, and it is
                ' shown as a formatted 0.
                If IsDBNull(ler.Item("Valor")) Then
                    ' The result goes into the Valor column, not Total, as the string produced by
                    ' FormataPreco.
                    LinhaDataRow.Item("Valor") = FormataPreco(CStr(0))
                Else
                    LinhaDataRow.Item("Valor") = FormataPreco(CStr(ler.Item("Valor")))
                End If
                DataTable_Resumo.Rows.Add(LinhaDataRow)

                achou = True
            End While

            ler.Close()

            con.Close()

            ' Reached only when every enabled block and the ticket query have finished without an
            ' exception.
            controle = True

        Catch ex As System.Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            If con IsNot Nothing Then con.Close()
        End Try


        Return controle
    End Function

End Class
