' Builds and runs a one-day customer-flow report and loads the result into a DevExpress grid. The
' single method CarregaRelatorio checks the period, then builds a store filter, either from the
' configured store or from the rows checked in GridView5. It records the store codes and dates in
' form and FuncoesDados fields used to name exports, then assembles one SQL statement. That
' statement counts distinct customers in each half-hour slot of the start date, and the store,
' sector and employee-type checkboxes decide both the grouping and how each slot subquery is tied
' to the outer row. The finished text is written to disk and handed to
' FuncoesDados.CarregaGridTotalLocal. A Finally block restores the wait label and cursor on every
' exit.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views
Imports ClassesMisterChefNet

Partial Public Class FRM_Relatorio_Fluxo_Pessoa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Função Carrega Relatório"
    ''' <summary>
    ''' Returns True once the grid has been loaded, including when it holds zero rows. Returns False
    ''' when the period is rejected, when no store is chosen, when CarregaGridTotalLocal reports
    ''' failure, or when any exception is raised. Along the way it sets SelecaoLojaC, SelecaoLoja,
    ''' ArmazenaLojaExporta, ArmazenaDataExporta and the two FuncoesDados date fields, so these
    ''' reflect the last run that got past the store check.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean

        ' Set to False first so that every Exit Function below and the Catch path return False.
        ' Only the assignment at the very end of the Try block turns the result to True.
        CarregaRelatorio = False

        ' Everything from validation to the grid load sits inside one Try. Any conversion or
        ' database error therefore ends in the Catch handler, and the Finally block always puts
        ' the label and cursor back, even after an early Exit Function.
        Try

            ' SqlFluxo collects the whole statement by string appends. The order of the appends is
            ' the order of the SQL clauses: select list, FROM, WHERE, then an optional GROUP BY.
            Dim SqlFluxo As String

            ' Each of these three fragments is either an "AND ..." condition ending in a space, or
            ' Nothing. The & operator treats Nothing as an empty string, so all three are appended
            ' to every slot subquery without further checks.
            Dim SqlSetor As String
            Dim SqlTipoFuncionario As String
            ' Unlike the other two fragments, SqlLoja always holds text. It is either the store
            ' correlation or the store list rewritten for the P2 alias, so the subqueries are
            ' always limited to the chosen stores one way or the other.
            Dim SqlLoja As String

            ' Both date texts are validated together before any field or UI state changes. A
            ' rejected period passes txtDataInicio to LimpaeFoco and leaves at once, so the store
            ' fields keep their values from the previous run.
            If FuncoesDados.ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                FuncoesDados.LimpaeFoco(txtDataInicio, False)
                ' Leaving here still runs the Finally block, which hides lblAguarde and resets the
                ' cursor even though neither was changed yet.
                Exit Function
            End If

            ' Configura trabalho com Multiloja

            SelecaoLojaC = ""
            ' Both selection strings are cleared on every call. The loop below decides between
            ' opening and extending the expression by testing SelecaoLojaC for emptiness, so
            ' without this reset a second run would extend the previous run's list.
            SelecaoLoja = ""

            ' Without the multi-store license, the report is limited to the single configured
            ' store and the store grid is not read at all.
            If FuncoesDados.Licenca_Multilojas = False Then

                ' The opening parenthesis here is closed later, after the loop. CDbl turns the
                ' configured value into a number, so a value that is not numeric raises an error
                ' that lands in Catch. For example, ConfigLoja 3 gives "(P.Loja = 3", and the
                ' export tag becomes "LJ03".
                SelecaoLojaC = "(P.Loja = " & CDbl(ClasseFuncoesGerais.ConfigLoja)

                'Para nome da exportação
                ArmazenaLojaExporta = "LJ" & CDbl(ClasseFuncoesGerais.ConfigLoja).ToString("00")

            Else

                ' Row index for walking the store grid by position.
                Dim iCont As Integer

                ' Visits every data row of GridView5 by row handle, from 0 to DataRowCount - 1. An
                ' empty grid skips the loop, which leaves SelecaoLojaC empty and triggers the
                ' "Escolha alguma loja" check below.
                For iCont = 0 To GridView5.DataRowCount - 1

                    ' A row is chosen only when the Marcar cell's display text is exactly
                    ' "Checked". Any other text, including an empty cell, leaves that store out.
                    If GridView5.GetRowCellDisplayText(iCont, "Marcar") = "Checked" Then

                        ' The first checked row opens the expression and replaces the export tag
                        ' outright. Every later checked row appends an OR term and a "-"-separated
                        ' code to the tag.
                        If SelecaoLojaC = "" Then
                            ' For example, a first checked row with Código Loja 1 gives "(P.Loja =
                            ' 1" and export tag "LJ01". CDbl also means a non-numeric code raises
                            ' an error and goes to Catch.
                            SelecaoLojaC = "(P.Loja = " & CDbl(GridView5.GetRowCellDisplayText(iCont, "Código Loja"))

                            'Para nome da exportação
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(iCont, "Código Loja")).ToString("00")

                        Else

                            ' Continuing the example, a second checked row with code 12 gives
                            ' "(P.Loja = 1 OR P.Loja = 12" and export tag "LJ01-12". The format
                            ' "00" pads single digits only, so code 123 would appear as "123".
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & CDbl(GridView5.GetRowCellDisplayText(iCont, "Código Loja"))

                            'Para nome da exportação
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(iCont, "Código Loja")).ToString("00")

                        End If

                    End If

                Next

            End If

            ' In practice this can only be empty in multi-store mode with no checked row, because
            ' the single-store branch always writes a term.
            If SelecaoLojaC = "" Then
                ' The user is told to pick a store, and focus goes back to the store grid before
                ' returning False.
                FuncoesDados.ComCLS.MontaMsgBox("Escolha alguma loja !", 2, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(GridControlLojas, False)
                ' Like the other early exits, this one still runs Finally and returns the default
                ' False.
                Exit Function
            End If

            ' Closing the parenthesis is what lets the OR chain sit between ANDs. The finished
            ' value looks like "(P.Loja = 1 OR P.Loja = 12)". Without the parentheses,
            ' "P.[Composição] = 0 AND P.Loja = 1 OR P.Loja = 12" would let every row of store 12
            ' through without the composition or date conditions.
            SelecaoLojaC = SelecaoLojaC & ")"

            ' The raw texts of both dates are copied into FuncoesDados fields, which live outside
            ' this form. They are set only after the period and store checks have passed.
            FuncoesDados.arzDataUmRelatorio = txtDataInicio.Text
            FuncoesDados.arzDataDoisRelatorio = txtDataFim.Text

            ' Produces "DT", then the start text with its slashes removed, then "a", then the end
            ' text with its slashes removed. Two texts in dd/mm/yyyy form therefore give "DT",
            ' eight digits, "a" and eight more digits.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' An alias-free copy of the store filter, for example "(Loja = 1 OR Loja = 12)".
            ' Replace removes every "P." in the string. This field is set here but not read
            ' anywhere in this method.
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            ' The label, the wait cursor and DoEvents come before the SQL is built and run,
            ' because the query runs on the UI thread and the form does not repaint while it
            ' works.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' Processes pending window messages so that the label and the wait cursor actually
            ' appear before the long, blocking work starts.
            Application.DoEvents()

            'Agrupamento


            ' Tipo Funcionário

            If chkTipoFuncionario.Checked = True Then
                ' Ties each slot subquery's client row C2 to the outer row's C. Each employee-type
                ' row then counts only customers whose client record carries that same type. The
                ' outer C.[Nome Tipo Funcionário] is selected and grouped below whenever this
                ' fragment is used.
                SqlTipoFuncionario = "AND C2.[Nome Tipo Funcionário] = C.[Nome Tipo Funcionário] "

            Else
                ' With no correlation, each subquery counts across every employee type, and the
                ' outer query neither selects nor groups that column.
                SqlTipoFuncionario = Nothing

            End If

            ' Setor

            If chkSetor.Checked = True Then
                ' Same role as the employee-type fragment, but for the sector column. Each sector
                ' row counts only sales whose C2 client row has the outer row's sector.
                SqlSetor = "AND C2.[Nome Setor Empresa] = C.[Nome Setor Empresa] "

            Else
                ' Without sector grouping, the counts ignore sector, and C.[Nome Setor Empresa]
                ' stays out of both the select list and the GROUP BY.
                SqlSetor = Nothing

            End If

            ' Loja

            If chkLoja.Checked = True Then
                ' Ties each subquery to the store of the outer grouped row, so each store row
                ' counts only that store's sales. The selection list is not repeated for P2 here,
                ' because the outer P.[Loja] already comes only from rows that passed
                ' SelecaoLojaC.
                SqlLoja = "AND P2.[Loja] = P.[Loja] "

            Else
                ' Without store grouping, the subqueries get the outer WHERE's store list, applied
                ' to their own P2 rows. The trailing space keeps it apart from the next fragment.
                SqlLoja = "AND " & Replace(SelecaoLojaC, "P.", "P2.") & Space(1)

            End If

            'Monta Comando

            SqlFluxo = "SELECT DISTINCT "
            ' Every row starts with a constant 0 column named Padrao, whatever grouping is chosen.
            ' When no checkbox is on, the subqueries do not depend on the outer row, so every
            ' outer sale row produces the same values and DISTINCT collapses them into one row.
            ' With grouping on, GROUP BY already yields one row per group.
            SqlFluxo = SqlFluxo & "	0 'Padrao', "

            ' The optional group columns come before the time columns. Each one is switched in
            ' three places by the same checkbox: this select list, the matching correlation
            ' fragment, and the GROUP BY below. All three must stay in step, or the subqueries
            ' would reference an outer column that is not grouped.
            If chkLoja.Checked = True Then
                ' The store code is selected as the first group column when store grouping is on.
                SqlFluxo = SqlFluxo & "	P.[Loja], "

            End If

            ' This tests chkLoja again, so the store name is always added together with the store
            ' code.
            If chkLoja.Checked = True Then
                ' Comes from the LEFT OUTER JOIN on Lojas, so it is NULL when a sale's store has
                ' no matching Lojas row.
                SqlFluxo = SqlFluxo & "	L.[Nome Loja], "

            End If

            ' Sector grouping adds the client's sector name column to the output.
            If chkSetor.Checked = True Then
                SqlFluxo = SqlFluxo & "	C.[Nome Setor Empresa], "

            End If

            ' Employee-type grouping adds the client's employee-type column, placed after the
            ' store and sector columns.
            If chkTipoFuncionario.Checked = True Then
                ' Each group column ends in ", " because the time columns always follow it. Those
                ' are 48 subqueries, one per half hour, with both bounds inclusive: 00:00:00 to
                ' 00:30:00, then 00:30:01 to 01:00:00, and so on up to 23:30:01 to 23:59:59. A
                ' final 'Total do Dia' subquery covers 00:00:00 to 23:59:59. Each one counts
                ' distinct Código Cliente values among sales with Composição = 0. For example, a
                ' customer who buys at 10:05 and 10:40 counts 1 in the 10:00:01 slot, 1 in the
                ' 10:30:01 slot, and 1, not 2, in the total.
                SqlFluxo = SqlFluxo & "	C.[Nome Tipo Funcionário], "

            End If

            'Colunas Separadas por Hora

            'Primeira Hora 00:00:00 até 00:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '00:00:00 a 00:30:00', "

            ' Fim: Primeira Hora 00:00:00 até 00:30:00

            'Segunda Hora 00:30:01 até 01:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '00:30:01 a 01:00:00', "

            ' Fim: Segunda Hora 00:30:01 até 01:00:00

            'Terceira Hora 01:00:01 até 01:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '01:00:01 a 01:30:00', "

            ' Fim: Terceira Hora 01:00:01 até 01:30:00

            'Quarta Hora 01:30:01 até 02:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '01:30:01 a 02:00:00', "

            ' Fim: Quarta Hora 01:30:01 até 02:00:00

            ' Quinta Hora 02:00:01 até 02:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '02:00:01 a 02:30:00', "

            ' Fim: Quinta Hora 02:00:01 até 02:30:00

            'Sexta Hora 02:30:01 até 03:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '02:30:01 a 03:00:00', "

            ' Fim: Sexta Hora 02:30:01 até 03:00:00

            ' Sétima Hora 03:00:01 até 03:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '03:00:01 a 03:30:00', "

            ' Fim: Sétima Hora 03:00:01 até 03:30:00

            'Oitava Hora 03:30:01 até 04:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '03:30:01 a 04:00:00', "

            ' Fim: Oitava Hora 03:30:01 até 04:00:00

            ' Nona Hora 04:00:01 até 04:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '04:00:01 a 04:30:00', "

            ' Fim: Nona Hora 04:00:01 até 04:30:00

            'Décima Hora 04:30:01 até 05:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '04:30:01 a 05:00:00', "

            ' Fim: Décima Hora 04:30:01 até 05:00:00

            ' Décima Primeira Hora 05:00:01 até 05:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '05:00:01 a 05:30:00', "

            ' Fim: Décima Primeira Hora 05:00:01 até 05:30:00

            ' Décima Segunda Hora 05:30:01 até 06:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '05:30:01 a 06:00:00', "

            ' Fim: Décima Segunda Hora 05:30:01 até 06:00:00

            ' Décima Terceira Hora 06:00:01 até 06:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '06:00:01 a 06:30:00', "

            ' Fim: Décima Terceira Hora 06:00:01 até 06:30:00

            ' Décima Quarta Hora 06:30:01 até 07:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '06:30:01 a 07:00:00', "

            ' Fim: Décima Quarta Hora 06:30:01 até 07:00:00

            ' Décima Quinta Hora 07:00:01 até 07:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '07:00:01 a 07:30:00', "

            ' Fim: Décima Quinta Hora 07:00:01 até 07:30:00

            ' Décima Sexta Hora 07:30:01 até 08:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '07:30:01 a 08:00:00', "

            ' Fim: Décima Sexta Hora 07:30:01 até 08:00:00

            'Décima Sétima Hora 08:00:01 até 08:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '08:00:01 a 08:30:00', "

            ' Fim: Décima Sétima Hora 08:00:01 até 08:30:00

            ' Décima Oitava Hora 08:30:01 até 09:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '08:30:01 a 09:00:00', "

            ' Fim: Décima Oitava Hora 08:30:01 até 09:00:00

            ' Décima Nona Hora 09:00:01 até 09:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '09:00:01 a 09:30:00', "

            ' Fim: Décima Nona Hora 09:00:01 até 09:30:00

            ' Vigésima Hora 09:30:01 até 10:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '09:30:01 a 10:00:00', "

            ' Fim: Vigésima Hora 09:30:01 até 10:00:00

            ' Vigésima Primeira Hora 10:00:01 até 10:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '10:00:01 a 10:30:00', "

            ' Fim: Vigésima Primeira Hora 10:00:01 até 10:30:00

            ' Vigésima Segunda Hora 10:30:01 até 11:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '10:30:01 a 11:00:00', "

            ' Fim: Vigésima Segunda Hora 10:30:01 até 11:00:00

            ' Vigésima Terceira Hora 11:00:01 até 11:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '11:00:01 a 11:30:00', "

            ' Fim: Vigésima Terceira Hora 11:00:01 até 11:30:00

            ' Vigésima Quarta Hora 11:30:01 até 12:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '11:30:01 a 12:00:00', "

            ' Fim: Vigésima Quarta Hora 11:30:01 até 12:00:00

            'Vigésima Quinta Hora 12:00:01 até 12:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '12:00:01 a 12:30:00', "

            ' Fim: Vigésima Quinta Hora 12:00:01 até 12:30:00

            ' Vigésima Sexta Hora 12:30:01 até 13:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '12:30:01 a 13:00:00', "

            ' Fim: Vigésima Sexta Hora 12:30:01 até 13:00:00

            ' Vigésima Sétima Hora 13:00:01 até 13:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '13:00:01 a 13:30:00', "

            ' Fim: Vigésima Sétima Hora 13:00:01 até 13:30:00

            ' Vigésima Oitava Hora 13:30:01 até 14:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '13:30:01 a 14:00:00', "

            ' Fim: Vigésima Oitava Hora 13:30:01 até 14:00:00

            ' Vigésima Nona Hora 14:00:01 até 14:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '14:00:01 a 14:30:00', "

            ' Fim: Vigésima Nona Hora 14:00:01 até 14:30:00

            ' Trigésima Hora 14:30:01 até 15:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '14:30:01 a 15:00:00', "

            ' Fim: Trigésima Hora 14:30:01 até 15:00:00

            ' Trigésima Primeira Hora 15:00:01 até 15:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '15:00:01 a 15:30:00', "

            ' Fim: Trigésima Primeira Hora 15:00:01 até 15:30:00

            ' Trigésima Segunda Hora 15:30:01 até 16:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '15:30:01 a 16:00:00', "

            ' Fim: Trigésima Segunda Hora 15:30:01 até 16:00:00

            ' Trigésima Terceira Hora 16:00:01 até 16:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '16:00:01 a 16:30:00', "

            ' Fim: Trigésima Terceira Hora 16:00:01 até 16:30:00

            ' Trigésima Quarta Hora 16:30:01 até 17:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '16:30:01 a 17:00:00', "

            ' Fim: Trigésima Quarta Hora 16:30:01 até 17:00:00

            ' Trigésima Quinta Hora 17:00:01 até 17:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '17:00:01 a 17:30:00', "

            ' Fim: Trigésima Quinta Hora 17:00:01 até 17:30:00

            ' Trigésima Sexta Hora 17:30:01 até 18:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '17:30:01 a 18:00:00', "

            ' Fim: Trigésima Sexta Hora 17:30:01 até 18:00:00

            ' Trigésima Sétima Hora 18:00:01 até 18:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '18:00:01 a 18:30:00', "

            'Fim: Trigésima Sétima Hora 18:00:01 até 18:30:00

            ' Trigésima Oitava Hora 18:30:01 até 19:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '18:30:01 a 19:00:00', "

            ' Fim: Trigésima Oitava Hora 18:30:01 até 19:00:00

            ' Trigésima Nona Hora 19:00:01 até 19:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '19:00:01 a 19:30:00', "

            ' Fim: Trigésima Nona Hora 19:00:01 até 19:30:00

            ' Quadragésima Hora 19:30:01 até 20:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '19:30:01 a 20:00:00', "

            ' Fim: Quadragésima Hora 19:30:01 até 20:00:00

            ' Quadragésima Primeira Hora 20:00:01 até 20:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '20:00:01 a 20:30:00', "

            ' Fim: Quadragésima Primeira Hora 20:00:01 até 20:30:00

            ' Quadragésima Segunda Hora 20:30:01 até 21:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '20:30:01 a 21:00:00', "

            ' Fim: Quadragésima Segunda Hora 20:30:01 até 21:00:00

            ' Quadragésima Terceira Hora 21:00:01 até 21:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '21:00:01 a 21:30:00', "

            ' Fim: Quadragésima Terceira Hora 21:00:01 até 21:30:00

            ' Quadragésima Quarta Hora 21:30:01 até 22:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '21:30:01 a 22:00:00', "

            ' Fim: Quadragésima Quarta Hora 21:30:01 até 22:00:00

            ' Quadragésima Quinta Hora 22:00:01 até 22:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '22:00:01 a 22:30:00', "

            ' Fim: Quadragésima Quinta Hora 22:00:01 até 22:30:00

            ' Quadragésima Sexta Hora 22:30:01 até 23:00:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:00:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '22:30:01 a 23:00:00', "

            ' Fim: Quadragésima Sexta Hora 22:30:01 até 23:00:00

            ' Quadragésima Sétima Hora 23:00:01 até 23:30:00

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:00:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:30:00' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '23:00:01 a 23:30:00', "

            ' Fim: Quadragésima Sétima Hora 23:00:01 até 23:30:00

            ' Quadragésima Oitava Hora 23:30:01 até 23:59:59

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:30:01' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) '23:30:01 a 23:59:59', "

            ' Fim: Quadragésima Oitava Hora 23:30:01 até 23:59:59

            'Total do Dia

            SqlFluxo = SqlFluxo & "	(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE " &
                "P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND " &
                "P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' " &
                SqlSetor & SqlTipoFuncionario & SqlLoja &
                "AND P2.[Composição] = 0) 'Total do Dia' "

            ' The outer query keeps the chosen day, like the subqueries, so only the store, sector
            ' and employee-type groups with a sale on that day appear.
            SqlFluxo = SqlFluxo & "FROM "
            ' The outer rows are sale rows joined to their client rows with the same join the
            ' subqueries use. A sale whose client code and Loja Cliente match no Clientes row is
            ' therefore dropped on both sides.
            SqlFluxo = SqlFluxo & "	[Produto] P INNER JOIN "
            ' The client is matched on the pair of code and Loja Cliente, so the same Código
            ' Cliente under two different Loja Cliente values joins to two different client rows.
            SqlFluxo = SqlFluxo & "		[Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            ' The LEFT join keeps sales whose store is missing from Lojas, and those rows show a
            ' NULL Nome Loja instead of disappearing.
            SqlFluxo = SqlFluxo & "			LEFT OUTER JOIN [Lojas] L ON P.[Loja] = L.[Código Loja] "
            SqlFluxo = SqlFluxo & "WHERE "
            ' SelecaoLojaC still uses the P alias here. The space keeps its closing parenthesis
            ' apart from the following AND.
            SqlFluxo = SqlFluxo & "    P.[Composição] = 0 AND " & SelecaoLojaC & Space(1)
            ' Each date string is built from the parts of CDate(txtDataInicio.Text), joined as
            ' year-month-day with no zero padding, so a single-digit month or day appears as one
            ' digit. CDate parses the text with the current culture. Only the start date is
            ' queried here and in every subquery; txtDataFim affects only the period check,
            ' arzDataDoisRelatorio and the export tag. The trailing space separates this clause
            ' from a following GROUP BY.
            SqlFluxo = SqlFluxo & "AND P.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND P.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' "

            ' GROUP BY is emitted only when at least one grouping checkbox is on. Otherwise the
            ' statement ends after the WHERE clause, and DISTINCT alone produces the single totals
            ' row.
            If chkLoja.Checked = True Or chkSetor.Checked = True Or chkTipoFuncionario.Checked = True Then
                ' The entries that follow repeat, in the same order, the optional columns added to
                ' the select list.
                SqlFluxo = SqlFluxo & "GROUP BY "

            End If

            ' P.[Loja] must be grouped whenever store grouping is on. The select list shows it,
            ' and SqlLoja makes every subquery reference it.
            If chkLoja.Checked = True Then
                SqlFluxo = SqlFluxo & "	P.[Loja], "

            End If

            ' Nome Loja is grouped alongside the code because it is selected. Rows with a NULL
            ' name still separate by P.[Loja].
            If chkLoja.Checked = True Then
                SqlFluxo = SqlFluxo & "	L.[Nome Loja], "

            End If

            ' The sector column is grouped because it is both selected and referenced through
            ' SqlSetor.
            If chkSetor.Checked = True Then
                SqlFluxo = SqlFluxo & "	C.[Nome Setor Empresa], "

            End If

            ' Always the last possible entry, so it is written without a trailing ", ".
            If chkTipoFuncionario.Checked = True Then
                ' It is grouped because SqlTipoFuncionario references C.[Nome Tipo Funcionário]
                ' from every subquery.
                SqlFluxo = SqlFluxo & "	C.[Nome Tipo Funcionário]"

            End If

            ' Removes the dangling separator left when the last group entry is the store name or
            ' the sector. For example, store grouping alone ends "L.[Nome Loja], " and becomes
            ' "L.[Nome Loja]". Without grouping, the text ends in "23:59:59' " and is left
            ' untouched.
            If SqlFluxo.EndsWith(", ") Then
                SqlFluxo = SqlFluxo.Substring(0, SqlFluxo.Length - 2)
            End If

            ' The finished statement is written to a fixed path on disk before it runs, leaving a
            ' copy of the exact SQL that was executed.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", SqlFluxo)

            ' Runs the statement over Configuracoes.Config.ConexaoDados, with the TemWEB setting,
            ' and fills GridControl1 with the result. A False result is reported and the method
            ' returns False.
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl1, SqlFluxo, Configuracoes.Config.TemWEB) = False Then

                FuncoesDados.ComCLS.MontaMsgBox("Erro ao carregar grade !", 2, Configuracoes.Config.paf_nome)
                ' The Finally block still hides the label and resets the cursor after this exit.
                Exit Function

            End If

            ' The normal cursor and hidden label are restored before any message box, so the "no
            ' records" message appears without the wait state. Finally repeats both steps
            ' harmlessly.
            Me.Cursor = Cursors.Default
            lblAguarde.Visible = False

            ' An empty result is not a failure. The user is told nothing matched, txtDataInicio is
            ' passed to LimpaeFoco, and the method still returns True.
            If GridView2.DataRowCount = 0 Then
                FuncoesDados.ComCLS.MontaMsgBox("Nenhum registro encontrado !", 1, Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtDataInicio, False)

            End If

            ' Reached only after a successful grid load, whether or not the grid holds any rows.
            CarregaRelatorio = True

        Catch ex As Exception

            ' Any exception lands here: CDate on an unparsable date text, CDbl on a store code, or
            ' an error raised while writing the file or running the query. The message is shown
            ' and then passed to MontaInsertErro, and the result stays False.
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            ' Runs on every path out of the Try block, including the early Exit Function calls and
            ' the Catch, so the form never stays in the wait state.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default

        End Try

    End Function

#End Region

End Class
