' Builds the yearly balance report behind this form. It validates the form's choices, turns the
' ticked stores into a SQL filter, and fetches revenue, SANGRIA DINHEIRO withdrawals, optional
' signed-tab credits and expenses for one year through ComCLS.RetornaDataSet. Each result row is
' copied into DataTable_Balancete with one formatted value per month plus a Total. Revenue keeps
' its sign, while credits and expenses are negated before formatting. The method works through
' class-level state shared with the rest of the form: DataTable_Balancete, DS_Balancete,
' LinhaDataRow, AgrupaPlanos and the two store filters. PreparaDataset is called before any query,
' every command sent is accumulated into a text log, and the table is bound to GridControl2 only
' when it received rows.
#Region "Imports"

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

#End Region

Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Popular Dataset do Relatório TCGESTAO"

    'Inclui Linha no DataTable - ou seja, monta cada Row com todos os dados que serão mostrados na linha
    Public Function AdicionaDadosBalancete() As Boolean
        ' CharData is assigned in both date-base sections below. The checks at 32 and 85 guarantee
        ' that exactly one option sets it each time.
        Dim SelCF As String, CharData As String, DataBase As String
        ' Set to True as soon as any revenue, credit or expense row is added, and read once at the
        ' end to choose between binding the table and clearing the grid. It is separate from the
        ' function's own result. A run whose queries all come back empty still returns True, and
        ' simply leaves the grid without a data source.
        Dim DadosInseridos As Boolean = False
        ' Every Exit Function before 850 leaves the result at its default, False. Only a run that
        ' reaches 850 returns True.
        Try

            ' Only an empty year is rejected here. Text that is not a number throws at the
            ' Integer.Parse further down and ends in the Catch, with the result False.
            If txtDataInicio.Text = "" Then
                ' The checks run in a fixed order: year, revenue date base, chart of accounts,
                ' expense date base, then stores. A run with several problems therefore reports
                ' only the first one it meets, and the user sees the next message on the following
                ' attempt.
                MontaMsgBox("Selecione um ano para o relatório !", 2, Config.paf_nome)
                ' Focus goes back to the year box. The checkbox errors that follow move no focus,
                ' and the store error moves it to the store grid.
                txtDataInicio.Focus()
                Exit Function
            End If



            ' Revenue must use exactly one date base. Both unticked or both ticked stops the
            ' report.
            If ChkDtCaixaReceita.Checked = False And ChkDtVencimentoReceita.Checked = False Then
                ' All of these validation exits happen before PreparaDataset and before any query,
                ' so a rejected choice leaves nothing half-built by this method. The Finally block
                ' still runs and resets the label and cursor, which are not yet shown at this
                ' point.
                MsgBox("Escolha alguma data base para filtrar as receitas !", vbExclamation, Config.paf_nome)
                Exit Function
            Else
                ' Because exactly one revenue box may be ticked, ChkDtVencimentoReceita alone is
                ' enough to tell the procedures which base was chosen. An unticked due-date box
                ' then means the cash date. This is why only that checkbox is passed as the first
                ' procedure argument.
                If ChkDtCaixaReceita.Checked = True And ChkDtVencimentoReceita.Checked = True Then
                    MsgBox("Apenas é permitido escolher uma data base!", vbExclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' col and col2 hold column names, not values. They are spliced between square brackets
            ' into every expense SELECT list and GROUP BY, for example producing C.[Plano de
            ' Contas2].
            Dim col As String, col2 As String
            ' At least one chart of accounts is required. col names the column the expense query
            ' groups by.
            If chkPlanodeContas1.Checked = False And chkPlanodeContas2.Checked = False Then
                ' Checked like the revenue date base, except that here both boxes ticked is valid:
                ' it means the two plans are reported together as pairs.
                MsgBox("É obrigatório escolher ao menos um plano de contas!", vbExclamation, Config.paf_nome)
                Exit Function
            Else
                ' col2 is assigned only when both plans are ticked, and it is read only on the
                ' AgrupaPlanos = True path. With a single plan, col alone drives both the query
                ' and the description.
                If chkPlanodeContas2.Checked = True And chkPlanodeContas1.Checked = False Then
                    ' Only the second plan is ticked. Expenses are grouped by [Plano de Contas2],
                    ' and that value becomes each expense row's Descrição.
                    col = "Plano de Contas2"
                    ' AgrupaPlanos is a class-level field, and every path through this block
                    ' assigns it. A value from a previous run is therefore never carried into this
                    ' one.
                    AgrupaPlanos = False
                ElseIf chkPlanodeContas2.Checked = False And chkPlanodeContas1.Checked = True Then
                    ' Only the first plan is ticked. Expenses are grouped by [Plano de Contas],
                    ' its value becomes the description, and the report's own Plano de Contas
                    ' column is never assigned for any row.
                    col = "Plano de Contas"
                    AgrupaPlanos = False
                Else

                    ' Both plans are ticked. The expense query returns the first plan as column 0
                    ' and the second as column 1, so each expense row represents one pair of
                    ' plans.
                    col = "Plano de Contas"

                    col2 = "Plano de Contas2"
                    ' AgrupaPlanos also decides whether revenue rows fill "Plano de Contas" with
                    ' RECEBIMENTOS. It therefore affects every block below, not only the expense
                    ' query.
                    AgrupaPlanos = True
                End If

            End If

            ' Counts the ticked expense date bases so the next two checks can demand exactly one.
            Dim total = 0

            ' Each of the four boxes adds one on its own, so any combination is counted correctly.
            ' For example, ticking Emissão and Pagamento gives total = 2 and is refused below,
            ' while ticking only Registro gives total = 1 and passes.
            If chkdtEmissaoDespesas.Checked = True Then
                total += 1
            End If


            If chkdtRegistroDespesas.Checked = True Then
                total += 1
            End If


            ' Vencimento here is the payables due date. It is independent of the revenue due-date
            ' box checked earlier, and both may be ticked at once.
            If chkdtVencimentoDespesas.Checked = True Then
                total += 1
            End If


            If chkdtPagamentoDespesas.Checked = True Then
                total += 1
            End If


            ' No expense date base means no column for Year()/Month() in the expense query.
            If total = 0 Then
                ' Reported with MsgBox, like the other date-base errors, and no control receives
                ' focus.
                MsgBox("Escolha alguma data base para filtrar as Despesas !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            ' With more than one ticked, the last assignment at 397-406 would win silently. This
            ' check stops that from happening.
            If total > 1 Then
                MsgBox("Escolha apenas uma data base para filtrar as Despesas !", vbExclamation, Config.paf_nome)
                Exit Function
            End If

            'PREPARA DATASET PRA IR MONTANDO
            If PreparaDataset() = False Then
                ' PreparaDataset runs only after every choice has been validated, but before the
                ' stores are checked. A run that stops for lack of a ticked store has therefore
                ' already called it.
                AdicionaDadosBalancete = False
                Exit Function
            End If

            ' Both filters start empty on every run, so a previous run's store list is never
            ' reused.
            SelecaoLojasC = ""
            ' SelecaoLojasC keeps the alias R. for text that names Recebimentos as R. SelecaoLojas
            ' is derived from it only after both parentheses are closed, so the two always
            ' describe the same stores.
            SelecaoLojas = ""

            ' Without the multi-store licence, the report covers only the configured store, and
            ' the store grid is ignored.
            If Licenca_Multilojas = False Then

                ' ClasseFuncoesGerais.ConfigLoja is concatenated as-is after "=". With configured
                ' store 5, the text reads "(R.Loja =5" until the closing parenthesis is added.
                ' This form is never empty, so the no-store check below can stop only a
                ' multi-store run.
                SelecaoLojasC = "(R.Loja =" & ClasseFuncoesGerais.ConfigLoja

            Else

                ' In multi-store mode, a store is included only when its "Marcar" cell displays
                ' "Checked". Its code is appended to the IN list in grid order.
                For i As Integer = 0 To GridView5.DataRowCount - 1

                    ' The test compares display text with the literal "Checked". A row counts only
                    ' when the editor of its Marcar cell shows exactly that text, whatever the
                    ' underlying value is.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            ' The first ticked store opens both parentheses, and later stores add
                            ' only a comma and their code. With stores 1 and 3 ticked, the text
                            ' grows from "(R.Loja IN (1" to "(R.Loja IN (1,3".
                            SelecaoLojasC = "(R.Loja IN (" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            ' Store codes are taken from the display text of the Código Loja cell
                            ' and inserted without quotes, exactly as the grid shows them.
                            SelecaoLojasC = SelecaoLojasC & "," & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If

                Next

            End If
            ' Only the IN form has a second parenthesis to close. The single-store form from 106
            ' has one "(" and gets its ")" at 131. Skipping this line in multi-store mode would
            ' leave "(R.Loja IN (1,2)" unbalanced.
            If Licenca_Multilojas And SelecaoLojasC <> "" Then SelecaoLojasC += ")"

            ' No ticked store leaves the filter empty. The report stops here instead of sending a
            ' WHERE clause that ends in "AND".
            If SelecaoLojasC = "" Then
                ' Reaching this message means multi-store mode with no row whose Marcar cell shows
                ' "Checked". Both filters stay empty, and nothing has been queried yet.
                MontaMsgBox("Escolha alguma loja !", 2, Config.paf_nome)
                ' Moves focus to the store grid after the message.
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the outer parenthesis opened at 106 or 114, so the finished filter reads
            ' "(R.Loja =5)" for one store or "(R.Loja IN (1,2))" for two. This runs only after the
            ' empty check at 125, so an empty selection never turns into a lone ")".
            SelecaoLojasC = SelecaoLojasC & ")"

            ' Strips the alias so the filter also fits the correlated subqueries, which read
            ' Recebimentos without an alias. For example "(R.Loja IN (1,2))" becomes "(Loja IN
            ' (1,2))". Every occurrence of "R." is replaced, not only the leading one.
            SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

            ' The label and wait cursor are shown, and DoEvents lets them paint before the
            ' blocking queries run. The Finally block undoes both on every exit.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' sel holds the revenue result here and is reused for the expense result at 796.
            ' sel_cred holds the withdrawals.
            Dim sel As DataSet
            Dim sel_cred As DataSet

            'PREENCHENDO DATATABLE (MONTA CADA ROW)

            DataBase = Integer.Parse(txtDataInicio.Text).ToString()
            ' Every row in this report gets 11 in the "Mês" column, whatever month its figures
            ' belong to.
            Dim Mes = "11"
            ' strWhere collects the optional payment-type exclusions as plain text. The pieces are
            ' independent, so ticking both ChkSemCVale and ChkSemCortesia gives " And [Tipo
            ' Pagamento]<>'CONTRA VALE' And [Tipo Pagamento]<>'CORTESIA'".
            Dim strWhere As String
            strWhere = ""

            ' Each filter starts with " And" because it is appended after the store filter in the
            ' outer WHERE.
            If ChkSemCVale.Checked = True Then
                ' The same three choices (no CONTRA VALE, no CORTESIA, and signed tabs) also reach
                ' Proc_Rel_5_Balancete as separate arguments through crtBooleano.
                strWhere = strWhere & " And [Tipo Pagamento]<>'CONTRA VALE'"
            End If

            If ChkSemCortesia.Checked = True Then
                strWhere = strWhere & " And [Tipo Pagamento]<>'CORTESIA'"
            End If

            ' When signed tabs are not calculated, their ASSINADA receipts are left out of
            ' revenue. When they are, the CREDITOS block below is added.
            If chkCalculaAssinadas.Checked = False Then
                strWhere = strWhere & " And [Tipo Pagamento]<>'ASSINADA'"
            End If

            ' Revenue is dated by either the cash date or the due date, and never both (see the
            ' check at 36).
            If ChkDtCaixaReceita.Checked = True Then
                ' Only one of these two assignments runs, because the earlier checks allow exactly
                ' one revenue box. CharData is reassigned for expenses further down, so this value
                ' belongs only to the revenue and withdrawal texts.
                CharData = "Data Caixa"
            End If
            If ChkDtVencimentoReceita.Checked = True Then
                CharData = "Data Vencimento"
            End If
            ' ChkValorLiquido switches the sums from [Valor Total] to [Valor Líquido]. The same
            ' flag goes to the procedure as its second argument.
            If ChkValorLiquido.Checked = True Then
                ' Each month column is a correlated subquery over the same payment type, year and
                ' stores. 'Total' drops the month condition and so covers the whole year. The
                ' outer query leaves out SANGRIA DINHEIRO, which is handled separately.
                SelCF = "Select R.[Tipo Pagamento]," & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=1  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=2  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=3  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=4  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=5  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=6  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=7  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=8  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=9  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND " & _
                        "                           [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf & _
                        "FROM Recebimentos R Where R.[Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND Year(R.[" & CharData & "])=" & DataBase & " AND " & SelecaoLojasC & " " & vbCrLf
                ' strWhere must come before GROUP BY, because it extends the outer WHERE.
                SelCF += strWhere & vbCrLf
                ' Grouping by payment type gives one result row per type. Each carries its twelve
                ' month sums and its year total from the correlated subqueries.
                SelCF += "GROUP BY R.[Tipo Pagamento]" & vbCrLf

            Else

                ' Same layout as the net-value text, except that every sum reads [Valor Total].
                SelCF = "Select R.[Tipo Pagamento]," & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=1 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=2 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=3 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=4 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=5 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=6 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=7 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=8 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=9 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf & _
                        "FROM Recebimentos R Where R.[Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND Year(R.[" & CharData & "])=" & DataBase & " AND " & SelecaoLojasC & " " & vbCrLf
                SelCF += strWhere & vbCrLf
                SelCF += "GROUP BY R.[Tipo Pagamento]" & vbCrLf

            End If

            ' Argument order for Proc_Rel_5_Balancete: due-date base flag, net-value flag, year, a
            ' 0/1 flag, exclude CONTRA VALE, exclude CORTESIA, include signed tabs, and the store
            ' filter quoted as text without the alias. The call at 232 differs only in the net
            ' flag, which is forced to 0, and the fourth argument, which is 1.
            SelCF = "EXEC [Proc_Rel_5_Balancete] " & crtBooleano(ChkDtVencimentoReceita.Checked) & "," & crtBooleano(ChkValorLiquido.Checked) & "," & DataBase & ",0," & crtBooleano(ChkSemCVale.Checked) & "," & crtBooleano(ChkSemCortesia.Checked) & "," & crtBooleano(chkCalculaAssinadas.Checked) & ",'" & SelecaoLojas & "'"
            ' cmd accumulates the text of every command sent in this run, section by section. Each
            ' write of the command file carries all sections built so far.
            Dim cmd = "---------Recebimentos" & vbCrLf & vbCrLf & SelCF
            ' The log is written before the command is sent to RetornaDataSet. If the query
            ' throws, the file already holds the command that failed.
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", cmd)
            sel = New DataSet
            ' All queries in this report use the same connection settings, Config.ConexaoDados and
            ' Config.TemWEB.
            sel = ComCLS.RetornaDataSet(Config.ConexaoDados, SelCF, Config.TemWEB, True)

            ' The withdrawals query always sums [Valor Total], whatever ChkValorLiquido says. This
            ' matches the 0 passed as the net-value flag at 232.
            SelCF = "Select R.[Tipo Pagamento]," & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=1 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=2 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=3 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=4 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=5 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=6 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=7 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=8 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=9 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf & _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CharData & "])=" & DataBase & " AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf & _
                        "FROM Recebimentos R Where R.[Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Year(R.[" & CharData & "])=" & DataBase & " AND " & SelecaoLojasC & " " & vbCrLf
            ' The withdrawal text gets no strWhere. Its outer WHERE already keeps only SANGRIA
            ' DINHEIRO, which none of the three exclusions names.
            SelCF += "GROUP BY R.[Tipo Pagamento]" & vbCrLf

            ' Reads the same year, date base and stores as the revenue call, so each month's
            ' withdrawals line up with the cash month they are subtracted from at 255 onward.
            SelCF = "EXEC [Proc_Rel_5_Balancete] " & crtBooleano(ChkDtVencimentoReceita.Checked) & ",0," & DataBase & ",1," & crtBooleano(ChkSemCVale.Checked) & "," & crtBooleano(ChkSemCortesia.Checked) & "," & crtBooleano(chkCalculaAssinadas.Checked) & ",'" & SelecaoLojas & "'"
            ' Appended to the same cmd under its own header, so the log lists revenue first and
            ' withdrawals second.
            cmd &= "---------Sangrias" & vbCrLf & vbCrLf & SelCF
            ' Written through Util.FileIO.GravaArquivoTexto here, while the revenue, credit and
            ' expense writes call Grava_Arquivo_Texto. All four target the same fixed path.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", cmd)

            ' sel_cred is expected to hold at most one row, the SANGRIA DINHEIRO group. Only row 0
            ' is read at 255 onward.
            sel_cred = New DataSet
            ' sel_cred needs a first table even when it holds no rows, because the revenue loop
            ' reads Tables(0).Rows.Count for every month of the DINHEIRO row.
            sel_cred = ComCLS.RetornaDataSet(Config.ConexaoDados, SelCF, Config.TemWEB, True)

            'ALIMENTA AS RECEITAS
            For i As Integer = 0 To sel.Tables(0).Rows.Count - 1

                ' Each revenue row carries Tipo "RECEITAS" and the description, then one formatted
                ' value per month plus Total.
                LinhaDataRow = DataTable_Balancete.NewRow()

                ' Tipo separates the revenue rows from the DESPESAS rows added later. Every
                ' revenue row, credits included, gets the same value here.
                LinhaDataRow("Tipo") = "RECEITAS"

                If AgrupaPlanos = True Then
                    ' Gives revenue rows the heading RECEBIMENTOS in the same column that holds
                    ' the first plan for expense rows. With a single plan, the column stays
                    ' unassigned for revenue too.
                    LinhaDataRow("Plano de Contas") = "RECEBIMENTOS"
                End If
                ' The payment type PENDURA is shown under the label ASSINADAS. Every other payment
                ' type keeps its database text.
                If sel.Tables(0).Rows.Item(i).Item(0) = "PENDURA" Then
                    LinhaDataRow("Descrição") = "ASSINADAS"
                Else
                    LinhaDataRow("Descrição") = sel.Tables(0).Rows.Item(i).Item(0)
                End If
                'LINHAS QUE DIMINUEM AS SANGRIAS DO DINHEIRO
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    ' Example: DINHEIRO with 5,000.00 in Jan and a withdrawal row with 800.00 in
                    ' Jan gives FormataPreco(4200). And does not short-circuit, so all three
                    ' conditions are evaluated, but row 0 of sel_cred is read only in the Then
                    ' branch, after Count > 0 has held.
                    LinhaDataRow("Jan") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jan") - sel_cred.Tables(0).Rows.Item(0).Item("Jan"))
                Else
                    ' Any other payment type is formatted unchanged, and so is DINHEIRO when
                    ' chkSangria is unticked or the withdrawal result has no rows.
                    LinhaDataRow("Jan") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jan"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    ' The same three-part test is repeated for every month. Each month subtracts
                    ' the matching month column of the same withdrawal row 0, so Fev is reduced
                    ' only by February withdrawals.
                    LinhaDataRow("Fev") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Fev") - sel_cred.Tables(0).Rows.Item(0).Item("Fev"))
                Else
                    LinhaDataRow("Fev") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Fev"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Mar") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Mar") - sel_cred.Tables(0).Rows.Item(0).Item("Mar"))
                Else
                    LinhaDataRow("Mar") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Mar"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Abr") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Abr") - sel_cred.Tables(0).Rows.Item(0).Item("Abr"))
                Else
                    LinhaDataRow("Abr") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Abr"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Mai") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Mai") - sel_cred.Tables(0).Rows.Item(0).Item("Mai"))
                Else
                    LinhaDataRow("Mai") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Mai"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Jun") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jun") - sel_cred.Tables(0).Rows.Item(0).Item("Jun"))
                Else
                    LinhaDataRow("Jun") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jun"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Jul") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jul") - sel_cred.Tables(0).Rows.Item(0).Item("Jul"))
                Else
                    LinhaDataRow("Jul") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Jul"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Ago") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Ago") - sel_cred.Tables(0).Rows.Item(0).Item("Ago"))
                Else
                    LinhaDataRow("Ago") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Ago"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Set") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Set") - sel_cred.Tables(0).Rows.Item(0).Item("Set"))
                Else
                    LinhaDataRow("Set") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Set"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Out") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Out") - sel_cred.Tables(0).Rows.Item(0).Item("Out"))
                Else
                    LinhaDataRow("Out") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Out"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Nov") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Nov") - sel_cred.Tables(0).Rows.Item(0).Item("Nov"))
                Else
                    LinhaDataRow("Nov") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Nov"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Dez") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Dez") - sel_cred.Tables(0).Rows.Item(0).Item("Dez"))
                Else
                    LinhaDataRow("Dez") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Dez"))
                End If
                If sel.Tables(0).Rows.Item(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And sel_cred.Tables(0).Rows.Count > 0 Then
                    ' Total follows the same rule, taking the withdrawal Total column rather than
                    ' summing months. For example, 60,000.00 of DINHEIRO minus 9,600.00 of
                    ' withdrawals gives FormataPreco(50400).
                    LinhaDataRow("Total") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Total") - sel_cred.Tables(0).Rows.Item(0).Item("Total"))
                Else
                    LinhaDataRow("Total") = FormataPreco(sel.Tables(0).Rows.Item(i).Item("Total"))
                End If

                ' CDbl turns the "11" from 145 into the number 11.
                LinhaDataRow("Mês") = CDbl(Mes)

                ' LinhaDataRow is a class-level field replaced by NewRow on the next pass. Each
                ' row is fully filled before it is added, and it is not touched again after
                ' Rows.Add.
                DataTable_Balancete.Rows.Add(LinhaDataRow)
                ' Set for every added row. It decides at 835 whether the table is bound to the
                ' grid.
                DadosInseridos = True

            Next
            ' Both revenue datasets are finished with here. sel is reassigned to a new DataSet for
            ' the expenses before it is used again.
            sel.Dispose()
            sel_cred.Dispose()

            'PARTE DAS CONTAS CORRENTES

            If chkCalculaAssinadas.Checked = True Then

                ' Only rows with Deletado = 0 count, and they are dated by [Data Caixa] regardless
                ' of the revenue date base chosen.
                SelCF = "Select distinct " & ClasseFuncoesGerais.ConfigLoja & ", " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=1 AND " & SelecaoLojas & ") 'Jan', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=2 AND " & SelecaoLojas & ") 'Fev', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=3 AND " & SelecaoLojas & ") 'Mar', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=4 AND " & SelecaoLojas & ") 'Abr', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=5 AND " & SelecaoLojas & ") 'Mai', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=6 AND " & SelecaoLojas & ") 'Jun', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=7 AND " & SelecaoLojas & ") 'Jul', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=8 AND " & SelecaoLojas & ") 'Ago', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=9 AND " & SelecaoLojas & ") 'Set', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=10 AND " & SelecaoLojas & ") 'Out', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=11 AND " & SelecaoLojas & ") 'Nov', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND Month([Data Caixa])=12 AND " & SelecaoLojas & ") 'Dez', " & vbCrLf & _
                        "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & DataBase & " AND " & SelecaoLojas & ") " & _
                        "'Total' " & vbCrLf & _
                        "FROM [Conta Corrente Assinada] R Where [Deletado] = 0 AND Year(R.[Data Caixa])=" & DataBase & " AND " & SelecaoLojasC & " " & vbCrLf

                ' Unlike 209 and 232, this call passes the store filter still carrying the "R."
                ' alias, plus the configured store as its first argument.
                SelCF = "EXEC [Proc_Rel_5_Balancete_P2_ContaCorrente] " & ClasseFuncoesGerais.ConfigLoja & "," & DataBase & ",'" & SelecaoLojasC & "'"
                ' The credit block runs only when chkCalculaAssinadas is ticked. The same box also
                ' decides whether ASSINADA receipts are excluded from revenue, so the two settings
                ' always change together.
                cmd &= "---------Créditos" & vbCrLf & vbCrLf & SelCF
                Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", cmd)

                Dim sel_creditos = New DataSet
                ' sel_creditos is a fresh local DataSet, read through Tables(0) like the others
                ' and disposed once its rows are copied.
                sel_creditos = ComCLS.RetornaDataSet(Config.ConexaoDados, SelCF, Config.TemWEB, True)

                'ALIMENTA AS RECEITAS
                For i As Integer = 0 To (sel_creditos.Tables(0).Rows.Count - 1)

                    ' Each result row from the credit procedure becomes one RECEITAS row with the
                    ' fixed description CREDITOS. Several result rows therefore produce several
                    ' CREDITOS lines.
                    LinhaDataRow = DataTable_Balancete.NewRow()

                    'ALIMENTA DT COM DADOS DO RELATÓRIO
                    LinhaDataRow("Tipo") = "RECEITAS"
                    If AgrupaPlanos = True Then
                        ' Uses the same RECEBIMENTOS heading as the payment-type rows, so credits
                        ' sit in the same group when both plans are chosen.
                        LinhaDataRow("Plano de Contas") = "RECEBIMENTOS"
                    End If
                    LinhaDataRow("Descrição") = "CREDITOS"
                    ' Signed-tab entries are entered as negative revenue, so 350.00 of Entrada in
                    ' a month shows as -350.00 on the CREDITOS line.
                    LinhaDataRow("Jan") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Jan"))
                    ' Each month is negated before formatting, the same way as Jan. For example,
                    ' 120.50 in Fev becomes FormataPreco(-120.5).
                    LinhaDataRow("Fev") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Fev"))
                    LinhaDataRow("Mar") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Mar"))
                    LinhaDataRow("Abr") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Abr"))
                    LinhaDataRow("Mai") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Mai"))
                    LinhaDataRow("Jun") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Jun"))
                    LinhaDataRow("Jul") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Jul"))
                    LinhaDataRow("Ago") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Ago"))
                    LinhaDataRow("Set") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Set"))
                    LinhaDataRow("Out") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Out"))
                    LinhaDataRow("Nov") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Nov"))
                    LinhaDataRow("Dez") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Dez"))
                    ' Total is negated on its own, from the procedure's Total column. It is not
                    ' recomputed here from the twelve month values.
                    LinhaDataRow("Total") = FormataPreco(-sel_creditos.Tables(0).Rows.Item(i).Item("Total"))
                    LinhaDataRow("Mês") = CDbl(Mes)

                    DataTable_Balancete.Rows.Add(LinhaDataRow)
                    ' A run that finds only credits still counts as having data, so the table is
                    ' bound at the end.
                    DadosInseridos = True

                Next
                sel_creditos.Dispose()

            End If

            'DESPESAS

            'Ajuste da descrição das colunas em Despesas - Replace(SelecaoLojasC, "R.", "") >>> PARA >>> Replace(SelecaoLojasC, "R.", "C.")

            If chkdtEmissaoDespesas.Checked = True Then
                ' The expense date base now replaces the revenue value in CharData. Only one of
                ' these four Ifs can match, because exactly one expense box passed the count. The
                ' value names the [Contas a Pagar] column that Year() and Month() read in every
                ' expense branch.
                CharData = "Data Emissão"
            End If
            If chkdtRegistroDespesas.Checked = True Then
                CharData = "Data Registro"
            End If
            If chkdtVencimentoDespesas.Checked = True Then
                ' The same name as the revenue due-date base, but here it names the payables
                ' column.
                CharData = "Data Vencimento"
            End If
            If chkdtPagamentoDespesas.Checked = True Then
                CharData = "Data Pagamento"
            End If


            ' Each branch fills exactly one of the Jan..Dez/Total columns and puts Cast(0 as int)
            ' in the other twelve. The outer query then sums per plan, so each plan comes out as a
            ' single row with all thirteen figures. The column order must match in every branch,
            ' or values land under the wrong month.
            If AgrupaPlanos = False Then
                'DESPESAS - SÓ 1 Plano de contas
                SelCF = " Select TMP.[" & col & "], Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbCrLf
                ' The month branches form a derived table, TMP, so the outer SELECT can sum them
                ' per plan.
                SelCF &= " From ( " & vbCrLf
                'JAN
                SelCF &= "Select C.[" & col & "],  " & _
                         " SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=1  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' UNION ALL, not UNION. The direct-payable branch and the purchase-order branch
                ' can yield identical rows for the same plan, such as plan A with 100.00 in Jan
                ' and zeros elsewhere. UNION would collapse those into one row, and the outer SUM
                ' would report 100.00 instead of 200.00.
                SelCF &= " UNION ALL " & vbCrLf
                'FEV
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=2  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' Each month branch filters on Month(CharData) = n and puts SUM([Valor]) in the
                ' n-th month column. The Fev branch, for instance, fills only Fev.
                SelCF &= " UNION ALL " & vbCrLf
                'MAR
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  " & _
                         " SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=3  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' Only payables with Valor > 0, Deletado = 0 and Compra = 0 count in this half.
                ' Compra = 1 payables come only from the purchase-order branches below, so no
                ' payable is counted by both halves.
                SelCF &= " UNION ALL " & vbCrLf
                'ABR
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', " & _
                         " SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=4  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' The direct branches use SelecaoLojas without an alias. Their FROM has the single
                ' table [Contas a Pagar], so the unqualified Loja can refer only to it.
                SelCF &= " UNION ALL " & vbCrLf
                'MAI
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', " & _
                         " SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=5  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' Every plan with a payable in the year also appears in the Total branch, whose
                ' month columns are all 0. The outer Sum therefore gives 0, not NULL, for a month
                ' without payables.
                SelCF &= " UNION ALL " & vbCrLf

                'JUN
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', " & _
                         " SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=6  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf


                ' In a UNION ALL, column names come from the first SELECT, so only the Jan
                ' branch's names reach the outer query. The later branches must still keep the
                ' same thirteen positions.
                SelCF &= " UNION ALL " & vbCrLf
                'JUL
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', " & _
                         " SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=7  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' Month([CharData]) uses whichever date column the expense box chose. Switching
                ' from Data Emissão to Data Pagamento can move the same payable into another
                ' month, or out of the year.
                SelCF &= " UNION ALL " & vbCrLf
                'AGO
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', " & _
                         " SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=8  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' Year() and Month() of a NULL date are NULL, so a payable with no value in the
                ' chosen column fails both tests and is left out of every branch, Total included.
                SelCF &= " UNION ALL " & vbCrLf
                'SET
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', " & _
                        " SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=9  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'OUT
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', " & _
                         " SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=10 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                ' The year literal is DataBase, the parsed year text. A typed 2023 appears as the
                ' number 2023 in every branch.
                SelCF &= " UNION ALL " & vbCrLf
                'NOV
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', " & _
                         " SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=11 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf

                'DEZ
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', " & _
                         " SUM([Valor]) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=12 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf


                ' The Total branch has no month condition, so it sums the whole year on its own.
                ' The report's Total column is this figure and is not added up from the twelve
                ' month columns in the client.
                SelCF &= " UNION ALL " & vbCrLf
                'TOTAL
                SelCF &= "Select C.[" & col & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', " & _
                         " SUM([Valor]) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND " & _
                         "                               " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "]" & vbCrLf


                '------------------------ DESPESAS PEDIDOS DE COMPRAS ENTREGUES ----------------

                SelCF &= " UNION ALL " & vbCrLf
                'JAN
                SelCF &= "Select Tp.[" & col & "], " & _
                         "  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                         "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=1  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' Purchase-order payables (Compra = 1) are split across plans by the order's
                ' entries in [Pedidos Compras Entregues]. The inner query sums the order's
                ' payables for the month and multiplies by each entry's [%] over 100. An order
                ' with 200.00 in Jan and entries of 60% for plan A and 40% for plan B gives 120.00
                ' to A and 80.00 to B.
                SelCF &= " UNION ALL " & vbCrLf
                'FEV
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=2  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' The store filter here is SelecaoLojasC with R. replaced by C., so the condition
                ' names the payables table of the join. "(R.Loja IN (1,3))" becomes "(C.Loja IN
                ' (1,3))".
                SelCF &= " UNION ALL " & vbCrLf
                'MAR
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=3  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' Each share is converted to DECIMAL(12,4), summed per plan, converted to MONEY
                ' and rounded to two decimals. A single share of 49.995 in a month therefore ends
                ' as 50.00.
                SelCF &= " UNION ALL " & vbCrLf
                'ABR
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=4  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' The inner GROUP BY on Nº Pedido, plan and [%] yields one share per order entry.
                ' The outer Group By Tp.[col] then adds up the shares of every order that uses the
                ' same plan.
                SelCF &= " UNION ALL " & vbCrLf
                'MAI
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=5  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' Only payables linked through Nº Pedido appear here. A Compra = 1 payable whose
                ' order has no entry in [Pedidos Compras Entregues] is dropped by the inner join.
                SelCF &= " UNION ALL " & vbCrLf
                'JUN
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=6  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'JUL
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=7  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' Valor > 0, Deletado = 0 and the date tests are applied to the payables (C.). The
                ' order entries supply only the plan and the percentage.
                SelCF &= " UNION ALL " & vbCrLf
                'AGO
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=8  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf

                'SET
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=9  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                ' In this half, the plan comes from the order entry (P.) and not from the payable,
                ' so a purchase payable is reported under the plans its order lists.
                SelCF &= " UNION ALL " & vbCrLf
                'OUT
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=10 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'NOV
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=11 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'DEZ
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=12 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                        "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf

                ' Like the direct Total branch, this one drops the month condition and adds up the
                ' year's shares for each plan.
                SelCF &= " UNION ALL " & vbCrLf
                'TOTAL
                SelCF &= "Select Tp.[" & col & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', " & _
                         " ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Total' " & _
                         "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "] FROM [Contas a Pagar] C  " & _
                         "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND " & _
                         "                                 " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[%]) as TP Group By Tp.[" & col & "]" & vbCrLf

                '------------------------------------------------------------------

                SelCF &= ") As TMP " & vbCrLf
                ' Grouping only by col merges the direct and purchase-order amounts of the same
                ' plan into one row.
                SelCF &= " Group by " & vbCrLf
                ' The outer Group By names the same single column as the outer SELECT list, so
                ' this line and the first SELECT must change together whenever col changes.
                SelCF &= " TMP.[" & col & "]" & vbCrLf
                'GROUP BY - QUANDO EXISTIR 1 PLANO, AGRUPAR APENAS NO 1

            Else
                'DESPESAS - 2 Planos de contas
                SelCF = " Select TMP.[" & col & "], TMP.[" & col2 & "], Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbCrLf
                ' Same layout as the single-plan query, with col2 carried through every branch and
                ' added to every GROUP BY. A plan pair is one result row.
                SelCF &= " From ( " & vbCrLf
                'JAN
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], " & _
                         " SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=1  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                ' From here the branches mirror the single-plan query, except that they also carry
                ' C.[col2] and group by both columns. The month, rounding and filter rules are the
                ' same, so a change in one query is consistent only if it is made in both.
                SelCF &= " UNION ALL " & vbCrLf
                'FEV
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=2  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                ' Example: plan A paired with X and with Y gives two rows, (A, X) and (A, Y), each
                ' with its own month sums.
                SelCF &= " UNION ALL " & vbCrLf
                'MAR
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  " & _
                         " SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=3  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'ABR
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', " & _
                         "  SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=4  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'MAI
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', " & _
                         "  SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=5  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'JUN
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', " & _
                         "  SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=6  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'JUL
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', " & _
                         "  SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=7  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'AGO
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', " & _
                         "  SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=8  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                ' As in the single-plan query, a payable whose chosen date column is NULL drops
                ' out of every branch here.
                SelCF &= " UNION ALL " & vbCrLf
                'SET
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', " & _
                        "  SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=9  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'OUT
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', " & _
                         "  SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=10 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf
                'NOV
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', " & _
                         "  SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=11 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf

                SelCF &= " UNION ALL " & vbCrLf

                'DEZ
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', " & _
                         "  SUM([Valor]) 'Dez', Cast(0 as int) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND Month([" & CharData & "])=12 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf


                ' The whole-year branch for pairs. Every pair that has a direct payable in the
                ' year appears here with zeros in its month columns.
                SelCF &= " UNION ALL " & vbCrLf
                'TOTAL
                SelCF &= "Select C.[" & col & "], C.[" & col2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', " & _
                         "  SUM([Valor]) 'Total' " & _
                         " FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CharData & "])=" & DataBase & " AND " & _
                         "                               " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & col & "], C.[" & col2 & "]" & vbCrLf


                '------------------------ DESPESAS PEDIDOS DE COMPRAS ENTREGUES ----------------

                SelCF &= " UNION ALL " & vbCrLf
                'JAN
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                         "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                         "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=1  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                ' The purchase half reads both plans from the order entry (P.[col] and P.[col2]),
                ' so the split by [%] is made per pair of plans.
                SelCF &= " UNION ALL " & vbCrLf
                'FEV
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=2  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'MAR
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=3  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'ABR
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=4  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'MAI
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=5  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'JUN
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=6  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'JUL
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=7  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'AGO
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=8  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'SET
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=9  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'OUT
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=10 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'NOV
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=11 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf
                SelCF &= " UNION ALL " & vbCrLf
                'DEZ
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Dez', Cast(0 as int) 'Total' " & _
                        "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                        "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND Month(C.[" & CharData & "])=12 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf

                ' The whole-year purchase branch for pairs, using the same split and rounding as
                ' the month branches.
                SelCF &= " UNION ALL " & vbCrLf
                'TOTAL
                SelCF &= "Select Tp.[" & col & "],  Tp.[" & col2 & "], " & _
                         " Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', " & _
                         " ROUND(CONVERT(MONEY, SUM(ROUND(CONVERT(DECIMAL(12, 4), (TP.Valor),2),5))),2) 'Total' " & _
                         "from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "] FROM [Contas a Pagar] C  " & _
                         "Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CharData & "])=" & DataBase & " AND " & _
                         "                                 " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 " & _
                         "Group By P.[Nº Pedido], P.[" & col & "], P.[" & col2 & "], P.[%]) as TP Group By Tp.[" & col & "], Tp.[" & col2 & "]" & vbCrLf


                '------------------------------------------------------------------

                SelCF &= ") As TMP " & vbCrLf
                ' Grouping by both plans keeps pairs that share the first plan as separate rows.
                SelCF &= " Group by " & vbCrLf
                ' The outer result lists col and col2 first, in that order. The row loop relies on
                ' that order when it reads columns 0 and 1 by position.
                SelCF &= " TMP.[" & col & "], TMP.[" & col2 & "]" & vbCrLf
                'GROUP BY - QUANDO EXISTIR 2 PLANOS DE CONTAS, AGRUPA NOS 2

            End If

            ' The expense SELECT is logged exactly as it is passed to RetornaDataSet, and it is
            ' the last section added to cmd in a run.
            cmd &= "---------Despesas" & vbCrLf & vbCrLf & SelCF
            Grava_Arquivo_Texto("C:\Ms\Misterchefnet\Comando.txt", cmd)

            ' sel is reused here for the expense result. Its revenue rows were already copied into
            ' DataTable_Balancete.
            sel = New DataSet

            ' The month values are read from Tables(0) by the names the outer SELECT gives them,
            ' Jan through Dez and Total.
            sel = ComCLS.RetornaDataSet(Config.ConexaoDados, SelCF, Config.TemWEB, True)

            'ALIMENTA AS DESPESAS
            For i As Integer = 0 To sel.Tables(0).Rows.Count - 1

                ' Expense rows are added after all revenue and credit rows, so the table holds
                ' revenues first, then credits, then expenses.
                LinhaDataRow = DataTable_Balancete.NewRow()

                'ALIMENTA DT COM DADOS DO RELATÓRIO
                LinhaDataRow("Tipo") = "DESPESAS"
                ' With both plans chosen, column 0 of the result is [Plano de Contas] and column 1
                ' is [Plano de Contas2], which becomes the description. With one plan, column 0 is
                ' whichever plan col names.
                If AgrupaPlanos = True Then
                    LinhaDataRow("Plano de Contas") = sel.Tables(0).Rows.Item(i).Item(0)
                    LinhaDataRow("Descrição") = sel.Tables(0).Rows.Item(i).Item(1)
                Else
                    ' In single-plan mode, only Descrição is set. The report's Plano de Contas
                    ' column stays unassigned for expenses, as it does for revenue.
                    LinhaDataRow("Descrição") = sel.Tables(0).Rows.Item(i).Item(0)
                End If
                'negativo despesas
                LinhaDataRow("Jan") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Jan"))
                ' Each month is negated before formatting. Plan A with 1,250.00 in Fev becomes
                ' FormataPreco(-1250), so expenses appear as negative amounts next to positive
                ' revenue.
                LinhaDataRow("Fev") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Fev"))

                LinhaDataRow("Mar") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Mar"))
                LinhaDataRow("Abr") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Abr"))
                LinhaDataRow("Mai") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Mai"))
                LinhaDataRow("Jun") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Jun"))
                LinhaDataRow("Jul") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Jul"))
                LinhaDataRow("Ago") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Ago"))
                LinhaDataRow("Set") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Set"))
                LinhaDataRow("Out") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Out"))
                LinhaDataRow("Nov") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Nov"))
                LinhaDataRow("Dez") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Dez"))
                ' Total is negated from the query's separate whole-year column, not from the
                ' twelve values above.
                LinhaDataRow("Total") = FormataPreco(-sel.Tables(0).Rows.Item(i).Item("Total"))
                ' The same fixed Mês value as every revenue and credit row.
                LinhaDataRow("Mês") = CDbl(Mes)
                DataTable_Balancete.Rows.Add(LinhaDataRow)
                DadosInseridos = True

            Next
            ' The expense dataset is disposed once its rows are in DataTable_Balancete, just as
            ' the revenue and withdrawal datasets were.
            sel.Dispose()

            ' The table is bound only when at least one row was added. Otherwise the grid is
            ' cleared, so it never keeps the previous run's data.
            If DadosInseridos = True Then

                '---------------------------------------------------------
                DS_Balancete.Tables.Add(DataTable_Balancete)
                ' Binds Tables(0) of DS_Balancete. That is DataTable_Balancete only when
                ' DS_Balancete held no table before the Add.
                GridControl2.DataSource = DS_Balancete.Tables(0)
                '---------------------------------------------------------

            Else
                GridControl2.DataSource = Nothing

            End If


            ' The UI is reset here as well as in Finally, and the result is set to True only after
            ' all three sections succeeded.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default()
            AdicionaDadosBalancete = True
            Exit Function


        Catch ex As Exception
            ' Any exception in the queries or the row building is shown and logged. The function
            ' then returns False, and rows already added stay in DataTable_Balancete.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ' The exception is not rethrown, so callers learn of the failure only through the
            ' False result. Only ex.Message reaches the two ClasseFuncoesGerais helpers.
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every path, including the early Exit Function calls, so the wait label and
            ' cursor never stay on screen after a validation message.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default()
            ' DoEvents lets the form repaint with the default cursor and the hidden label before
            ' control returns to the caller.
            Application.DoEvents()
        End Try
    End Function

#End Region

End Class
