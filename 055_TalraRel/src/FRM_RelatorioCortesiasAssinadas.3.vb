' Builds one SQL query from the form's settings, runs it and loads the result into the report
' grid. The query covers either courtesy payments taken from the Caixa table or movements of the
' signed current account table, always joined to Clientes. The store filter is built first from
' the licence and the store grid, and its bracketed text is spliced into every WHERE clause. The
' form's controls then choose a query shape: totalled or one row per movement, with or without the
' opening-balance union, and with or without an outer filter on each client's latest balance. The
' grid's first group summary is set to match that shape before loading.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Windows.Forms

Partial Public Class FRM_RelatorioCortesiasAssinadas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True once the query has run, even if no rows came back. It returns False when the
    ''' period is invalid, no store is chosen, the grid load fails or an exception is caught. It
    ''' writes the shared fields SelecaoLojasC, SelecaoLojas, arzDataUmRelatorio and
    ''' arzDataDoisRelatorio, and other code on the form may read them.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        Dim Comando As String
        Dim Seleciona As Integer
        Dim SelecaoLojas1 As String
        Dim Retorno As Boolean = False

        ' Records this routine's name on UsarCLS before any step that can throw.
        UsarCLS.RotinaErro = "CarregaRelatorio"
        Try
            ' The period is checked even when the date boxes are hidden. The queries further down
            ' only add a date bound for a box that is visible. On failure the start date box is
            ' cleared and focused, and the function returns its default False.
            If Not (UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text)) Then
                Call LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            ' Lets pending window messages run before the slower work starts.
            Application.DoEvents()
            ClearProdutos()

            ' Both filters are reset first, so a store choice left over from an earlier run cannot
            ' leak into this query.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            ' With no multi-store licence only the configured store is used, and the grid of
            ' stores is ignored. The text is left without its closing bracket here so both paths
            ' can share the single close further down.
            If Not Licenca_Multilojas Then
                SelecaoLojasC = "(C.Loja = " & UsarCLS.ConfigLoja
                SelecaoLojas = "(Loja = " & UsarCLS.ConfigLoja
            Else
                ' Builds one OR chain from every store row ticked in GridView5. For example,
                ' ticked codes 1 and 3 give "(C.Loja = 1 OR C.Loja = 3" once the loop ends.
                For Seleciona = 0 To GridView5.DataRowCount - 1
                    ' The tick is read as the cell's display text, so a row only counts when that
                    ' text is exactly "Checked".
                    If GridView5.GetRowCellDisplayText(Seleciona, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja = " & GridView5.GetRowCellDisplayText(Seleciona, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " OR C.Loja = " & GridView5.GetRowCellDisplayText(Seleciona, "Código Loja")
                        End If
                    End If
                Next
            End If
            ' Can only be empty on the multi-store path when nothing is ticked, because the
            ' single-store path always sets a value.
            If SelecaoLojasC = "" Then
                Call MontaMsgBox("Escolha uma loja !", 2, UsarCLS.paf_nome)
                Me.GridControlLojas.Focus()
                Exit Function
            End If
            ' Closes the bracket so the OR chain groups as one condition when it is joined with
            ' AND in every WHERE clause below.
            SelecaoLojasC = SelecaoLojasC & ")"

            Me.Cursor = Cursors.WaitCursor
            lblAguarde.Visible = True

            ' Drops every "C." prefix for queries without a table alias, so "(C.Loja = 1 OR C.Loja
            ' = 3)" becomes "(Loja = 1 OR Loja = 3)".
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")
            ' Goes on from the alias-free filter to target the client's store column, so the
            ' example becomes "([Loja Cliente] = 1 OR [Loja Cliente] = 3)".
            SelecaoLojas1 = Replace(SelecaoLojas, "Loja", "[Loja Cliente]")

            ' Both dates are converted once and pasted as literal text into the SQL strings, so
            ' this conversion sets the format the database receives.
            arzDataUmRelatorio = Formata_Data_Dados_ST(txtDataInicio.Text)
            arzDataDoisRelatorio = Formata_Data_Dados_ST(txtDataFim.Text)
            ' The courtesy report reads courtesy payments from the Caixa table. Every other report
            ' type reads the signed current account table.
            If TipoRelatorio = "CORTESIAS" Then
                ' Totalled courtesies give one row per store, client store and client, with the
                ' summed value. Every non-aggregated column from Clientes has to repeat in the
                ' GROUP BY.
                If ChkTotalizado.Checked Then
                    Comando = "SELECT "
                    Comando &= vbTab & "C.[Loja], "
                    Comando &= "    C.[Loja Cliente], "
                    Comando &= vbTab & "SUM(C.[Valor Total]) 'Valor Total', "
                    Comando &= vbTab & "C.[Código Cliente], "
                    Comando &= vbTab & "L.[Nome Cliente], "
                    Comando &= vbTab & "L.Telefone, "
                    Comando &= vbTab & "L.Tipo, "
                    Comando &= vbTab & "L.[Código Externo] "
                    Comando &= "FROM "
                    Comando &= vbTab & "Caixa C"
                    Comando &= vbTab & vbTab & "LEFT OUTER JOIN Clientes L"
                    ' The client is matched on both code and client store, so the same client code
                    ' under two stores is never mixed. Being a LEFT join, courtesies with no
                    ' client record still appear with empty client columns.
                    Comando &= vbTab & vbTab & vbTab & "ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                    Comando &= "WHERE "
                    ' Both date bounds are inclusive, and the store filter narrows on the cash
                    ' row's store, not on the client's store.
                    Comando &= "    C.[Tipo Pagamento] = 'CORTESIA' AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                    Comando &= " GROUP BY "
                    Comando &= vbTab & "C.[Loja], "
                    Comando &= "    C.[Loja Cliente], "
                    Comando &= "    C.[Código Cliente], "
                    Comando &= "    L.[Nome Cliente], "
                    Comando &= "    L.Telefone, "
                    Comando &= "    L.Tipo, "
                    Comando &= "    L.[Código Externo]"
                    Me.GridView1.ClearColumnsFilter()
                    ' Each row is already a per-client total, so the grid's first group summary is
                    ' switched off.
                    Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.None
                Else 'detalhado
                    ' The detailed variant drops the grouping and adds the cash date and receipt
                    ' number, giving one row per courtesy payment.
                    Comando = "SELECT "
                    Comando &= vbTab & "C.[Loja], "
                    Comando &= "    C.[Loja Cliente], "
                    Comando &= vbTab & "C.[Data Caixa], "
                    Comando &= vbTab & "C.[Nº Cupom], "
                    Comando &= vbTab & "C.[Valor Total], "
                    Comando &= vbTab & "C.[Código Cliente], "
                    Comando &= vbTab & "L.[Nome Cliente], "
                    Comando &= vbTab & "L.Telefone, "
                    Comando &= vbTab & "L.Tipo, "
                    Comando &= vbTab & "L.[Código Externo] "
                    Comando &= "FROM "
                    Comando &= vbTab & "Caixa C"
                    Comando &= vbTab & vbTab & "LEFT OUTER JOIN Clientes L"
                    Comando &= vbTab & vbTab & vbTab & "ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                    Comando &= "WHERE "
                    Comando &= "    C.[Tipo Pagamento] = 'CORTESIA' AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                    Me.GridView1.ClearColumnsFilter()
                    ' Here rows are single payments, so the first group summary sums them.
                    Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                End If
            Else
                ' With this box ticked, the report unions credits, debits and an opening-balance
                ' row for each client into one derived table named TP.
                If chkDetalhado.Checked Then
                    If ChkTotalizado.Checked Then
                        ' When an open-balance or credit filter is on, TP is wrapped in a second
                        ' derived table, TP2, so its computed Valor column can be tested in a
                        ' WHERE clause. That test cannot reference the subquery's alias at the
                        ' same level.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando = "Select "
                            Comando &= " TP2.Tipo,   "
                            Comando &= " TP2.[Loja], "
                            Comando &= " TP2.[Loja Cliente], "
                            Comando &= " TP2.[Código Cliente], "
                            Comando &= " TP2.[Nome Cliente], "
                            Comando &= " TP2.Telefone, "
                            Comando &= " TP2.[Código Externo], "
                            Comando &= " TP2.[Movimento], "
                            Comando &= " TP2.[Valor Total], "
                            Comando &= " TP2.[Valor] "
                            Comando &= " From "
                            Comando &= " ("
                        End If
                        ' Two halves of one string are joined here: after the wrapper text this
                        ' SELECT follows "(" inside it, and without the wrapper it starts a new
                        ' query.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando &= "Select "
                        Else
                            Comando = "Select "
                        End If
                        Comando &= " TP.Tipo, "
                        Comando &= " TP.[Loja], "
                        Comando &= " TP.[Loja Cliente], "
                        Comando &= " TP.[Código Cliente], "
                        Comando &= " TP.[Nome Cliente], "
                        Comando &= " TP.Telefone, "
                        Comando &= " TP.[Código Externo], "
                        Comando &= " TP.[Movimento], "
                        Comando &= " TP.[Valor Total] "
                        ' Valor is the client's latest balance: Saldo plus Entrada minus Saida on
                        ' the row with the highest N Controle for that client. That MAX is taken
                        ' with no date or store condition. For example, Saldo 100, Entrada 0 and
                        ' Saida 150 give -50.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando &= ", (SELECT " _
                         & " C.[Saldo] + C.Entrada - C.Saida 'Saldo Atual' " _
                         & " FROM " _
                         & " [Conta Corrente Assinada] C " _
                         & " LEFT OUTER JOIN Clientes L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja " _
                         & " WHERE C.[Deletado] = 0 AND (C.Loja = 1) AND C.[Código Cliente]=TP.[Código Cliente] And C.[N Controle]=((SELECT  max([N Controle]) FROM [Conta Corrente Assinada] D where D.[Código Cliente] = C.[Código cliente]))) as 'Valor' "
                        End If
                        ' Opens TP. Its three unioned branches must list the same number of
                        ' columns in the same order.
                        Comando &= " FROM "
                        Comando &= " (SELECT "
                        Comando &= " L.Tipo, "
                        Comando &= " C.[Loja], "
                        Comando &= " C.[Loja Cliente], "
                        Comando &= " C.[Código Cliente], "
                        Comando &= " L.[Nome Cliente], "
                        Comando &= " L.Telefone, "
                        Comando &= " L.[Código Externo], "
                        ' The movement label is cast to one text type so that every union branch
                        ' gives a column of the same type.
                        Comando &= " Cast('CREDITOS' AS Nvarchar(50)) 'Movimento',"
                        ' Credits are summed per client within the period and stores, and only
                        ' rows with a positive Entrada take part.
                        Comando &= " Sum(C.[Entrada]) 'Valor Total' "
                        Comando &= " FROM "
                        Comando &= " [Conta Corrente Assinada] C "
                        Comando &= " LEFT OUTER JOIN Clientes L "
                        Comando &= " ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                        Comando &= " WHERE C.[Deletado] = 0 And C.[Entrada] > 0 "
                        ' A date bound is added only when its box is visible. With a hidden box,
                        ' that side of the period is left open.
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                        End If
                        Comando &= " AND " & SelecaoLojasC
                        Comando &= " Group By "
                        Comando &= " L.Tipo, "
                        Comando &= " C.[Loja], "
                        Comando &= " C.[Loja Cliente], "
                        Comando &= " C.[Código Cliente], "
                        Comando &= " L.[Nome Cliente], "
                        Comando &= " L.Telefone, "
                        Comando &= " L.[Código Externo] "
                        ' UNION ALL keeps every branch's rows, even identical ones, so no total is
                        ' lost through deduplication.
                        Comando &= " Union all "
                        Comando &= " SELECT "
                        Comando &= " L.Tipo, "
                        Comando &= " C.[Loja], "
                        Comando &= " C.[Loja Cliente], "
                        Comando &= " C.[Código Cliente], "
                        Comando &= " L.[Nome Cliente], "
                        Comando &= " L.Telefone, "
                        Comando &= " L.[Código Externo], "
                        Comando &= " Cast('DEBITOS' AS Nvarchar(50)) 'Movimento', "
                        ' Debits are negated so that adding up a client's rows gives opening
                        ' balance plus credits minus debits. For example, 200 + 50 - 80 = 170.
                        Comando &= " Sum(- C.[Saida]) 'Valor Total' "
                        Comando &= " FROM "
                        Comando &= " [Conta Corrente Assinada] C "
                        Comando &= " LEFT OUTER JOIN Clientes L " _
                         & " ON C.[Código Cliente] = L.[Código Cliente] " _
                         & " AND " _
                         & " C.[Loja Cliente] = L.Loja "
                        Comando &= " WHERE     "
                        Comando &= " C.[Deletado] = 0 And C.[Saida] > 0 "
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                        End If
                        Comando &= " AND " & SelecaoLojasC
                        ' In this totalled view, debit rows are limited to the chosen stores
                        ' above, like the credit rows.
                        Comando &= " AND " _
                         & " C.[Saida] > 0 " _
                         & " Group By " _
                         & " L.Tipo, " _
                         & " C.[Loja], " _
                         & " C.[Loja Cliente], " _
                         & " C.[Código Cliente], " _
                         & " L.[Nome Cliente], " _
                         & " L.Telefone, " _
                         & " L.[Código Externo] "
                        ' The third branch takes the Saldo of the client's first movement in the
                        ' period as its opening balance. It carries no aggregate, so it needs no
                        ' GROUP BY.
                        Comando &= " union all" _
                         & " SELECT " _
                         & " L.Tipo, " _
                         & " C.[Loja], " _
                         & " C.[Loja Cliente], " _
                         & " C.[Código Cliente], " _
                         & " L.[Nome Cliente], " _
                         & " L.Telefone, " _
                         & " L.[Código Externo], " _
                         & " Cast('SALDO ANTERIOR' AS Nvarchar(50)) 'Movimento', " _
                         & " C.[Saldo] 'Valor Total' " _
                         & " FROM " _
                         & " [Conta Corrente Assinada] C " _
                         & " LEFT OUTER JOIN Clientes L " _
                         & " " & vbTab & "ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja " _
                         & " WHERE    C.[Deletado] = 0 "
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & " AND C.[N Controle]=((SELECT  Min([N Controle]) FROM [Conta Corrente Assinada] D where [Data Caixa] >= " & arzDataUmRelatorio & " AND [Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC & " AND D.[Código Cliente] = C.[Código cliente]))"
                        End If
                        ' The nested query finds the lowest N Controle per client within the same
                        ' dates and stores. Only that row's Saldo is kept, giving one
                        ' opening-balance row per client.
                        Comando &= " AND " & SelecaoLojasC & " AND C.[N Controle]=((SELECT  Min([N Controle]) FROM [Conta Corrente Assinada] D where "
                        If txtDataInicio.Visible = True Then
                            Comando &= " [Data Caixa] >= " & arzDataUmRelatorio & " And "
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " [Data Caixa] <= " & arzDataDoisRelatorio & " And "
                        End If
                        Comando &= SelecaoLojasC & " AND D.[Código Cliente] = C.[Código cliente]))"
                        ' Names the union TP. SQL Server requires an alias on a derived table in
                        ' FROM.
                        Comando &= ") As " _
                         & " TP "
                        ' If both filters are ticked, the open-balance test wins: Valor below zero
                        ' is kept, and Valor above zero is used only when credits alone are
                        ' ticked.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando &= " ) as TP2 "
                            Comando &= " Where "
                            If ChkEmAberto.Checked Then
                                Comando &= " TP2.[Valor]<0 "
                            Else
                                Comando &= " TP2.[Valor]>0 "
                            End If
                            ' Descending text order puts each client's rows as SALDO ANTERIOR,
                            ' then DEBITOS, then CREDITOS, because S comes after D and D after C.
                            Comando &= " Order By "
                            Comando &= " TP2.[Código Cliente],  "
                            Comando &= " TP2.[Movimento] desc"
                        Else
                            Comando &= " Order By " _
                             & " TP.[Código Cliente], " _
                             & " TP.[Movimento] desc "
                        End If
                    Else
                        ' Per-movement variant of the same structure. TP2 also carries the cash
                        ' date and receipt number so the outer query can sort by them.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando = "Select "
                            Comando &= " TP2.Tipo, "
                            Comando &= " TP2.[Loja], "
                            Comando &= " TP2.[Loja Cliente],  "
                            Comando &= " TP2.[Código Cliente],  "
                            Comando &= " TP2.[Nome Cliente],  "
                            Comando &= " TP2.Telefone,  "
                            Comando &= " TP2.[Código Externo],  "
                            Comando &= " TP2.[Data Caixa],  "
                            Comando &= " TP2.[Nº Cupom],  "
                            Comando &= " TP2.[Movimento],  "
                            Comando &= " TP2.[Valor Total], "
                            Comando &= " TP2.Valor"
                            Comando &= " From"
                            Comando &= " ("
                        End If
                        ' As in the totalled branch, this SELECT either follows the wrapper's "("
                        ' or starts the whole command.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando &= "Select "
                        Else
                            Comando = "Select "
                        End If
                        Comando &= "TP.Tipo, "
                        Comando &= "TP.[Loja], "
                        Comando &= "TP.[Loja Cliente], "
                        Comando &= " TP.[Código Cliente], "
                        Comando &= " TP.[Nome Cliente], "
                        Comando &= " TP.Telefone, "
                        Comando &= " TP.[Código Externo], "
                        Comando &= " TP.[Data Caixa], "
                        Comando &= " TP.[Nº Cupom], "
                        Comando &= " TP.[Movimento], "
                        Comando &= " TP.[Valor Total] "
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            ' The same latest-balance subquery as in the totalled branch. It runs
                            ' once per TP row, correlated on that row's client code.
                            Comando &= ", (SELECT " _
                         & " C.[Saldo] + C.Entrada - C.Saida 'Saldo Atual' " _
                         & " FROM " _
                         & " [Conta Corrente Assinada] C " _
                         & " LEFT OUTER JOIN Clientes L ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja " _
                         & " WHERE C.[Deletado] = 0 AND (C.Loja = 1) AND C.[Código Cliente]=TP.[Código Cliente] And C.[N Controle]=((SELECT  max([N Controle]) FROM [Conta Corrente Assinada] D where D.[Código Cliente] = C.[Código cliente]))) as 'Valor' "
                        End If
                        Comando &= " FROM "
                        Comando &= " (SELECT "
                        Comando &= " L.Tipo, "
                        Comando &= " C.[Loja], "
                        Comando &= " C.[Loja Cliente], "
                        Comando &= " C.[Código Cliente], "
                        Comando &= " L.[Nome Cliente], "
                        Comando &= " L.Telefone, "
                        Comando &= " L.[Código Externo], "
                        Comando &= " C.[Data Caixa], "
                        Comando &= " C.[Nº Cupom], "
                        ' Each credit is its own row with its date and receipt. The labels here
                        ' are singular, CREDITO and DEBITO, unlike the totalled branch.
                        Comando &= " Cast('CREDITO' AS Nvarchar(50)) 'Movimento',"
                        Comando &= " C.[Entrada] 'Valor Total' "
                        Comando &= " FROM "
                        Comando &= " [Conta Corrente Assinada] C "
                        Comando &= " LEFT OUTER JOIN Clientes L "
                        Comando &= " ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                        Comando &= " WHERE C.[Deletado] = 0 And C.[Entrada] > 0 "
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                        End If
                        Comando &= " AND " & SelecaoLojasC
                        Comando &= " Union all "
                        Comando &= " SELECT "
                        Comando &= " L.Tipo, "
                        Comando &= " C.[Loja], "
                        Comando &= " C.[Loja Cliente], "
                        Comando &= " C.[Código Cliente], "
                        Comando &= " L.[Nome Cliente], "
                        Comando &= " L.Telefone, "
                        Comando &= " L.[Código Externo], "
                        Comando &= " C.[Data Caixa], "
                        Comando &= " C.[Nº Cupom], "
                        Comando &= " Cast('DEBITO' AS Nvarchar(50)) 'Movimento', "
                        ' Negated as in the totalled branch, so that a sum over a client's rows
                        ' nets out to a balance.
                        Comando &= " - C.[Saida] 'Valor Total' "
                        Comando &= " FROM "
                        Comando &= " [Conta Corrente Assinada] C "
                        Comando &= " LEFT OUTER JOIN Clientes L " _
                         & " ON C.[Código Cliente] = L.[Código Cliente] " _
                         & " AND " _
                         & " C.[Loja Cliente] = L.Loja "
                        Comando &= " WHERE     "
                        Comando &= " C.[Deletado] = 0 And C.[Saida] > 0 "
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                        End If
                        Comando &= " AND " & SelecaoLojasC
                        ' The opening-balance row keeps the cash date of the client's first
                        ' movement, so ordering by date puts it among that day's rows.
                        Comando &= " union all" _
                         & " SELECT " _
                         & " L.Tipo, " _
                         & " C.[Loja], " _
                         & " C.[Loja Cliente], " _
                         & " C.[Código Cliente], " _
                         & " L.[Nome Cliente], " _
                         & " L.Telefone, " _
                         & " L.[Código Externo], " _
                         & " C.[Data Caixa], " _
                         & " Cast('' AS bigint) 'Nº Cupom', " _
                         & " Cast('SALDO ANTERIOR' AS Nvarchar(50)) 'Movimento', " _
                         & " C.[Saldo] 'Valor Total' " _
                         & " FROM " _
                         & " [Conta Corrente Assinada] C " _
                         & " LEFT OUTER JOIN Clientes L " _
                         & " " & vbTab & "ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja " _
                         & " WHERE    C.[Deletado] = 0 "
                        If txtDataInicio.Visible = True Then
                            Comando &= " AND C.[Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        If txtDataFim.Visible = True Then
                            Comando &= " AND C.[Data Caixa] <= " & arzDataDoisRelatorio
                        End If
                        ' The nested query's WHERE is built piece by piece so each AND sits only
                        ' between conditions that exist.
                        Comando &= " AND " & SelecaoLojasC & " AND C.[N Controle]=((SELECT  Min([N Controle]) FROM [Conta Corrente Assinada] D where "
                        ' For example, with only the start box visible this gives "[Data Caixa] >=
                        ' start AND" followed by the store filter. With neither visible, WHERE is
                        ' followed directly by the store filter.
                        If txtDataInicio.Visible = True Then
                            Comando &= " [Data Caixa] >= " & arzDataUmRelatorio
                        End If
                        ' The AND before the end bound is only needed when a start bound was
                        ' written, and the trailing AND joins whatever precedes the store filter.
                        If txtDataFim.Visible = True Then
                            If txtDataInicio.Visible = True Then
                                Comando &= " AND "
                            End If
                            Comando &= " [Data Caixa] <= " & arzDataDoisRelatorio & " AND "
                        Else
                            If txtDataInicio.Visible = True Then
                                Comando &= " AND "
                            End If
                        End If
                        ' Correlates the minimum on the outer row's client, so each client gets
                        ' its own first movement in the period.
                        Comando &= SelecaoLojasC & " AND D.[Código Cliente] = C.[Código cliente]))"
                        Comando &= ") As TP"
                        ' The same TP2 filter as in the totalled branch. Ordering by client, date,
                        ' receipt and then movement descending lists each client's history in time
                        ' order.
                        If ChkEmAberto.Checked Or chkCreditos.Checked Then
                            Comando &= " ) as TP2 "
                            Comando &= " Where "
                            If ChkEmAberto.Checked Then
                                Comando &= " TP2.[Valor]<0 "
                            Else
                                Comando &= " TP2.[Valor]>0 "
                            End If
                            Comando &= " Order By "
                            Comando &= " TP2.[Código Cliente],  "
                            Comando &= " TP2.[Data Caixa],  "
                            Comando &= " TP2.[Nº Cupom],  "
                            Comando &= " TP2.[Movimento] desc"
                        Else
                            Comando &= " Order By " _
                             & " TP.[Código Cliente], " _
                             & " TP.[Data Caixa], " _
                             & " TP.[Nº Cupom], " _
                             & " TP.[Movimento] desc "
                        End If
                        ' Rows are single movements here, so the first group summary sums them.
                        Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                    End If

                End If

                ' Without the opening-balance union, the report is a plain list or total of one
                ' kind of movement, chosen by the remaining boxes.
                If chkDetalhado.Checked = False Then
                    If ChkTotalizado.Checked Then
                        If ChkEmAberto.Checked Then
                            ' The open-balance total nets Entrada against Saida per client and
                            ' store.
                            Comando = "SELECT "
                            Comando &= "    L.Tipo, "
                            Comando &= "    C.[Loja], "
                            Comando &= "    C.[Loja Cliente], "
                            Comando &= "    C.[Código Cliente], "
                            Comando &= "    L.[Nome Cliente], "
                            Comando &= "    L.Telefone, "
                            Comando &= "    L.[Código Externo], "
                            ' For example, Entrada totalling 300 against Saida totalling 450 gives
                            ' -150.
                            Comando &= "    SUM(C.[Entrada]) - SUM(C.[Saida]) 'Valor Total' "
                            Comando &= "FROM "
                            Comando &= "    [Conta Corrente Assinada] C "
                            Comando &= "        LEFT OUTER JOIN Clientes L "
                            Comando &= "            ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                            Comando &= "WHERE "
                            ' Only deleted rows are excluded, and no date or store condition is
                            ' added in this branch.
                            Comando &= "    C.[Deletado] = 0 "
                            Comando &= "GROUP BY "
                            Comando &= "    L.Tipo, "
                            Comando &= "    C.[Loja], "
                            Comando &= "    C.[Loja Cliente], "
                            Comando &= "    C.[Código Cliente], "
                            Comando &= "    L.[Nome Cliente], "
                            Comando &= "    L.Telefone, "
                            Comando &= "    L.[Código Externo]"
                            Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.None
                        Else
                            ' Credit totals per client, counting only positive Entrada inside the
                            ' period and the chosen stores.
                            If chkCreditos.Checked Then
                                Comando = "SELECT "
                                Comando &= "    L.Tipo, "
                                Comando &= "    C.[Loja], "
                                Comando &= "    C.[Loja Cliente], "
                                Comando &= "    C.[Código Cliente], "
                                Comando &= "    L.[Nome Cliente], "
                                Comando &= "    L.Telefone, "
                                Comando &= "    L.[Código Externo], "
                                Comando &= "    SUM(C.[Entrada]) 'Valor Total' "
                                Comando &= "FROM "
                                Comando &= "    [Conta Corrente Assinada] C "
                                Comando &= "        LEFT OUTER JOIN Clientes L "
                                Comando &= "            ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                                Comando &= "WHERE "
                                ' The store filter is the last text before the GROUP BY keyword
                                ' and ends in ")", so the concatenated SQL still reads correctly
                                ' without a space between them.
                                Comando &= "    C.[Deletado] = 0 AND C.[Entrada] > 0 AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                                Comando &= "GROUP BY "
                                Comando &= "    L.Tipo, "
                                Comando &= "    C.[Loja], "
                                Comando &= "    C.[Loja Cliente], "
                                Comando &= "    C.[Código Cliente], "
                                Comando &= "    L.[Nome Cliente], "
                                Comando &= "    L.Telefone, "
                                Comando &= "    L.[Código Externo]"
                                Me.GridView1.ClearColumnsFilter()
                                Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.None
                            Else
                                ' With neither open balance nor credits ticked, the totalled
                                ' report falls through to debits, summing Saida per client.
                                Comando = "SELECT "
                                Comando &= "    L.Tipo, "
                                Comando &= "    C.[Loja], "
                                Comando &= "    C.[Loja Cliente], "
                                Comando &= "    C.[Código Cliente], "
                                Comando &= "    L.[Nome Cliente], "
                                Comando &= "    L.Telefone, "
                                Comando &= "    L.[Código Externo], "
                                Comando &= "    SUM(C.[Saida]) 'Valor Total' "
                                Comando &= "FROM "
                                Comando &= "    [Conta Corrente Assinada] C "
                                Comando &= "        LEFT OUTER JOIN Clientes L "
                                Comando &= "            ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                                Comando &= "WHERE "
                                Comando &= "    C.[Deletado] = 0 AND C.[Saida] > 0 AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                                Comando &= "GROUP BY "
                                Comando &= "    L.Tipo, "
                                Comando &= "    C.[Loja], "
                                Comando &= "    C.[Loja Cliente], "
                                Comando &= "    C.[Código Cliente], "
                                Comando &= "    L.[Nome Cliente], "
                                Comando &= "    L.Telefone, "
                                Comando &= "    L.[Código Externo]"
                                Me.GridView1.ClearColumnsFilter()
                                Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                            End If
                        End If
                    Else
                        ' One row per credit movement with its date and receipt, and the first
                        ' group summary sums them.
                        If chkCreditos.Checked Then
                            Comando = "SELECT "
                            Comando &= "    L.Tipo, "
                            Comando &= "    C.[Loja], "
                            Comando &= "    C.[Loja Cliente], "
                            Comando &= "    C.[Código Cliente], "
                            Comando &= "    L.[Nome Cliente], "
                            Comando &= "    L.Telefone, "
                            Comando &= "    L.[Código Externo], "
                            Comando &= "    C.[Data Caixa], "
                            Comando &= "    C.[Nº Cupom], "
                            Comando &= "    C.[Entrada] 'Valor Total' "
                            Comando &= "FROM "
                            Comando &= "    [Conta Corrente Assinada] C "
                            Comando &= "        LEFT OUTER JOIN Clientes L "
                            Comando &= "            ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                            Comando &= "WHERE "
                            Comando &= "    C.[Deletado] = 0 AND C.[Entrada] > 0 AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                            Me.GridView1.ClearColumnsFilter()
                            Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                        Else
                            ' The default list is one row per debit movement. Saida is shown
                            ' positive here, unlike the union branches.
                            Comando = "SELECT "
                            Comando &= "    L.Tipo, "
                            Comando &= "    C.[Loja], "
                            Comando &= "    C.[Loja Cliente], "
                            Comando &= "    C.[Código Cliente], "
                            Comando &= "    L.[Nome Cliente], "
                            Comando &= "    L.Telefone, "
                            Comando &= "    L.[Código Externo], "
                            Comando &= "    C.[Data Caixa], "
                            Comando &= "    C.[Nº Cupom], "
                            Comando &= "    C.[Saida] 'Valor Total' "
                            Comando &= "FROM "
                            Comando &= "    [Conta Corrente Assinada] C "
                            Comando &= "        LEFT OUTER JOIN Clientes L "
                            Comando &= "            ON C.[Código Cliente] = L.[Código Cliente] AND C.[Loja Cliente] = L.Loja "
                            Comando &= "WHERE "
                            ' The same inclusive date bounds and store filter as the credit list,
                            ' but applied to rows with a positive Saida.
                            Comando &= "    C.[Deletado] = 0 AND C.[Saida] > 0 AND C.[Data Caixa] >= " & arzDataUmRelatorio & " AND C.[Data Caixa] <= " & arzDataDoisRelatorio & " AND " & SelecaoLojasC
                            Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.None
                            Me.GridView1.ClearColumnsFilter()
                            Me.GridView1.GroupSummary(0).SummaryType = DevExpress.Data.SummaryItemType.Sum
                        End If
                    End If
                End If

            End If

            ' The final SQL is written to a local text file before it runs, so the file holds the
            ' last statement built even when the load fails.
            GravaArquivoTexto("C:\Ms\SelleRioNet\Comando.txt", Comando)
            ' Runs the command and fills GridControl2. A failed load shows an error and returns
            ' False, and the Finally block still restores the cursor and hides the label.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, Me.GridControl2, Comando, UsarCLS.TemWEB) Then
                Call MontaMsgBox("Erro ao carregar os dados do relatório!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Clears the waiting state on success before the message box below, so the user is not
            ' left with a wait cursor while it is open.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ' An empty result shows a notice and moves focus back to the start date, but the
            ' function still returns True.
            If Me.GridView1.DataRowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                Me.txtDataInicio.Focus()
            End If

            ' Only reached after a successful load, so every early exit and every exception leaves
            ' the result False.
            Retorno = True
        Catch ex As Exception
            ' Any exception is both shown and recorded through UsarCLS, and the result stays
            ' False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early Exit Function calls inside the Try, so
            ' the label and cursor are always reset.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        Return Retorno
    End Function

End Class
