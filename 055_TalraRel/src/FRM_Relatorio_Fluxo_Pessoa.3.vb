' Builds and runs a customer-flow report for the form. It checks the period, turns the store
' selection into a SQL filter, and assembles one SELECT that counts distinct customers with sales
' in each half-hour window of a day, plus a whole-day total. The chkLoja, chkSetor and
' chkTipoFuncionario boxes each add grouping columns to the select list and the GROUP BY, and tie
' every count subquery to those columns of the outer row. The finished statement is passed to
' UsarCLS.GravaArquivoTexto and then to CarregaGridTotalLocal, which fills GridControl1. Along the
' way it sets the shared store, date and export-tag variables that other code reads, and it
' returns True only after the grid load call reports success.
Partial Public Class FRM_Relatorio_Fluxo_Pessoa

    Inherits DevExpress.XtraEditors.XtraForm

#Region "FUNÇÕES"

    Private Function CarregaRelatorio() As Boolean
        Dim strSql As String
        Dim Sql1 As String
        Dim Sql2 As String
        Dim Sql3 As String
        Dim I As Integer
        ' Records this routine's name on UsarCLS.RotinaErro before any step that can throw.
        UsarCLS.RotinaErro = "CarregaRelatorio"
        ' Every Exit Function below, and the Catch path, leaves this default, so the caller gets
        ' False for an invalid period, no store chosen, a failed grid load or an exception.
        CarregaRelatorio = False

        Try

            ' Both texts go to UsarCLS.VerificaPeriodoValido. When it refuses them, the start-date
            ' box is cleared and focused and nothing else runs, so the CDate calls further down
            ' are reached only after this check passes.
            If UsarCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) = False Then
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            'PEGA LOJAS MARCADAS
            ''***************************************************************
            SelecaoLojaC = ""
            ' Both store filters are reset on every run, so a filter from an earlier run never
            ' carries over. SelecaoLojaC keeps the "P." alias and is used in the outer WHERE.
            ' SelecaoLoja is derived from it at the end of this block.
            SelecaoLoja = ""
            ' Without the multi-store licence, the store grid is ignored and only the configured
            ' store is used. For ConfigLoja "3" this gives "(P.Loja = 3" here, the closing
            ' parenthesis is added later, and the export tag is "LJ03".
            If Licenca_Multilojas = False Then
                SelecaoLojaC = "(P.Loja = " & CDbl(UsarCLS.ConfigLoja)
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")

            Else
                ' Walks every data row of GridView5 and keeps only rows whose Marcar cell displays
                ' "Checked". The first marked store opens the group and each later one adds " OR
                ' P.Loja = n". With stores 1 and 12 marked, the filter becomes "(P.Loja = 1 OR
                ' P.Loja = 12" and the export tag "LJ01-12". A store code that CDbl cannot convert
                ' throws and ends in the Catch block.
                For I = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(I, "Marcar") = "Checked" Then
                        If SelecaoLojaC = "" Then
                            SelecaoLojaC = "(P.Loja = " & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")

                        Else
                            SelecaoLojaC = SelecaoLojaC & " OR P.Loja = " & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja"))
                            ArmazenaLojaExporta = ArmazenaLojaExporta & "-" & CDbl(GridView5.GetRowCellDisplayText(I, "Código Loja")).ToString("00")

                        End If
                    End If
                Next
            End If
            ' An empty filter means no store was marked. The user gets a type-2 message, focus
            ' moves to the store grid, and the function returns False before the wait indicator is
            ' ever shown.
            If SelecaoLojaC = "" Then
                UsarCLS.MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                LimpaeFoco(GridControlLojas, False)
                Exit Function

            End If
            ' The parenthesis is closed only once the filter is known to be non-empty. The
            ' parentheses keep the OR chain together when it is joined to other conditions with
            ' AND.
            SelecaoLojaC = SelecaoLojaC & ")"

            'SETA UMA VARIAVEL GLOBAL PARA SER USADA NO FORMRELPDF PARA MANDAR O CABECALHO.
            arzDataUmRelatorio = txtDataInicio.Text
            arzDataDoisRelatorio = txtDataFim.Text
            ' Builds the export tag from both date texts with their slashes removed, joined by "a"
            ' after a "DT" prefix.
            ArmazenaDataExporta = "DT" & Replace(txtDataInicio.Text, "/", "") & "a" & Replace(txtDataFim.Text, "/", "")

            ' The same store filter without the outer alias, for example "(Loja = 1 OR Loja =
            ' 12)". It is kept in SelecaoLoja for code that queries without the "P." prefix.
            SelecaoLoja = Replace(SelecaoLojaC, "P.", "")

            ' Shows the wait indicator and cursor. DoEvents lets the form repaint them before the
            ' long query blocks the UI thread. The Finally block hides them again on every exit
            ' path.
            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor : Application.DoEvents()

            ' When grouping by employee type, each count subquery only counts customers whose type
            ' matches the outer row's type. Otherwise the fragment is Nothing, which &
            ' concatenates as an empty string.
            If chkTipoFuncionario.Checked = True Then
                Sql3 = "AND C2.[Nome Tipo Funcionário] = C.[Nome Tipo Funcionário] "
            Else
                Sql3 = Nothing
            End If
            ' Same correlation as Sql3, but on the company sector. It is used only when the sector
            ' column is also selected and grouped below.
            If chkSetor.Checked = True Then
                Sql2 = "AND C2.[Nome Setor Empresa] = C.[Nome Setor Empresa] "
            Else
                Sql2 = Nothing
            End If
            ' With chkLoja checked, the subquery is tied to the outer row's store, so each grouped
            ' row counts only that store's customers. Without it, the store selection is
            ' appended instead, applied to the subquery's own P2 rows. Space(1) keeps a gap before
            ' the next AND.
            If chkLoja.Checked = True Then
                Sql1 = "AND P2.[Loja] = P.[Loja] "
            Else
                Sql1 = "AND " & Replace(SelecaoLojaC, "P.", "P2.") & Space(1)
            End If

            ' The constant 'Padrao' column keeps the select list valid whatever boxes are checked.
            ' When no box is checked, no subquery refers to the outer row, so every row yields
            ' identical values and DISTINCT collapses the result to a single row.
            strSql = "SELECT DISTINCT "
            strSql = strSql & vbTab & "0 'Padrao', "

            ' The store code and store name are added together under the same condition as the
            ' GROUP BY entries below. Any column added to this select list must also be added to
            ' the GROUP BY, or the grouped query will not run.
            If chkLoja.Checked = True Then
                strSql = strSql & vbTab & "P.[Loja], "
            End If

            If chkLoja.Checked = True Then
                strSql = strSql & vbTab & "L.[Nome Loja], "
            End If

            If chkSetor.Checked = True Then
                strSql = strSql & vbTab & "C.[Nome Setor Empresa], "
            End If

            ' Every optional column ends with ", " because the count columns always follow it in
            ' the select list.
            If chkTipoFuncionario.Checked = True Then
                strSql = strSql & vbTab & "C.[Nome Tipo Funcionário], "
            End If

            ' Each of these columns counts distinct customers with a non-composition sale in one
            ' half-hour window of the day taken from txtDataInicio. The column alias is the window
            ' label. The first window includes both 00:00:00 and 00:30:00; each later one starts
            ' one second after the previous end, for example 00:30:01 to 01:00:00. The date is
            ' written as Year-Month-Day without zero padding, so month 3 appears as "-3-". Sql2,
            ' Sql3 and Sql1 each end in a space, so the closing "AND P2.[Composição]" stays
            ' separated.
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '00:00:00 a 00:30:00', "
            ' The P2/C2 join repeats the outer join on both customer code and customer store. A
            ' sale therefore counts only when the customer row from that exact store exists.
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '00:30:01 a 01:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '01:00:01 a 01:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 01:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '01:30:01 a 02:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '02:00:01 a 02:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 02:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '02:30:01 a 03:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '03:00:01 a 03:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 03:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '03:30:01 a 04:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '04:00:01 a 04:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 04:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '04:30:01 a 05:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '05:00:01 a 05:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 05:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '05:30:01 a 06:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '06:00:01 a 06:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 06:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '06:30:01 a 07:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '07:00:01 a 07:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 07:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '07:30:01 a 08:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '08:00:01 a 08:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 08:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '08:30:01 a 09:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '09:00:01 a 09:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 09:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '09:30:01 a 10:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '10:00:01 a 10:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 10:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '10:30:01 a 11:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '11:00:01 a 11:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 11:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '11:30:01 a 12:00:00', "
            ' The windows run in 48 consecutive blocks. Changing a boundary here means changing
            ' the matching start of the next column and its alias, or sales will be counted twice
            ' or missed.
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '12:00:01 a 12:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 12:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '12:30:01 a 13:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '13:00:01 a 13:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 13:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '13:30:01 a 14:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '14:00:01 a 14:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 14:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '14:30:01 a 15:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '15:00:01 a 15:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 15:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '15:30:01 a 16:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '16:00:01 a 16:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 16:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '16:30:01 a 17:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '17:00:01 a 17:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 17:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '17:30:01 a 18:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '18:00:01 a 18:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 18:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '18:30:01 a 19:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '19:00:01 a 19:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 19:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '19:30:01 a 20:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '20:00:01 a 20:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 20:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '20:30:01 a 21:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '21:00:01 a 21:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 21:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '21:30:01 a 22:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '22:00:01 a 22:30:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 22:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:00:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '22:30:01 a 23:00:00', "
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:00:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:30:00' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '23:00:01 a 23:30:00', "
            ' The last window ends at 23:59:59, so the day closes on that second instead of
            ' reaching midnight.
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:30:01' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) '23:30:01 a 23:59:59', "
            ' The day total counts each customer once over the whole day. It can be smaller than
            ' the sum of the windows: a customer who buys at 09:10 and again at 15:40 adds 1 to
            ' two window columns but only 1 to this total. It has no trailing comma because FROM
            ' follows directly.
            strSql = strSql & vbTab & "(SELECT COUNT(DISTINCT(P2.[Código Cliente])) FROM [Produto] P2 INNER JOIN [Clientes] C2 ON P2.[Código Cliente] = C2.[Código Cliente] AND P2.[Loja Cliente] = C2.[Loja] WHERE P2.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND P2.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' " & Sql2 & Sql3 & Sql1 & "AND P2.[Composição] = 0) 'Total do Dia' "

            strSql = strSql & "FROM "
            ' The Lojas join is a LEFT OUTER JOIN, so sales from a store code with no Lojas row
            ' still produce rows, with a null Nome Loja.
            strSql = strSql & vbTab & "[Produto] P INNER JOIN "
            strSql = strSql & vbTab & vbTab & "[Clientes] C ON P.[Código Cliente] = C.[Código Cliente] AND P.[Loja Cliente] = C.[Loja] "
            strSql = strSql & vbTab & vbTab & vbTab & "LEFT OUTER JOIN [Lojas] L ON P.[Loja] = L.[Código Loja] "
            strSql = strSql & "WHERE "
            ' The outer rows are limited to the selected stores through SelecaoLojaC. This decides
            ' which store, sector or type groups appear at all, while Sql1 governs what each count
            ' includes.
            strSql = strSql & "    P.[Composição] = 0 AND " & SelecaoLojaC & Space(1)
            ' The outer rows cover the same full day used by the subqueries, so a group appears
            ' only if it had at least one qualifying sale that day.
            strSql = strSql & "AND P.[Data/Hora Venda] >= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 00:00:00' AND P.[Data/Hora Venda] <= '" & CDate(txtDataInicio.Text).Year & "-" & CDate(txtDataInicio.Text).Month & "-" & CDate(txtDataInicio.Text).Day & " 23:59:59' "

            ' A GROUP BY clause is emitted only when at least one grouping box is checked. With
            ' none checked, the query relies on DISTINCT alone.
            If chkLoja.Checked = True Or chkSetor.Checked = True Or chkTipoFuncionario.Checked = True Then
                strSql = strSql & "GROUP BY "
            End If

            ' These entries mirror the optional select columns in the same order and under the
            ' same conditions. Keep both lists in step when adding a grouping.
            If chkLoja.Checked = True Then
                strSql = strSql & vbTab & "P.[Loja], "
            End If

            If chkLoja.Checked = True Then
                strSql = strSql & vbTab & "L.[Nome Loja], "
            End If

            If chkSetor.Checked = True Then
                strSql = strSql & vbTab & "C.[Nome Setor Empresa], "
            End If

            ' The employee-type entry has no trailing comma. When it is the last entry, nothing
            ' needs trimming.
            If chkTipoFuncionario.Checked = True Then
                strSql = strSql & vbTab & "C.[Nome Tipo Funcionário]"
            End If

            ' Removes the comma left after the last group entry when that entry is the store or
            ' sector. For chkLoja alone the clause ends "L.[Nome Loja], " and becomes "L.[Nome
            ' Loja]". With no grouping, the text ends in "23:59:59' ", so nothing is trimmed.
            If strSql.EndsWith(", ") Then
                strSql = strSql.Substring(0, strSql.Length - 2)
            End If

            ' Passes the complete statement and the fixed path to UsarCLS.GravaArquivoTexto before
            ' the query runs.
            UsarCLS.GravaArquivoTexto("C:\Ms\Sellerionet\Comando.txt", strSql)

            ' CarregaGridTotalLocal runs the statement on UsarCLS.ConexaoDados and fills
            ' GridControl1. When it returns False, the user sees an error message and the function
            ' returns False, and Finally still restores the cursor and the indicator.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, strSql, UsarCLS.TemWEB) = False Then
                UsarCLS.MontaMsgBox("Erro ao carregar grade !", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            Me.Cursor = Cursors.Default
            PbAguarde.Visible = False

            ' An empty result is reported with a type-1 message and focus goes back to the start
            ' date. The function still returns True, because the load itself succeeded.
            If GridView2.DataRowCount = 0 Then
                UsarCLS.MontaMsgBox("Nenhum registro encontrado !", 1, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            End If
            Return True

        Catch ex As Exception
            ' The exception text is shown through UsarCLS.MontaMsgErro and then passed to
            ' UsarCLS.MontaInsertErro. The return value stays False from the start of the
            ' function.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit, including the early exits, so the wait indicator and cursor
            ' never stay on after a failure.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

End Class
