' Builds a year of month-by-month balance figures for the report grid. It first checks the form's
' filter choices and then writes SQL text for four sources: receipts, cash withdrawals (sangrias),
' credits from Conta Corrente Assinada and payables. Each command runs through
' UsarCLS.RetornaDataSet, and the results are copied into DataTable_Balancete. Everything happens
' in one pass: a failed check stops the run with a message, PreparaDataset must succeed, and the
' store filter is built from the configured store or the ticked rows of GridView5 before any query
' runs. Receipts stay positive while credits and expenses are negated, so a row's sign shows which
' side of the balance it is on. SelecaoLojasC, SelecaoLojas, AgrupaPlanos and LinhaDataRow are
' declared outside this method and overwritten here, and the finished table is bound to
' GridControl2 only when at least one row was added.
Imports FuncoesDados
Partial Public Class FRM_RelatorioBalancete
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the balance table for the year typed in txtDataInicio. It returns True only when every
    ''' step finishes, including the grid binding. A failed check, a False from PreparaDataset or an
    ''' exception leaves the result False. Every row has the same shape: Tipo is RECEITAS or
    ''' DESPESAS, Descrição names the payment type or the plan, and the twelve month columns plus
    ''' Total hold amounts passed through FuncoesDados.FormataPreco.
    ''' </summary>
    Function AdicionaDadosBalancete() As Boolean
        ' Becomes True as soon as any receipt, credit or expense row is added, and decides at the
        ' end whether the table is attached to DS_Balancete and shown. It stays at the Boolean
        ' default False when all queries come back empty.
        Dim TemDados As Boolean
        ' Pessimistic default: every Exit Function in the checks below, and the Catch path, return
        ' this False, because True is assigned only as the last statement of the Try block.
        AdicionaDadosBalancete = False
        '----------------------------------------------------
        UsarCLS.RotinaErro = "AdicionaDadosBalancete"
        '----------------------------------------------------
        Try

            ' The year is mandatory, but only an empty box is refused. Text such as 2023x passes
            ' here and is later cut down by Val to 2023. Focus goes back to the box so the user
            ' can type straight away.
            If txtDataInicio.Text = "" Then
                MontaMsgBox("Selecione um ano para o relatório !", 2, UsarCLS.paf_nome)
                Me.txtDataInicio.Focus()
                Exit Function
            End If

            ' Receipts are filtered either by cash date or by due date. With neither ticked there
            ' is no column to put inside Year() and Month(), so the run stops before anything is
            ' queried.
            If ChkDtCaixaReceita.Checked = False And ChkDtVencimentoReceita.Checked = False Then
                MsgBox("Escolha alguma data base para filtrar as receitas !", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Both ticked is refused too. This means exactly one of the two later assignments to
            ' CampoData for receipts runs, so the receipt date column is never in doubt.
            If ChkDtCaixaReceita.Checked = True And ChkDtVencimentoReceita.Checked = True Then
                MsgBox("Apenas é permitido escolher uma data base!", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' At least one plan-of-accounts column must be chosen, because the expense query
            ' groups by it and has nothing else to group on.
            If chkPlanodeContas1.Checked = False And chkPlanodeContas2.Checked = False Then
                MsgBox("É obrigatório escolher ao menos um plano de contas!", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Bracketed column names used as grouping keys in the expense SQL, looked up both in
            ' Contas a Pagar and in Pedidos Compras Entregues. CampoPlanoContas2 is only filled in
            ' the branch where both plans are ticked, and only that branch's SQL uses it.
            Dim CampoPlanoContas As String
            Dim CampoPlanoContas2 As String
            ' There are three cases. Only the second plan ticked uses Plano de Contas2 alone. Only
            ' the first ticked uses Plano de Contas alone. Both ticked (the Else) groups by the
            ' pair of columns.
            If chkPlanodeContas2.Checked = True And chkPlanodeContas1.Checked = False Then
                CampoPlanoContas = "Plano de Contas2"
                ' AgrupaPlanos is assigned in every branch because it lives outside this method.
                ' It steers both which expense SQL is built and how every receipt, credit and
                ' expense row fills its Plano de Contas and Descrição columns.
                AgrupaPlanos = False
            ElseIf chkPlanodeContas2.Checked = False And chkPlanodeContas1.Checked = True Then
                CampoPlanoContas = "Plano de Contas"
                AgrupaPlanos = False
            Else
                ' Reached only when both boxes are ticked, since the earlier check ruled out
                ' neither. The first plan becomes the outer key, which the loops put in Plano de
                ' Contas, and the second becomes the detail shown in Descrição.
                CampoPlanoContas = "Plano de Contas"
                CampoPlanoContas2 = "Plano de Contas2"
                AgrupaPlanos = True
            End If

            ' Counts the ticked expense date options so that zero and more than one can be told
            ' apart. Example: emission and payment both ticked gives 2 and the second message. A
            ' count of exactly 1 means only one of the later Ifs that pick the expense date column
            ' applies.
            Dim QtdeDtBase As Integer = 0
            If chkdtEmissaoDespesas.Checked = True Then QtdeDtBase += 1
            If chkdtRegistroDespesas.Checked = True Then QtdeDtBase += 1
            If chkdtVencimentoDespesas.Checked = True Then QtdeDtBase += 1
            If chkdtPagamentoDespesas.Checked = True Then QtdeDtBase += 1

            ' Zero ticked leaves no date column for filtering the payables, so the run ends here
            ' with False.
            If QtdeDtBase = 0 Then
                MsgBox("Escolha alguma data base para filtrar as Despesas !", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' With two or more ticked, the chain of Ifs that sets CampoData for expenses would
            ' keep only the last one that applies. The run is refused so that the date base is
            ' always the one the user meant.
            If QtdeDtBase > 1 Then
                MsgBox("Escolha apenas uma data base para filtrar as Despesas !", vbExclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Runs after all form checks and before the store filter or any query. A False return
            ' ends the function with False, and nothing is read from the database.
            If PreparaDataset() = False Then
                AdicionaDadosBalancete = False
                Exit Function
            End If

            ' Both filter strings are declared outside this method and built by concatenation.
            ' They are cleared first so that stores from a previous run are not carried into this
            ' one.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' Without the multi-store licence, the filter is fixed to UsarCLS.ConfigLoja and the
            ' store grid is ignored. This string always starts with text, so the empty-selection
            ' check below can only trigger in multi-store mode.
            If Licenca_Multilojas = False Then
                SelecaoLojasC = "(R.Loja =" & UsarCLS.ConfigLoja
            Else
                ' Walks every data row of GridView5 and ORs together the store codes whose Marcar
                ' cell is ticked. The first match opens the parenthesis and each later one adds an
                ' ' or R.Loja =' term.
                For i = 0 To GridView5.DataRowCount - 1
                    ' Compares the displayed text of the Marcar cell with Checked. A row showing
                    ' any other text is left out of the filter.
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        ' Example: with stores 2 and 5 ticked, the string ends the loop as
                        ' '(R.Loja =2 or R.Loja =5'. The closing parenthesis is added only after
                        ' the empty check.
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(R.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC += " or R.Loja =" & GridView5.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            End If

            ' No ticked store leaves the string empty. The user is sent back to the store grid and
            ' the function returns False before the progress bar is shown.
            If SelecaoLojasC = "" Then
                FuncoesDados.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the OR group so it can be ANDed into a WHERE clause without its ORs escaping,
            ' giving '(R.Loja =2 or R.Loja =5)'.
            SelecaoLojasC += ")"

            ' Unqualified twin of the filter, '(Loja =2 or Loja =5)', used inside the correlated
            ' subqueries. There a bare Loja binds to the subquery's own table, whereas R.Loja
            ' would point at the outer row. The R.-qualified SelecaoLojasC is kept for the outer
            ' FROM clauses.
            SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

            ' Visual feedback for the query phase. The Finally block hides the bar and resets the
            ' cursor on every exit.
            Me.PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Processes pending window messages so the progress bar and wait cursor are painted
            ' before the synchronous queries occupy the UI thread.
            Application.DoEvents()

            ' Ano and Mes are kept as strings because they are concatenated straight into SQL
            ' text. CampoTipo collects the log of every command built, and CompCampoTipo holds the
            ' extra receipt-type exclusions.
            Dim Ano As String
            Dim CampoData As String
            Dim Mes As String
            Dim Comando As String
            Dim CampoTipo As String
            Dim CompCampoTipo As String
            ' Starts empty so that, when no exclusion applies, nothing is appended to the receipts
            ' WHERE clause.
            CompCampoTipo = ""
            ' Normalises the typed year to a whole number. Val reads the leading numeric part, Int
            ' drops any fraction and CStr turns the result back into text. So 2023 stays 2023,
            ' 2023.9 becomes 2023, and text with no leading digits becomes 0.
            Ano = CStr(Int(Val(txtDataInicio.Text)))
            ' Constant month code that is written into the Mês column of every row added below, as
            ' the number 11.
            Mes = "11"
            'Gera Comando de pesquisa dos recebimentos ---------------------------------

            If ChkSemCVale.Checked = True Then CompCampoTipo = CompCampoTipo & " And [Tipo Pagamento]<>'CONTRA VALE'"
            ' Together with the CONTRA VALE line above, each ticked exclusion appends an And
            ' clause on [Tipo Pagamento]. Because each piece starts with And, any combination can
            ' be chained after the store filter in the outer receipts WHERE.
            If ChkSemCortesia.Checked = True Then CompCampoTipo = CompCampoTipo & " And [Tipo Pagamento]<>'CORTESIA'"
            ' Reversed sense: the ASSINADA type is dropped from the receipts unless
            ' chkCalculaAssinadas is ticked. The same box later decides whether credits from Conta
            ' Corrente Assinada are added.
            If chkCalculaAssinadas.Checked = False Then CompCampoTipo = CompCampoTipo & " And [Tipo Pagamento]<>'ASSINADA'"

            ' Exactly one of these two lines runs, as the checks at the top require. The chosen
            ' name is placed in brackets inside Year() and Month() in every receipt and sangria
            ' subquery.
            If ChkDtCaixaReceita.Checked = True Then CampoData = "Data Caixa"
            If ChkDtVencimentoReceita.Checked = True Then CampoData = "Data Vencimento"

            ' The two versions of the receipts query differ only in the summed column: Valor
            ' Líquido when ChkValorLiquido is ticked, Valor Total otherwise. The sangria query
            ' further down always sums Valor Total, whatever this box says.
            If ChkValorLiquido.Checked = True Then
                ' Result shape: one row per payment type, with the type in column 0, then Jan to
                ' Dez, then Total. The copying loop reads column 0 by index and the rest by these
                ' alias names, so the aliases and the report column names must match.
                Comando = "Select R.[Tipo Pagamento]," & vbCrLf
                ' Each month column is a correlated subquery. It sums the year and month for the
                ' outer row's payment type within the selected stores. COALESCE turns a month with
                ' no rows into 0 instead of NULL, so the subtraction in the copying loop always
                ' gets numbers. Example: CARTAO with sales only in March yields 0 for every month
                ' except Mar.
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=1  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=2  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=3  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=4  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=5  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=6  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=7  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=8  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=9  AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf
                ' Total repeats the subquery without the Month condition, so it sums the whole
                ' year directly rather than adding up the twelve month columns.
                Comando += _
                            "(Select COALESCE(SUM([Valor Líquido]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND                            [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf
                ' The outer query decides which payment types get a row at all: types with at
                ' least one receipt in the year at the selected stores, except SANGRIA DINHEIRO,
                ' which has its own query. Its store filter uses the R.-qualified form to match
                ' the alias.
                Comando += _
                            "FROM Recebimentos R Where R.[Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND Year(R.[" & CampoData & "])=" & Ano & " AND " & SelecaoLojasC & " " & vbCrLf
                ' The exclusions are appended to the outer query only, still inside its WHERE and
                ' before GROUP BY. An excluded type therefore produces no row at all rather than a
                ' row of zeros.
                Comando += CompCampoTipo & vbCrLf

                ' Grouping by type yields one row per payment type, so each type's correlated
                ' subqueries are evaluated for that single row.
                Comando += _
               "GROUP BY R.[Tipo Pagamento]" & vbCrLf

            Else
                ' Same structure as the branch above, with Valor Total as the summed column. A
                ' change to one branch has to be mirrored in the other, or the report will differ
                ' depending on ChkValorLiquido.
                Comando = "Select R.[Tipo Pagamento]," & vbCrLf
                Comando += _
                           "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=1 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=2 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=3 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=4 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf
                Comando += _
                           "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=5 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=6 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=7 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf
                Comando += _
                           "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=8 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=9 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf
                Comando += _
              "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf
                Comando += _
                            "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf
                Comando += _
                             "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf
                Comando += _
                             "FROM Recebimentos R Where R.[Tipo Pagamento] <> 'SANGRIA DINHEIRO' AND Year(R.[" & CampoData & "])=" & Ano & " AND " & SelecaoLojasC & " " & vbCrLf
                Comando += CompCampoTipo & vbCrLf

                Comando += _
               "GROUP BY R.[Tipo Pagamento]" & vbCrLf
            End If

            ' Starts the command log with a header line and the receipts SQL. Later sections
            ' append to it with &=, so each write to the text file carries every command built so
            ' far.
            CampoTipo = "---------Recebimentos" & vbCrLf & vbCrLf & Comando
            ' Writes the log to a fixed text file before the query runs, so the SQL is on disk
            ' even if the query then throws.
            FuncoesDados.Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", CampoTipo)
            Dim DsRecebimentos As New DataSet
            ' Runs the command with the shared connection and the UsarCLS.TemWEB flag. The DataSet
            ' created on the line above is replaced by this result, and its table 0 holds the
            ' per-type rows.
            DsRecebimentos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            ' Cash-withdrawal query with the same column layout as the receipts query, but always
            ' over Valor Total. Because of its filter it returns at most one row, and none if the
            ' year had no withdrawals at the selected stores.
            Comando = "Select R.[Tipo Pagamento]," & vbCrLf
            Comando += _
                       "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=1 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=2 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=3 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=4 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf
            Comando += _
                       "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=5 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=6 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=7 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf
            Comando += _
                       "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=8 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=9 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Set', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=10 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Out', " & vbCrLf
            Comando += _
          "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=11 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf
            Comando += _
                        "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=12 AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf
            Comando += _
                         "(Select COALESCE(SUM([Valor Total]),0) FROM Recebimentos Where Year([" & CampoData & "])=" & Ano & " AND [Tipo Pagamento]=R.[Tipo Pagamento] AND " & SelecaoLojas & ") 'Total' " & vbCrLf
            ' Equality here, against inequality in the receipts query, means SANGRIA DINHEIRO is
            ' read only by this query and every other type only by the receipts query. The
            ' CompCampoTipo exclusions are not applied here.
            Comando += _
                         "FROM Recebimentos R Where R.[Tipo Pagamento] = 'SANGRIA DINHEIRO' AND Year(R.[" & CampoData & "])=" & Ano & " AND " & SelecaoLojasC & " " & vbCrLf
            Comando += _
           "GROUP BY R.[Tipo Pagamento]" & vbCrLf

            ' Appends the sangria section to the running log after the receipts section.
            CampoTipo &= "---------Sangrias" & vbCrLf & vbCrLf & Comando
            ' Writes the same log file again, now through the UsarCLS routine, with both sections
            ' in the text.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", CampoTipo)
            Dim DsSangrias As New DataSet
            ' Table 0 of this set is read only by the DINHEIRO adjustment in the loop below.
            DsSangrias = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            'Grava os recebimentos no dataset do relatorio
            For i = 0 To DsRecebimentos.Tables(0).Rows.Count - 1
                ' One report row per payment type. LinhaDataRow is declared outside this method
                ' and is pointed at a fresh row on each pass.
                LinhaDataRow = DataTable_Balancete.NewRow

                ' Receipts keep their sign and are grouped under RECEITAS.
                LinhaDataRow("Tipo") = "RECEITAS"
                ' With both plans ticked, the report uses a Plano de Contas column, so every
                ' receipt is gathered under the single label RECEBIMENTOS. With one plan the
                ' column is left unassigned.
                If AgrupaPlanos = True Then
                    LinhaDataRow("Plano de Contas") = "RECEBIMENTOS"
                End If
                ' The PENDURA payment type is shown with the label ASSINADAS, and every other type
                ' shows its name unchanged.
                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "PENDURA" Then
                    LinhaDataRow("Descrição") = "ASSINADAS"
                Else
                    LinhaDataRow("Descrição") = DsRecebimentos.Tables(0).Rows(i).Item(0)
                End If

                ' For DINHEIRO, when chkSangria is ticked and a sangria row exists, each month
                ' becomes cash received minus cash withdrawn in that month. Example: Jan receipts
                ' of 5000 and a Jan sangria of 1200 give 3800. Row 0 of the sangria set is used
                ' because that query yields at most one row, and the Rows.Count test avoids
                ' reading a row that is not there.
                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Jan") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jan") - DsSangrias.Tables(0).Rows(0).Item("Jan"))
                Else
                    LinhaDataRow("Jan") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jan"))
                End If

                ' The same condition is repeated for each month. All thirteen blocks must keep an
                ' identical test so that the months and the Total stay consistent with each other.
                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Fev") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Fev") - DsSangrias.Tables(0).Rows(0).Item("Fev"))
                Else
                    LinhaDataRow("Fev") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Fev"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Mar") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Mar") - DsSangrias.Tables(0).Rows(0).Item("Mar"))
                Else
                    LinhaDataRow("Mar") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Mar"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Abr") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Abr") - DsSangrias.Tables(0).Rows(0).Item("Abr"))
                Else
                    LinhaDataRow("Abr") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Abr"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Mai") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Mai") - DsSangrias.Tables(0).Rows(0).Item("Mai"))
                Else
                    LinhaDataRow("Mai") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Mai"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Jun") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jun") - DsSangrias.Tables(0).Rows(0).Item("Jun"))
                Else
                    LinhaDataRow("Jun") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jun"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Jul") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jul") - DsSangrias.Tables(0).Rows(0).Item("Jul"))
                Else
                    LinhaDataRow("Jul") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Jul"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Ago") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Ago") - DsSangrias.Tables(0).Rows(0).Item("Ago"))
                Else
                    LinhaDataRow("Ago") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Ago"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Set") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Set") - DsSangrias.Tables(0).Rows(0).Item("Set"))
                Else
                    LinhaDataRow("Set") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Set"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Out") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Out") - DsSangrias.Tables(0).Rows(0).Item("Out"))
                Else
                    LinhaDataRow("Out") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Out"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Nov") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Nov") - DsSangrias.Tables(0).Rows(0).Item("Nov"))
                Else
                    LinhaDataRow("Nov") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Nov"))
                End If

                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Dez") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Dez") - DsSangrias.Tables(0).Rows(0).Item("Dez"))
                Else
                    LinhaDataRow("Dez") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Dez"))
                End If

                ' Total follows the same rule. Since both totals sum the whole year, the adjusted
                ' Total matches the sum of the twelve adjusted months, for example 40000 - 9000 =
                ' 31000.
                If DsRecebimentos.Tables(0).Rows(i).Item(0) = "DINHEIRO" And chkSangria.Checked = True And DsSangrias.Tables(0).Rows.Count > 0 Then
                    LinhaDataRow("Total") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Total") - DsSangrias.Tables(0).Rows(0).Item("Total"))
                Else
                    LinhaDataRow("Total") = FuncoesDados.FormataPreco(DsRecebimentos.Tables(0).Rows(i).Item("Total"))
                End If

                ' Every row receives the same Mês value, 11, from the constant set before the
                ' queries.
                LinhaDataRow("Mês") = CDbl(Mes)
                ' The row is added to DataTable_Balancete only after all of its columns are
                ' filled.
                DataTable_Balancete.Rows.Add(LinhaDataRow)
                TemDados = True
            Next
            ' Both result sets are released once their values have been copied into the report
            ' table.
            DsRecebimentos.Dispose()
            DsSangrias.Dispose()


            ' Only when ASSINADA receipts are included does the run add credits from Conta
            ' Corrente Assinada, entered as negative receipts.
            If chkCalculaAssinadas.Checked = True Then
                ' One row per selected store that has undeleted entries in the year, keyed by
                ' R.[Loja]. The month columns follow the same correlated-subquery pattern over
                ' Entrada, and they always use Data Caixa regardless of the receipt date choice.
                Comando = "Select R.[Loja]," & vbCrLf
                ' Deletado = 0 appears both here and in the outer query, so a deleted entry
                ' neither creates a store row nor adds to any sum.
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=1 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Jan', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=2 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Fev', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=3 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Mar', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=4 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Abr', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=5 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Mai', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=6 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Jun', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=7 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Jul', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=8 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Ago', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=9 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Set', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=10 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Out', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=11 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Nov', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND Month([Data Caixa])=12 AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Dez', " & vbCrLf
                Comando += "(Select COALESCE(SUM([Entrada]),0) FROM [Conta Corrente Assinada] Where [Deletado] = 0 AND Year([Data Caixa])=" & Ano & " AND [Loja]=R.[Loja] AND " & SelecaoLojas & ") 'Total' " & vbCrLf
                Comando += "FROM [Conta Corrente Assinada] R Where [Deletado] = 0 AND Year(R.[Data Caixa])=" & Ano & " AND " & SelecaoLojasC & " " & vbCrLf
                Comando += "GROUP BY R.[Loja]" & vbCrLf

                ' Appends the credits section to the log, which is then written out before this
                ' query runs.
                CampoTipo &= "---------Créditos" & vbCrLf & vbCrLf & Comando
                FuncoesDados.Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", CampoTipo)
                Dim DsCredito As New DataSet
                DsCredito = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)
                ' Each store's credit totals become one RECEITAS row. With three stores selected,
                ' the report can show three rows labelled CREDITOS.
                For i = 0 To DsCredito.Tables(0).Rows.Count - 1
                    LinhaDataRow = DataTable_Balancete.NewRow

                    LinhaDataRow("Tipo") = "RECEITAS"
                    If AgrupaPlanos = True Then
                        LinhaDataRow("Plano de Contas") = "RECEBIMENTOS"
                    End If
                    ' The label is fixed rather than taken from the store column, so rows from
                    ' different stores carry the same description.
                    LinhaDataRow("Descrição") = "CREDITOS"
                    ' Amounts are negated before formatting. An Entrada sum of 800 in January is
                    ' stored as -800, reducing the receipts side for that month.
                    LinhaDataRow("Jan") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Jan"))
                    LinhaDataRow("Fev") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Fev"))
                    LinhaDataRow("Mar") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Mar"))
                    LinhaDataRow("Abr") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Abr"))
                    LinhaDataRow("Mai") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Mai"))
                    LinhaDataRow("Jun") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Jun"))
                    LinhaDataRow("Jul") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Jul"))
                    LinhaDataRow("Ago") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Ago"))
                    LinhaDataRow("Set") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Set"))
                    LinhaDataRow("Out") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Out"))
                    LinhaDataRow("Nov") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Nov"))
                    LinhaDataRow("Dez") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Dez"))
                    LinhaDataRow("Total") = FuncoesDados.FormataPreco(-DsCredito.Tables(0).Rows(i).Item("Total"))

                    ' Same constant Mês as the receipt rows.
                    LinhaDataRow("Mês") = CDbl(Mes)
                    DataTable_Balancete.Rows.Add(LinhaDataRow)
                    TemDados = True
                Next
                ' Releases the credits result after its rows have been copied.
                DsCredito.Dispose()
            End If

            'Grava os gastos no dataset do relatorio
            '-----------------------------------------Gasto/Despesa-------------------------
            If chkdtEmissaoDespesas.Checked = True Then CampoData = "Data Emissão"
            ' This chain, starting with the emission-date line just above, reuses CampoData for
            ' the payables. Exactly one expense option is ticked, so exactly one assignment takes
            ' effect and the receipt column name is replaced.
            If chkdtRegistroDespesas.Checked = True Then CampoData = "Data Registro"
            If chkdtVencimentoDespesas.Checked = True Then CampoData = "Data Vencimento"
            If chkdtPagamentoDespesas.Checked = True Then CampoData = "Data Pagamento"

            ' Single-plan layout. Each piece of the union returns the plan column plus thirteen
            ' amount columns, and the outer query sums them per plan.
            If AgrupaPlanos = False Then
                ' The outer query collapses the UNION ALL rows into one row per plan value.
                ' Example: a plan with 500 from the January branch and 300 from the March branch
                ' ends up as Jan 500, Mar 300 and 0 elsewhere.
                Comando = " Select TMP.[" & CampoPlanoContas & "], Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbCrLf
                Comando += " From ( " & vbCrLf
                ' Direct payables branch for January. Only rows with Valor above zero, Deletado =
                ' 0 and Compra = 0 count, grouped by the chosen plan column. Every other month
                ' slot is Cast(0 as int) so the union lines up column by column.
                Comando += "Select C.[" & CampoPlanoContas & "],   SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=1  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                ' UNION ALL keeps duplicate rows. Two branches can return the same plan with
                ' identical numbers, and both must reach the outer sum.
                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=2  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',   SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=3  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',   SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=4  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',   SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=5  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',   SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=6  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',   SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=7  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',   SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=8  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',   SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=9  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',   SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=10 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',   SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=11 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',   SUM([Valor]) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=12 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                ' Whole-year branch for direct payables. It has no Month condition and fills the
                ' Total slot, so Total is summed from the year rather than from the month columns.
                Comando += "Select C.[" & CampoPlanoContas & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',   SUM([Valor]) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND                                " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                ' Purchase branch for payables with Compra = 1. The inner query joins each payable
                ' to Pedidos Compras Entregues by order number and, per order, plan and
                ' percentage, takes the summed Valor divided by 100 times P.[%]. Example: payables
                ' of 2000 on an order split 30 and 70 between two plans give 600 and 1400. The
                ' store filter uses C. so that Loja is read from the payables side of the join.
                Comando += "Select Tp.[" & CampoPlanoContas & "],   Sum(TP.Valor) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=1  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan',  Sum(TP.Valor) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=2  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  Sum(TP.Valor) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=3  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  Sum(TP.Valor) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=4  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  Sum(TP.Valor) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=5  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  Sum(TP.Valor) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=6  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  Sum(TP.Valor) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=7  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  Sum(TP.Valor) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=8  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',  Sum(TP.Valor) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=9  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  Sum(TP.Valor) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=10 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  Sum(TP.Valor) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=11 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  Sum(TP.Valor) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=12 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                ' Whole-year version of the purchase split, filling only the Total slot.
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',  Sum(TP.Valor) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND                                  " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "]" & vbCrLf

                ' Closes the derived table TMP and groups by the plan column alone, matching the
                ' single-plan select list.
                Comando += ") As TMP " & vbCrLf
                Comando += " Group by " & vbCrLf
                Comando += " TMP.[" & CampoPlanoContas & "]" & vbCrLf
            Else
                ' Two-plan layout. It has the same branches as above, but every select and GROUP
                ' BY carries both plan columns, so each output row is one pair of first and second
                ' plan, with the first plan in column 0 and the second in column 1.
                Comando = " Select TMP.[" & CampoPlanoContas & "], TMP.[" & CampoPlanoContas2 & "], Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbCrLf
                Comando += " From ( " & vbCrLf
                ' January direct branch grouped by the pair. Two rows that share the first plan
                ' but differ in the second come out as separate rows.
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "],  SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=1  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=2  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',   SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=3  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',   SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=4  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',   SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=5  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',   SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=6  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',   SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=7  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',   SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=8  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',   SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=9  AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',   SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=10 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',   SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=11 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',   SUM([Valor]) 'Dez', Cast(0 as int) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND Month([" & CampoData & "])=12 AND " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "], Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',   SUM([Valor]) 'Total'  FROM [Contas a Pagar] C Where [Valor]>0 AND Year([" & CampoData & "])=" & Ano & " AND                                " & SelecaoLojas & " AND Deletado=0 And Compra=0 GROUP BY C.[" & CampoPlanoContas & "], C.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                ' Purchase split grouped by the pair. The inner query also groups by the second
                ' plan column from Pedidos Compras Entregues, so an order's percentage shares are
                ' attributed to each pair.
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Sum(TP.Valor) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=1  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan',  Sum(TP.Valor) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=2  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  Sum(TP.Valor) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=3  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  Sum(TP.Valor) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=4  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  Sum(TP.Valor) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=5  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  Sum(TP.Valor) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=6  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  Sum(TP.Valor) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=7  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  Sum(TP.Valor) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=8  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',  Sum(TP.Valor) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=9  AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  Sum(TP.Valor) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=10 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  Sum(TP.Valor) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=11 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  Sum(TP.Valor) 'Dez', Cast(0 as int) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND Month(C.[" & CampoData & "])=12 AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += " UNION ALL " & vbCrLf
                Comando += "Select Tp.[" & CampoPlanoContas & "],  Tp.[" & CampoPlanoContas2 & "],  Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',  Sum(TP.Valor) 'Total' from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "] FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where C.[Valor]>0 AND Year(C.[" & CampoData & "])=" & Ano & " AND                                  " & Replace(SelecaoLojasC, "R.", "C.") & " AND C.Deletado=0 And C.Compra=1 Group By P.[Nº Pedido], P.[" & CampoPlanoContas & "], P.[" & CampoPlanoContas2 & "], P.[%]) as TP Group By Tp.[" & CampoPlanoContas & "], Tp.[" & CampoPlanoContas2 & "]" & vbCrLf

                Comando += ") As TMP " & vbCrLf
                Comando += " Group by " & vbCrLf
                ' The outer grouping uses both plan columns in the same order as the select list,
                ' which the loop relies on when it reads items 0 and 1 by position.
                Comando += " TMP.[" & CampoPlanoContas & "], TMP.[" & CampoPlanoContas2 & "]" & vbCrLf
            End If

            ' Appends the expense section, so the log now holds every command run by this method.
            CampoTipo &= "---------Despesas" & vbCrLf & vbCrLf & Comando
            FuncoesDados.Grava_Arquivo_Texto("C:\Ms\Sellerionet\Comando.txt", CampoTipo)
            Dim DsGastos As New DataSet
            ' Table 0 now holds one row per plan, or per plan pair, with Jan to Dez and Total.
            DsGastos = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB)

            ' Each plan, or plan pair, becomes one DESPESAS row.
            For i = 0 To DsGastos.Tables(0).Rows.Count - 1
                LinhaDataRow = DataTable_Balancete.NewRow

                LinhaDataRow("Tipo") = "DESPESAS"
                ' With both plans, item 0 (the first plan) goes to Plano de Contas and item 1 (the
                ' second) to Descrição, which mirrors the RECEBIMENTOS label given to receipts.
                ' With one plan, item 0 becomes the description.
                If AgrupaPlanos = True Then
                    LinhaDataRow("Plano de Contas") = DsGastos.Tables(0).Rows(i).Item(0)
                    LinhaDataRow("Descrição") = DsGastos.Tables(0).Rows(i).Item(1)
                Else
                    LinhaDataRow("Descrição") = DsGastos.Tables(0).Rows(i).Item(0)
                End If
                ' Expenses are stored negated, so a January sum of 1500 becomes -1500, keeping
                ' receipts positive and expenses negative within the same month columns.
                LinhaDataRow("Jan") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Jan"))
                LinhaDataRow("Fev") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Fev"))
                LinhaDataRow("Mar") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Mar"))
                LinhaDataRow("Abr") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Abr"))
                LinhaDataRow("Mai") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Mai"))
                LinhaDataRow("Jun") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Jun"))
                LinhaDataRow("Jul") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Jul"))
                LinhaDataRow("Ago") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Ago"))
                LinhaDataRow("Set") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Set"))
                LinhaDataRow("Out") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Out"))
                LinhaDataRow("Nov") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Nov"))
                LinhaDataRow("Dez") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Dez"))
                LinhaDataRow("Total") = FuncoesDados.FormataPreco(-DsGastos.Tables(0).Rows(i).Item("Total"))
                ' Same constant Mês as the receipt and credit rows.
                LinhaDataRow("Mês") = CDbl(Mes)
                DataTable_Balancete.Rows.Add(LinhaDataRow)
                TemDados = True
            Next
            ' Releases the expense result after the copy.
            DsGastos.Dispose()

            ' When all queries returned nothing, the table is not attached and the grid's data
            ' source is left as it was, yet the function still returns True.
            If TemDados = True Then
                DS_Balancete.Tables.Add(DataTable_Balancete)
                ' The grid binds to table 0 of DS_Balancete, so it depends on the balance table
                ' being the first table in that DataSet.
                GridControl2.DataSource = DS_Balancete.Tables(0)
            End If

            ' Also done in Finally; on the success path the second reset has no further effect.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ' Success is reported only after every query ran and every row was copied. An
            ' exception at any earlier point skips this line.
            AdicionaDadosBalancete = True

        Catch Ex As Exception
            ' Any failure is shown and recorded through UsarCLS, whether it comes from building
            ' SQL, the connection or copying rows. The function then returns the False set at its
            ' start, and rows added to DataTable_Balancete before the failure stay in that table.
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        Finally
            ' Runs on every exit from the Try, including the Exit Function paths of the checks, so
            ' the wait cursor and progress bar are always reset.
            Me.PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ' Processes pending messages so the restored cursor and hidden bar repaint immediately
            ' instead of after the caller's next idle moment.
            Application.DoEvents()
        End Try

    End Function


End Class
