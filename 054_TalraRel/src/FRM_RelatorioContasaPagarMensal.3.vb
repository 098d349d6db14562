' Builds a yearly month-by-month report of accounts payable for the chosen stores and shows it in
' a DevExpress grid. CarregaRelatorio checks the year and store selection and records labels for
' export. It then builds a store filter and the query options, sends a stored procedure call to
' CarregaGridTotalLocal and reacts to the outcome. The store filter strings and export labels are
' not declared here, so they live beyond one call and are reset or rebuilt each time. A wait label
' and cursor are shown during the load and restored by the Finally block on every exit path.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports System.Web

Partial Public Class FRM_RelatorioContasaPagarMensal
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funcoes Proprias"

    ''' <summary>
    ''' Returns False when the year or store check fails, when the grid load reports failure, or
    ''' when an exception is caught. Returns True once the grid load succeeds, including when it
    ''' returns zero rows.
    ''' </summary>
    Private Function CarregaRelatorio() As Boolean
        ' Setting the function name gives a default result, so every Exit Function before the
        ' final Return leaves the result False.
        CarregaRelatorio = False
        Try
            Dim anoValido As Integer
            ' Empty text and non-numeric text such as "20a3" both stop here. A value such as
            ' "2023" passes, and the raw text is what later goes into the query.
            If txtDataInicio.Text = "" OrElse Not Integer.TryParse(txtDataInicio.Text, anoValido) Then
                MontaMsgBox("Escolha um ano para o relatorio !", 2, paf_nome)
                LimpaeFoco(txtDataInicio, False)
                Exit Function
            End If
            ' These filter strings are not local, so they are cleared first. Otherwise stores
            ' chosen on the previous run would carry over into this one.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            ' Runs before the store check, so it happens even if the run then stops for lack of a
            ' store.
            AjustaColunas(GridControl2, GridView2)
            ' Without the multi-store licence the filter is fixed to the configured store. For
            ' example, ConfigLoja "3" gives "(R.Loja = 3" and the export tag "LJ03". The opening
            ' parenthesis is closed further below.
            If Not Licenca_Multilojas Then
                SelecaoLojasC = "(R.Loja = " & ConfigLoja
                ' CDbl followed by the "00" format pads the store code to two digits: 3 becomes
                ' "03" and 12 stays "12".
                ArmazenaLojaExporta = "LJ" & CDbl(ConfigLoja).ToString("00")
            Else
                ' With the multi-store licence, each row of GridView5 whose "Marcar" cell displays
                ' "Checked" adds its store code, in grid order.
                For i As Integer = 0 To GridView5.DataRowCount - 1
                    If GridView5.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        ' The first checked store opens the OR chain and the export tag, and each
                        ' later store appends to both. With stores 1 and 4 checked the result is
                        ' "(R.Loja = 1 OR R.Loja = 4" and "LJ01-04".
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(R.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta = "LJ" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        Else
                            SelecaoLojasC &= " OR R.Loja = " & GridView5.GetRowCellDisplayText(i, "Código Loja")
                            ArmazenaLojaExporta &= "-" & CDbl(GridView5.GetRowCellDisplayText(i, "Código Loja")).ToString("00")
                        End If
                    End If
                Next
            End If
            ' This can only be empty on the multi-store path when no row is checked. The run stops
            ' with False and moves focus to the store grid.
            If SelecaoLojasC = "" Then
                MontaMsgBox("Escolha alguma loja !", 2, paf_nome)
                GridControlLojas.Focus()
                Exit Function
            End If

            ' Closes the OR chain, for example "(R.Loja = 1 OR R.Loja = 4)", so it can sit safely
            ' between other AND conditions.
            SelecaoLojasC &= ")"
            LimpaDtRelatorio()
            ' Export labels built from the inputs, for example " Ano 2023" and " - " followed by
            ' the date option text shown in CbDataEscolhida.
            ArmazenaDataExporta = " Ano " & Me.txtDataInicio.Text
            ArmazenaDtEscolhida = " - " & Me.CbDataEscolhida.Text
            ' Unqualified copy of the filter, for example "(Loja = 1 OR Loja = 4)", for conditions
            ' that name no table alias.
            SelecaoLojas = (Replace(SelecaoLojasC, "R.", ""))
            ' The wait label and cursor are set before the query. DoEvents lets the label paint
            ' before the long call blocks the UI thread.
            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            Dim ano As String = txtDataInicio.Text
            Dim mes As String = "11"
            ' The combo box text is used as a column name inside square brackets. It decides which
            ' date column the year and month filters test.
            Dim DataEscolhida As String = CbDataEscolhida.Text
            Dim Campo As String
            Dim Ssql As String
            Dim SqlValido As String
            Dim SSQLExcluidos As String

            ' Chooses the grouping column: the analytic option groups by [Plano de Contas],
            ' otherwise [Plano de Contas2] is used.
            If Me.chkAnalitico.Checked Then
                Campo = "[Plano de Contas]"
            Else
                Campo = "[Plano de Contas2]"
            End If
            ' Chooses between deleted and non-deleted entries. The two sets never mix in one run.
            If Me.chkExcluidas.Checked Then
                SSQLExcluidos = "Deletado = 1"
            Else
                SSQLExcluidos = "Deletado = 0"
            End If
            ' Pagas is checked first, so if both boxes are ticked only paid entries count. With
            ' neither ticked, both paid and open entries are included.
            If Me.chkPagas.Checked Then
                SqlValido = "C.Pagamento = 1"
            ElseIf Me.chkAbertas.Checked Then
                SqlValido = "C.Pagamento = 0"
            Else
                SqlValido = "(C.Pagamento = 0 OR C.Pagamento = 1)"
            End If

            ' The outer select sums every column per account across all the UNION ALL branches.
            ' Each branch fills one month (or Total) and casts the others to zero, so the branches
            ' fold into one row per account with twelve month columns and a Total.
            Ssql = " Select TMP." & Campo & ", Sum(TMP.Jan) 'Jan', Sum(TMP.Fev) 'Fev', Sum(TMP.Mar) 'Mar', Sum(TMP.Abr) 'Abr', Sum(TMP.Mai) 'Mai', Sum(TMP.Jun) 'Jun', " & _
                    "Sum(TMP.Jul) 'Jul', Sum(TMP.Ago) 'Ago', Sum(TMP.[Set]) 'Set', Sum(TMP.[Out]) 'Out', Sum(TMP.Nov) 'Nov', Sum(TMP.Dez) 'Dez', Sum(TMP.Total) 'Total' " & vbNewLine

            Ssql &= " From ( " & vbNewLine

            ' Direct entries (Compra=0) with positive Valor, grouped by the chosen account column.
            ' This branch covers month 1 of the chosen year; the following eleven branches repeat
            ' it for months 2 to 12, changing only the month number and the filled column.
            Ssql &= "Select C." & Campo & ",   SUM([Valor]) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=1 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            ' Each branch repeats the same status, store, deletion and Compra filters as January.
            ' Only the Month() value and the column holding SUM([Valor]) differ.
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan',   SUM([Valor]) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=2 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',   SUM([Valor]) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=3 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',   SUM([Valor]) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=4 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',   SUM([Valor]) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=5 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',   SUM([Valor]) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=6 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',   SUM([Valor]) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=7 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',   SUM([Valor]) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=8 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',   SUM([Valor]) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=9 " & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',   SUM([Valor]) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=10" & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',   SUM([Valor]) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=11" & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',   SUM([Valor]) 'Dez', Cast(0 as int) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND Month([" & DataEscolhida & "])=12" & " AND " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            ' The Total branch has no month condition, so it sums the whole year. For example, 100
            ' in January and 50 in March give Total 150 for that account.
            Ssql &= "Select C." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',   SUM([Valor]) 'Total' " & _
                    " FROM [Contas a Pagar] C Where " & SqlValido & " AND [Valor]>0 AND Year([" & DataEscolhida & "])=" & ano & " AND                                     " & SelecaoLojas & "  AND " & SSQLExcluidos & "  And Compra=0 " & _
                    "GROUP BY C." & Campo & vbNewLine
            ' After the direct entries come the purchase-linked entries (Compra=1), which are
            ' spread over accounts through the delivered purchase orders.
            Ssql &= " UNION ALL " & vbNewLine


            ' The inner query sums the payable value per order, account and percentage, then
            ' scales it by P.[%]. For example, an order totalling 200 split 60/40 between two
            ' accounts gives 120 and 80. The outer part then sums these per account into the
            ' January column.
            Ssql &= "Select Tp." & Campo & ",  Sum(TP.Valor) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=1 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            ' Months 2 to 12 repeat the purchase-linked branch and change only the month number
            ' and the filled column.
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan',  Sum(TP.Valor) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=2 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev',  Sum(TP.Valor) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=3 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar',  Sum(TP.Valor) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=4 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr',  Sum(TP.Valor) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=5 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai',  Sum(TP.Valor) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=6 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun',  Sum(TP.Valor) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=7 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul',  Sum(TP.Valor) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=8 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago',  Sum(TP.Valor) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=9 " & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set',  Sum(TP.Valor) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=10" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out',  Sum(TP.Valor) 'Nov', Cast(0 as int) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=11" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov',  Sum(TP.Valor) 'Dez', Cast(0 as int) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND Month(C.[" & DataEscolhida & _
                    "])=12" & " AND " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine
            Ssql &= " UNION ALL " & vbNewLine
            ' Purchase-linked Total branch: no month condition, so the year's scaled values for
            ' each account land in Total and add to the direct Total in the outer sum.
            Ssql &= "Select Tp." & Campo & ", Cast(0 as int) 'Jan', Cast(0 as int) 'Fev', Cast(0 as int) 'Mar', Cast(0 as int) 'Abr', Cast(0 as int) 'Mai', Cast(0 as int) 'Jun', Cast(0 as int) 'Jul', Cast(0 as int) 'Ago', Cast(0 as int) 'Set', Cast(0 as int) 'Out', Cast(0 as int) 'Nov', Cast(0 as int) 'Dez',  Sum(TP.Valor) 'Total' from " & _
                    "(Select Sum(C.[Valor]) / 100 * P.[%] as 'Valor', P.[Nº Pedido], P." & Campo & " FROM [Contas a Pagar] C  Inner Join [Pedidos Compras Entregues] P ON C.[Nº Pedido]=P.[Nº Pedido] Where " & SqlValido & " AND C.[Valor]>0 AND Year(C.[" & DataEscolhida & "])=" & ano & " AND                                       " & Replace(SelecaoLojasC, "R.", "C.") & " AND C." & SSQLExcluidos & " And C.Compra=1 Group By P.[Nº Pedido], P." & Campo & ", P.[%]) as TP " & _
                    "Group By Tp." & Campo & vbNewLine


            ' Closes the derived table TMP and groups the outer sums by the same account column
            ' chosen in Campo.
            Ssql &= ") As TMP " & vbNewLine
            Ssql &= " Group by " & vbNewLine
            Ssql &= " TMP." & Campo

            ' Ssql is reassigned here. The text written to the file and loaded into the grid below
            ' is this EXEC call, which passes the same choices as parameters: three flags through
            ' crtBooleano, the account column, the date column with single quotes doubled, the
            ' year, and the store filter with the "C." prefix. For example: …,'[Plano de
            ' Contas]','<date column>',2023,'(C.Loja = 1 OR C.Loja = 4)'.
            Ssql = "EXEC [Proc_Rel_22_ContasAPagarMensal] " & crtBooleano(chkExcluidas.Checked) & "," & crtBooleano(chkPagas.Checked) & "," & crtBooleano(chkAbertas.Checked) & ",'" & _
                Campo & "','" & Replace(DataEscolhida, "'", "''") & "'," & ano & ",'" & Replace(SelecaoLojasC, "R.", "C.") & "'"

            ' Writes the command text to a local text file before it is run, so the exact
            ' statement of the last run can be inspected.
            Util.FileIO.GravaArquivoTexto("C:\Ms\Dravedex\Comando.txt", Ssql)
            ' When the grid load reports failure, an error message is shown and the function exits
            ' with False. The Finally block still hides the wait label.
            If Not CarregaGridTotalLocal(ConexaoFuncoesDados, GridControl2, Ssql, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a Grade!", 3, paf_nome)
                Exit Function
            End If
            ' Restores the label and cursor before any message box appears, so the user is not
            ' left with a wait cursor while a dialog is open.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            ' An empty result is not treated as failure. The user is told no records were found
            ' and focus goes back to the year, but the function still returns True.
            If GridView2.DataRowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado !", 2, paf_nome)
                LimpaeFoco(txtDataInicio, False)
            Else
                ' Grid adjustment runs only when there are rows to adjust.
                AjustaGrid()
            End If
            Return True
        Catch ex As Exception
            ' Any exception is shown and also logged through MontaInsertErro. The result stays
            ' False because the default set at the start was never replaced.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' Runs on every exit path, including the early exits for a missing year or store and
            ' the grid load failure, so the wait label and cursor are always reset.
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
        End Try
    End Function

#End Region

End Class
