' Builds a yearly accounts-payable report on the form, with one column per month plus a year
' total, grouped by account plan. The method checks the year and the store selection and turns the
' chosen stores into a SQL filter. It then builds one UNION ALL query whose branches each fill a
' single month column. Direct payables (Compra=0) are summed as they are, while payables linked to
' delivered purchase orders (Compra=1) are split across account plans by each order line's
' percentage. The result loads into GridControl2. The store filter and the label fields set here
' are form-level fields, so their values remain after the call.
Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

    Private Function CarregaRelatorio() As Boolean
        Dim Flag As Boolean = False
        ' RotinaErro is set before the Try, so it is already in place when the Catch block calls
        ' UsarCLS.MontaMsgErro and MontaInsertErro.
        UsarCLS.RotinaErro = "AdicionaDadosBalancete"
        Try

            ' An empty year stops the run. Exit Function leaves the implicit return value at
            ' False, and the Finally block still hides the progress bar and resets the cursor.
            If txtDataInicio.Text = "" Then
                MontaMsgBox("Escolha um ano para o relatorio !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If

            Dim i As Integer


            ' Both filters are cleared first because the loop below appends to SelecaoLojasC.
            ' Without this, stores from a previous run would carry over into the new query.
            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' The grid columns are adjusted on every run, before the store check, even if that
            ' check later stops the run.
            AjustaColunas(GridControl2, GridView2)

            ' Without the multi-store licence, the filter is the single configured store. The
            ' label is zero-padded to two digits, so ConfigLoja 3 gives "LJ03".
            If Not Licenca_Multilojas Then
                SelecaoLojasC = "(R.Loja = " & UsarCLS.ConfigLoja
                ArmazenaLojaExporta = "LJ" & CDbl(UsarCLS.ConfigLoja).ToString("00")
            Else
                ' Each row whose Marcar cell shows "Checked" adds one condition. With stores 1 and
                ' 12 checked, the filter becomes "(R.Loja = 1 OR R.Loja = 12" and the label
                ' becomes "LJ01-12". The opening parenthesis is closed further down.
                For i = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(R.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojasC += " OR R.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta += "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If

                    End If
                Next i

            End If


            ' An empty filter means no store was checked. The method reports it, focuses the store
            ' grid and returns False.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, UsarCLS.paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' The closing parenthesis wraps the OR chain so it acts as one condition among the AND
            ' clauses. Without it, "A AND x OR y" would match rows from other years and deletion
            ' states.
            SelecaoLojasC = SelecaoLojasC & ")"

            ' The report table is cleared before the new query fills the grid.
            LimpaDtRelatorio()

            ' The year and date-column choice are stored with fixed prefixes. Year 2024 with
            ' column "Vencimento" gives " Ano 2024" and " - Vencimento".
            ArmazenaDataExporta = " Ano " & Me.txtDataInicio.Text
            ArmazenaDtEscolhida = " - " & Me.CbDataEscolhida.Text

            ' Removing every "R." gives "(Loja = 1 OR Loja = 12)". This unqualified form is used
            ' by the direct-payable branches, which read a single table. The purchase branches
            ' instead rewrite "R." to "C." because they join two tables.
            SelecaoLojas = Replace(SelecaoLojasC, "R.", "")

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ' DoEvents lets the progress bar and wait cursor repaint before the long query blocks
            ' the UI thread.
            Application.DoEvents()


            ' Carrega Grade
            Dim Ano As String
            Dim mes As String
            Dim Data As String
            Dim Comando As String
            Dim Loja As String
            Dim StatusPago As String
            Dim PlanoAtivos As String

            ' Val reads the leading number from the text, and the invariant culture keeps the
            ' output free of separators, so "2024" stays "2024". Text with no leading digits
            ' becomes 0, which matches no rows.
            Ano = Val(Me.txtDataInicio.Text).ToString(Globalization.CultureInfo.InvariantCulture)
            mes = "11"

            ' The chosen date column name is placed inside square brackets. Doubling any "]" keeps
            ' a name containing that character from ending the identifier early.
            Data = Replace(Me.CbDataEscolhida.Text, "]", "]]")

            ' The analytic checkbox picks which account-plan column every branch selects and
            ' groups by, so all branches and the outer query always agree on one column.
            If chkAnalitico.Checked = True Then
                PlanoAtivos = "[Plano de Contas]"
            Else
                PlanoAtivos = "[Plano de Contas2]"
            End If

            ' Despite its name, Loja holds the deletion filter. Checked shows only deleted
            ' payables; unchecked shows only non-deleted ones; the two are never mixed.
            If chkExcluidas.Checked = True Then
                Loja = "Deletado = 1"
            Else
                Loja = "Deletado = 0"
            End If
            ' Pagas wins over Abertas if both are checked. With neither checked, both paid and
            ' open payables are included.
            If chkPagas.Checked = True Then
                StatusPago = "C.Pagamento = 1"
            ElseIf chkAbertas.Checked = True Then
                StatusPago = "C.Pagamento = 0"
            Else
                StatusPago = "(C.Pagamento = 0 OR C.Pagamento = 1)"
            End If

            ' Each inner branch puts its SUM in one month column and 0 in all the others, so
            ' summing per plan here merges them into a single row. For example, plan X with 100
            ' from a direct January branch and 50 from a purchase January branch shows Jan = 150.
            Comando = " Select TMP." & PlanoAtivos & _
            ", Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbNewLine
            Comando &= " From ( " & vbNewLine

            ' January direct payables: positive values with Compra=0 whose chosen date falls in
            ' the year and month 1, filtered by store and deletion flag, summed per plan.
            Comando &= "Select C." & PlanoAtivos & ",   SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=1 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan',   SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=2 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',   SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=3 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',   SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=4 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',   SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=5 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',   SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=6 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',   SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=7 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',   SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=8 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',   SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=9 " & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' From October on, the month number is written without a trailing space. The following
            ' " AND " begins with a space, so the SQL stays well formed.
            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',   SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=10" & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',   SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=11" & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',   SUM([Valor]) 'Dez', Cast(0 as int) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "Month([" & Data & "])=12" & " AND " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' The Total branch has the same filters but no month condition; blank padding takes
            ' its place. Total is therefore summed directly over the whole year rather than added
            ' from the month columns.
            Comando &= "Select C." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',   SUM([Valor]) 'Total' " & _
" FROM [Contas a Pagar] C Where " & StatusPago & " AND [Valor]>0 AND " & "Year([" & Data & "])=" & Ano & " AND " & "                                    " & SelecaoLojas & " " & " AND " & Loja & " " & " And Compra=0 GROUP BY C." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' Purchase-linked payables: the inner query joins payables to delivered order lines by
            ' order number and sums them per order, plan and percentage, then scales each sum by
            ' P.[%]/100. An order with 1000 paid in January, split 60% to plan A and 40% to plan
            ' B, adds 600 to A and 400 to B.
            Comando &= "Select Tp." & PlanoAtivos & ",  Sum(TP.Valor) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=1 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' February purchase branch. It matches January's in every respect except the month
            ' number and the column that receives Sum(TP.Valor).
            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan',  Sum(TP.Valor) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=2 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  Sum(TP.Valor) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=3 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  Sum(TP.Valor) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=4 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  Sum(TP.Valor) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=5 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  Sum(TP.Valor) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=6 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  Sum(TP.Valor) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=7 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  Sum(TP.Valor) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=8 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',  Sum(TP.Valor) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=9 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' The month-10 to month-12 purchase branches also omit the space after the month
            ' number, which is harmless for the same reason as in the direct branches.
            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  Sum(TP.Valor) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=10" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  Sum(TP.Valor) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=11" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  Sum(TP.Valor) 'Dez', Cast(0 as int) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "Month(C." & "[" & Data & "])=12" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            Comando &= " UNION ALL " & vbNewLine

            ' The purchase Total branch drops the month condition, so it sums the whole year's
            ' apportioned values by itself, matching the direct Total branch.
            Comando &= "Select Tp." & PlanoAtivos & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',  Sum(TP.Valor) 'Total'" & _
" from (Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & PlanoAtivos & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & StatusPago & _
" AND C.[Valor]>0 AND " & "Year(C." & "[" & Data & "])=" & Ano & " AND " & "                                      " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & Loja & " And C.Compra=1 Group By P.[Nº Pedido], P." & PlanoAtivos & ", P.[%]) as TP Group By Tp." & PlanoAtivos & vbNewLine
            ' The closing parenthesis ends the derived table TMP, which holds all 26 branches. The
            ' outer Group By then collapses them to one row per account plan.
            Comando &= ") As TMP " & vbNewLine

            Comando &= " Group by " & vbNewLine
            Comando &= " TMP." & PlanoAtivos

            ' The finished statement is written to a fixed local text file before it runs, so the
            ' exact SQL sent can be read afterwards.
            UsarCLS.GravaArquivoTexto("C:\Ms\Misterchefnet\Comando.txt", Comando)

            ' The query runs on ConexaoFuncoesDados and fills GridControl2. A False result reports
            ' a grid error and returns False, with the Finally block restoring the UI.
            If CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Comando, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The progress bar and cursor are reset before any message box, so the wait state does
            ' not stay on screen behind the dialog.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default

            ' An empty result is reported but still counts as a successful run, and Flag is set
            ' below. AjustaGrid is only called when rows exist.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, UsarCLS.paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                AjustaGrid()
            End If

            ' This is reached only after the grid has loaded without error.
            Flag = True

        Catch ex As Exception
            ' Any exception is shown to the user and recorded through UsarCLS, and the method
            ' returns False.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The Finally block runs on every exit, including each early Exit Function, so the
            ' progress bar and wait cursor are always cleared.
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
        ' True means the query ran and loaded, even if it returned no rows. False means validation
        ' stopped the run, the load failed or an exception occurred.
        Return Flag
    End Function


End Class
