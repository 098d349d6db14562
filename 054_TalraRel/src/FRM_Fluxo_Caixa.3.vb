' Builds the cash-flow screen's report. Filtrar checks the period and the chosen stores, empties a
' local work table, and fills it with open payables and receivables summed per due date. It then
' reads the table back grouped by date and works out a running balance from the opening balance
' typed by the user, and CarregaContasAtrasadas adds a grid of unpaid payables due up to today.
' SelecaoLojas is set by Filtrar and read again by CarregaContasAtrasadas. Menu items export the
' result grid or close the form, and the mark-all buttons flip a flag on each click so the next
' click does the opposite.
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports MisterNetECF.ClassImpressora
Imports System.Security.Authentication.ExtendedProtection
Imports DevExpress.XtraPrinting
Imports DevExpress.PivotGrid.OLAP.Data
Imports DevExpress.Export
Imports DevExpress.XtraBars
Imports Stimulsoft.Base.Drawing
Imports Util.Conversoes.Converters


Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after every step has run; each early exit and the exception handler leave
    ''' it False. Each exit path first hides the waiting label and restores the cursor.
    ''' </summary>
    Private Function Filtrar() As Boolean
        Filtrar = False

        Dim cSql As String
        Dim cSql2 As String
        Dim DS As DataSet
        Dim DS2 As DataSet

        Dim cVencimento As String
        Dim cVencimento2 As String
        Try

            lblAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the waiting label and cursor repaint before the database work blocks
            ' the UI thread.
            Application.DoEvents()

            If Not ComCLS.VerificaPeriodoValido(txtDataInicio.Text, txtDataFim.Text) Then
                Me.Cursor = Cursors.Default
                txtDataInicio.Focus()
                lblAguarde.Visible = False

                Me.Cursor = Cursors.Default
                Application.DoEvents()

                Exit Function
            End If

            SelecaoLojasC = ""
            SelecaoLojas = ""

            ' With the multi-store licence, the clause is built from the rows whose Marcar cell
            ' shows "Checked". Marking stores 1 and 3 gives "(C.Loja =1 or C.Loja =3". Without
            ' that licence, only ConfigLoja is used.
            If Licenca_Multilojas Then
                For i As Integer = 0 To GridViewLojas.DataRowCount - 1
                    If GridViewLojas.GetRowCellDisplayText(i, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & GridViewLojas.GetRowCellDisplayText(i, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & GridViewLojas.GetRowCellDisplayText(i, "Código Loja")
                        End If
                    End If
                Next
            Else
                SelecaoLojasC = "(C.Loja =" & ConfigLoja
            End If

            ' The clause can only be empty here under the multi-store licence when no row is
            ' marked.
            If SelecaoLojasC = "" Then
                MsgBox("Escolha alguma loja !", MsgBoxStyle.Exclamation, paf_nome)
                GridControlLojas.Focus()
                lblAguarde.Visible = False

                Me.Cursor = Cursors.Default
                Application.DoEvents()

                Exit Function
            End If
            SelecaoLojasC = SelecaoLojasC & ")"
            ' Replace strips every "C." from position 1 on, so "(C.Loja =1 or C.Loja =3)" becomes
            ' "(Loja =1 or Loja =3)" for queries that use no table alias.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "", 1)

            ' The start bound is midnight and the end bound is 23:59:59, so items due at any time
            ' on the last day are included. Both strings go into the SQL unquoted, so the
            ' formatter's output must already be a valid literal.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(txtDataFim.Text, " 23:59:59")

            ' The work table must be emptied first, or rows from an earlier run would be added
            ' into the per-date sums below.
            If Not LimparTabelaFluxo() Then
                lblAguarde.Visible = False

                Me.Cursor = Cursors.Default
                Application.DoEvents()

                Exit Function
            End If

            DS = New DataSet

            cSql = "Select [Data Vencimento],Sum(Valor) as Valor from [Contas a Pagar] Where Pagamento=0 and Deletado=0 "
            cVencimento = " And [Data Vencimento]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) " _
                        & "AND [Data Vencimento]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) "
            cSql = cSql & cVencimento

            If SelecaoLojas <> "" Then
                cSql = cSql & " And " & SelecaoLojas
            End If
            cSql = cSql & " Group By [Data Vencimento]  order by [Data Vencimento]"


            ' The stored procedure receives the two date bounds and the store clause as a quoted
            ' string. Single quotes are doubled so the clause stays one string literal.
            cSql = "EXEC [Proc_Rel_6_FluxoCaixa] " & arzDataUmRelatorio & "," & arzDataDoisRelatorio & ",'" & Replace(SelecaoLojas, "'", "''") & "'"

            Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", cSql)

            DS = ComCLS.RetornaDataSet(ConexaoFuncoesDados, cSql, TemWEB, True)

            Dim cIns As String

            ' Each payable row is inserted with its value in the third argument and zeros
            ' elsewhere. Receivables below put their value in the second argument, so the same
            ' insert procedure separates the two kinds.
            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
                cIns = ""
                cIns = "Exec FluxoCaixa_Insert "
                cIns = cIns & Formata_Data_Dados_ST(DS.Tables(0).Rows(i)("Data Vencimento"))
                cIns = cIns & "," & Formata_Numerico_Dados(0)
                cIns = cIns & "," & Formata_Numerico_Dados(DS.Tables(0).Rows(i)("Valor"))
                cIns = cIns & "," & Formata_Numerico_Dados(0)
                If Not InserirAtualizaRegistro(ConexaoDadosLocal, cIns, TemWEB) Then
                    lblAguarde.Visible = False

                    Me.Cursor = Cursors.Default
                    Application.DoEvents()

                    Exit Function
                End If
            Next

            DS2 = New DataSet

            ' Receivables use the net value column and only rows not yet compensated, limited to
            ' the same due-date range and stores.
            cSql2 = "Select [Data Vencimento],Sum([Valor Líquido]) as Valor from [Recebimentos] Where Compensado=0 "
            cVencimento2 = " And [Data Vencimento]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) " _
                         & "AND [Data Vencimento]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) "
            cSql2 = cSql2 & cVencimento2

            If SelecaoLojas <> "" Then
                cSql2 = cSql2 & " And " & SelecaoLojas
            End If
            cSql2 = cSql2 & " Group By [Data Vencimento]  order by [Data Vencimento]"

            Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", cSql2)

            DS2 = ComCLS.RetornaDataSet(ConexaoFuncoesDados, cSql2, TemWEB, True)

            Dim cIns01 As String
            For i As Integer = 0 To DS2.Tables(0).Rows.Count - 1
                cIns01 = ""

                cIns01 = "Exec FluxoCaixa_Insert "
                cIns01 = cIns01 & Formata_Data_Dados_ST(DS2.Tables(0).Rows(i)("Data Vencimento"))
                cIns01 = cIns01 & "," & Formata_Numerico_Dados(DS2.Tables(0).Rows(i)("Valor"))
                cIns01 = cIns01 & "," & Formata_Numerico_Dados(0)
                cIns01 = cIns01 & "," & Formata_Numerico_Dados(0)
                ' A failed insert stops the whole run, leaving the work table partly filled until
                ' the next LimparTabelaFluxo.
                If Not InserirAtualizaRegistro(ConexaoDadosLocal, cIns01, TemWEB) Then
                    lblAguarde.Visible = False

                    Me.Cursor = Cursors.Default
                    Application.DoEvents()

                    Exit Function
                End If
            Next

            ' Correlated subqueries sum the receive, pay and balance columns for each date. A date
            ' with both a payable insert and a receivable insert collapses into one result row.
            cSql = "Select F.[Data],"
            cSql = cSql & " (Select sum(receber) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Receber',"
            cSql = cSql & " (Select sum(pagar) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Pagar',"
            cSql = cSql & " (Select sum(Saldo) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Saldo'"
            cSql = cSql & " from [Fluxo de Caixa] F"
            cSql = cSql & " Group by F.[Data]"
            cSql = cSql & " Order by F.[Data]"

            Grava_Arquivo_Texto("c:\ms\dravedex\comando.txt", cSql)

            DS = New DataSet
            DS = ComCLS.RetornaDataSet(ConexaoDadosLocal, cSql, TemWEB, True)

            Dim tValor As Object
            ' The typed opening balance is the start of the running balance. tValor is an Object,
            ' so the arithmetic below is late-bound.
            tValor = CDblMister(txtSaldo.Text)

            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1

                ' Rows come ordered by date, so each Saldo is the balance carried through that
                ' day. For example, opening 100, then receive 50 and pay 30, gives 120; a next day
                ' with pay 200 gives -80.
                tValor = tValor + DS.Tables(0).Rows(i)("Receber")
                tValor = tValor - DS.Tables(0).Rows(i)("Pagar")
                ' Only the in-memory DataTable is changed; the Saldo stored in the local work
                ' table is not updated.
                DS.Tables(0).Rows(i)("Saldo") = tValor
            Next

            GridControl1.DataSource = DS.Tables(0)

            ' The overdue grid reloads on every filter run, using the store clause just built.
            CarregaContasAtrasadas()

            Me.Cursor = Cursors.Default

            ' An empty result only shows a notice; Filtrar still returns True.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.Information + vbOKOnly, paf_nome)
                txtDataInicio.Focus()
            End If
            lblAguarde.Visible = False

            Me.Cursor = Cursors.Default
            Application.DoEvents()

            Filtrar = True
        Catch EX1 As Exception
            lblAguarde.Visible = False
            Me.Cursor = Cursors.Default
            MontaMsgErro(EX1.Message, True)
            MontaInsertErro(EX1.Message)
        End Try
    End Function


    ''' <summary>
    ''' Each row gets the current flag value, and then the flag and caption flip. When the flag is
    ''' True, rows are checked and the caption becomes "Desmarcar Todas", so the next click unchecks
    ''' them.
    ''' </summary>
    Private Sub btMarcarTodos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        For i As Integer = 0 To GridViewLojas.DataRowCount - 1
            GridViewLojas.SetRowCellValue(i, "Marcar", MarcarTodos)
        Next
        If MarcarTodos = True Then
            Me.btMarcarTodos.Text = "Desmarcar Todas"
            MarcarTodos = False
        Else
            MarcarTodos = True
            Me.btMarcarTodos.Text = "Marcar Todas"
        End If
    End Sub

    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub

    ''' <summary>
    ''' Same toggle as the store button, using its own flag so the two grids switch independently.
    ''' </summary>
    Private Sub BtMarcarContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMarcarContas.Click
        For i As Integer = 0 To GridViewContas.DataRowCount - 1
            GridViewContas.SetRowCellValue(i, "Marcar", MarcarTodos2)
        Next
        If MarcarTodos2 = True Then
            Me.BtMarcarContas.Text = "Desmarcar Todas"
            MarcarTodos2 = False
        Else
            MarcarTodos2 = True
            Me.BtMarcarContas.Text = "Marcar Todas"
        End If
    End Sub

    ''' <summary>
    ''' Runs the delete procedure on the local connection. Returns True only when it reports
    ''' success; a failure or an exception returns False, and Filtrar then stops.
    ''' </summary>
    Private Function LimparTabelaFluxo() As Boolean
        LimparTabelaFluxo = False
        Try
            Dim cIns As String
            cIns = "Exec FluxoCaixa_Delete"

            If Not InserirAtualizaRegistro(ConexaoDadosLocal, cIns, TemWEB) Then
                LimparTabelaFluxo = False
                Exit Function
            End If

            LimparTabelaFluxo = True

        Catch EX1 As Exception
            MontaMsgErro(EX1.Message, True)
            MontaInsertErro(EX1.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lists unpaid, undeleted payables due up to the end of today, summed per due date, whatever
    ''' the report period is. It reads through ConexaoDados rather than the connections Filtrar
    ''' uses.
    ''' </summary>
    Public Sub CarregaContasAtrasadas()
        Dim DSA As DataSet
        Dim cVencimento3 As String

        DSA = New DataSet

        cVencimento3 = "Select [Data Vencimento],Sum(Valor) as Valor from [Contas a Pagar] Where Pagamento=0  and Deletado=0 "
        cVencimento3 = cVencimento3 & " And [Data Vencimento]<= (convert(DATETIME," & Util.Conversoes.Converters.Formata_DataRelatorios_Dados_ST(Now.ToShortDateString, " 23:59:59") & ",102)) "

        ' Uses the store clause left by the last Filtrar run; when it is empty, no store condition
        ' is added.
        If SelecaoLojas <> "" Then
            cVencimento3 = cVencimento3 & " And " & SelecaoLojas
        End If
        cVencimento3 = cVencimento3 & " Group by [Data Vencimento] order by [Data Vencimento]"

        DSA = ComCLS.RetornaDataSet(ConexaoDados, cVencimento3, TemWEB, True)

        GridControlContasAtrasadas.DataSource = DSA.Tables(0)
    End Sub


    Private Sub GridViewLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewLojas.MouseDown
        Try
            ' A right click switches between collapsing and expanding every store group; errors
            ' here are ignored.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If ExpandirLojas = True Then
                    GridViewLojas.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    GridViewLojas.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub PbMenuImpressos_Click(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub


    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            ' Asks for confirmation, and FechaTela runs only if the answer is not No.
            If MsgBox("Encerrar esta tela.", vbYesNo + MsgBoxStyle.Information, paf_nome) = vbNo Then
                Exit Sub
            End If
            FechaTela()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub btnMenuImprimefluxo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuImprimefluxo.ItemClick
        Try
            ImprimeFluxo(False, "Fluxo de Caixa")
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
        End Try
    End Sub

    Private Sub btnMenuExportaExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaExcel.ItemClick
        Try
            ' The export runs only when GridView2 has rows. Errors reset the cursor and are shown
            ' to the user.
            If GridView2.DataRowCount = 0 Then
                MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
                Exit Sub
            End If
            ExportaRelatoriosExcel(GridControl1, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.xls", "Arquivos Excel (*.xls)|*.xls")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)
        End Try


    End Sub

    Private Sub btnMenuExportaHtml_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaHtml.ItemClick
        ' The row check sits outside the Try, so only the HTML export itself is guarded.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosHTML(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.html", "Arquivos Texto (*.html)|*.html")
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)
        End Try

    End Sub

    Private Sub btnMenuExportaTXT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExportaTXT.ItemClick
        ' Same row check as the HTML export; the TXT export also passes an empty string and True
        ' to ExportaRelatoriosTXT.
        If GridView2.DataRowCount = 0 Then
            MsgBox("Não existem dados !", MsgBoxStyle.Information, paf_nome)
            Exit Sub
        End If
        Try
            ExportaRelatoriosTXT(GridView2, "C:\Ms\DraveDex\Relatorios\", "RelatoriosVendaProdutos.txt", "Arquivos Texto (*.txt)|*.txt", "", True)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MontaMsgErro(ex.Message, True)
        End Try

    End Sub


End Class
