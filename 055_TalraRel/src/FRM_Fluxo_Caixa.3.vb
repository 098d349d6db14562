' Builds a cash-flow projection for a chosen date range and a set of stores. Filtrar validates the
' period and turns the ticked stores into an OR filter on store codes. It clears the local
' cash-flow table, then fills it with one row per due date for unpaid payables and one per due
' date for uncompensated receivables. It reads per-date totals back, replaces Saldo with a running
' balance seeded from txtSaldo, binds the result to GridControl1, and loads payables due up to
' today into a second grid. SelecaoLojas is form-level state, so CarregaContasAtrasadas filters by
' the stores chosen in the last Filtrar run.
Imports ClassesMisterChefNet

Partial Public Class FRM_Fluxo_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True only when every step completes; each early exit (invalid period, no store
    ''' ticked, failed clearing, failed insert) and the exception path leave it False and hide the
    ''' progress picture.
    ''' </summary>
    Private Function Filtrar() As Boolean

        Filtrar = False

        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            PbAguarde.Visible = True
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the progress picture and wait cursor paint before the blocking queries
            ' start.
            System.Windows.Forms.Application.DoEvents()

            If UsarCLS.VerificaPeriodoValido(Me.txtDataInicio.Text, Me.txtDataFim.Text) = False Then
                Me.Cursor = Cursors.Default
                With Me.txtDataInicio
                    .Focus()
                End With
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function
            End If


            ' Both filters are rebuilt from scratch on each run, so a previous selection never
            ' carries over.
            SelecaoLojasC = ""
            SelecaoLojas = ""
            Dim x As Int32
            If Licenca_Multilojas = True Then

                ' Ticked rows with store codes 1 and 3 produce "(C.Loja =1 or C.Loja =3"; the
                ' closing parenthesis is added below only once at least one store has been taken.
                For x = 0 To (Me.GridViewLojas.DataRowCount - 1)
                    If Me.GridViewLojas.GetRowCellDisplayText(x, "Marcar") = "Checked" Then
                        If SelecaoLojasC = "" Then
                            SelecaoLojasC = "(C.Loja =" & Me.GridViewLojas.GetRowCellDisplayText(x, "Código Loja")
                        Else
                            SelecaoLojasC = SelecaoLojasC & " or C.Loja =" & Me.GridViewLojas.GetRowCellDisplayText(x, "Código Loja")
                        End If
                    End If
                Next
            Else
                ' Without the multi-store licence the filter is always the configured store, so
                ' the empty check below can only trigger in the multi-store branch.
                SelecaoLojasC = "(C.Loja =" & UsarCLS.ConfigLoja
            End If

            If SelecaoLojasC = "" Then
                MsgBox("Escolha alguma loja !", 48, UsarCLS.paf_nome)
                With Me.GridControlLojas
                    .Focus()
                End With
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function
            Else
                SelecaoLojasC = SelecaoLojasC & ")"
            End If
            ' Stripping the alias gives "(Loja =1 or Loja =3)" for queries that use no table
            ' alias. Replace removes every "C." occurrence.
            SelecaoLojas = Replace(SelecaoLojasC, "C.", "")

            ' The time suffixes make the range cover the whole of both the first and the last day.
            arzDataUmRelatorio = Formata_DataRelatorios_Dados_ST(Me.txtDataInicio.Text, " 00:00:00")
            arzDataDoisRelatorio = Formata_DataRelatorios_Dados_ST(Me.txtDataFim.Text, " 23:59:59")

            ' The table must be emptied first, otherwise rows from an earlier run would be added
            ' into the per-date sums below.
            If Not LimparTabelaFluxo() Then
                PbAguarde.Visible = False
                Me.Cursor = Cursors.Default
                System.Windows.Forms.Application.DoEvents()
                Exit Function
            End If
            Dim DsContasAPagar As New DataSet

            Dim Select1 As String
            ' Only open (Pagamento=0), non-deleted payables count, totalled per due date.
            Select1 = "Select [Data Vencimento],Sum(Valor) as Valor from [Contas a Pagar] Where Pagamento=0 and Deletado=0 "


            Dim Where1 As String
            Where1 = " And [Data Vencimento]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Vencimento]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) "
            Select1 = Select1 & Where1
            If SelecaoLojas <> "" Then
                Select1 = Select1 & " And " & SelecaoLojas
            End If

            Select1 = Select1 & " Group By [Data Vencimento]  order by [Data Vencimento]"

            ' Each statement is written to the same text file just before it runs.
            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Select1)

            DsContasAPagar = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Select1, UsarCLS.TemWEB)

            For x = 0 To DsContasAPagar.Tables(0).Rows.Count - 1
                Dim Insert1 As String
                Insert1 = ""
                ' Payables fill the third argument and pass zero in the second and fourth;
                ' receivables at 134 put their amount in the second argument instead.
                Insert1 = "Exec FluxoCaixa_Insert "
                Insert1 = Insert1 & UsarCLS.Formata_Data_Dados_ST(DsContasAPagar.Tables(0).Rows(x)("Data Vencimento"))
                Insert1 = Insert1 & "," & UsarCLS.Formata_Numerico_Dados(0)
                Insert1 = Insert1 & "," & UsarCLS.Formata_Numerico_Dados(DsContasAPagar.Tables(0).Rows(x)("Valor"))
                Insert1 = Insert1 & "," & UsarCLS.Formata_Numerico_Dados(0)
                ' A failed insert stops the run with the table partly filled and the grid not
                ' refreshed.
                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, Insert1, UsarCLS.TemWEB) = False Then
                    PbAguarde.Visible = False
                    Me.Cursor = Cursors.Default
                    System.Windows.Forms.Application.DoEvents()
                    Exit Function
                End If
            Next
            Dim DsRecebimentos As New DataSet

            Dim Select2 As String
            ' Receivables use the net amount and only Compensado=0 rows. Unlike payables, there is
            ' no Deletado filter.
            Select2 = "Select [Data Vencimento],Sum([Valor Líquido]) as Valor from [Recebimentos] Where Compensado=0 "


            Dim Where2 As String
            Where2 = " And [Data Vencimento]>= (convert(DATETIME," & arzDataUmRelatorio & ",102)) AND [Data Vencimento]<= (convert(DATETIME," & arzDataDoisRelatorio & ",102)) "
            Select2 = Select2 & Where2
            If SelecaoLojas <> "" Then
                Select2 = Select2 & " And " & SelecaoLojas
            End If

            Select2 = Select2 & " Group By [Data Vencimento]  order by [Data Vencimento]"

            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", Select2)

            DsRecebimentos = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Select2, UsarCLS.TemWEB)

            For x = 0 To DsRecebimentos.Tables(0).Rows.Count - 1
                Dim Insert2 As String
                Insert2 = ""
                Insert2 = "Exec FluxoCaixa_Insert "
                Insert2 = Insert2 & UsarCLS.Formata_Data_Dados_ST(DsRecebimentos.Tables(0).Rows(x)("Data Vencimento"))
                Insert2 = Insert2 & "," & UsarCLS.Formata_Numerico_Dados(DsRecebimentos.Tables(0).Rows(x)("Valor"))
                Insert2 = Insert2 & "," & UsarCLS.Formata_Numerico_Dados(0)
                Insert2 = Insert2 & "," & UsarCLS.Formata_Numerico_Dados(0)

                If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDadosLocal, Insert2, UsarCLS.TemWEB) = False Then
                    PbAguarde.Visible = False
                    Me.Cursor = Cursors.Default
                    System.Windows.Forms.Application.DoEvents()
                    Exit Function
                End If
            Next

            Dim ComandoSQL2 As String

            ' A date can have both a payable row and a receivable row; grouping with correlated
            ' sums folds them into one line per date. The Saldo read here is replaced by the loop
            ' below.
            ComandoSQL2 = "Select F.[Data],"
            ComandoSQL2 = ComandoSQL2 & " (Select sum(receber) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Receber',"
            ComandoSQL2 = ComandoSQL2 & " (Select sum(pagar) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Pagar',"
            ComandoSQL2 = ComandoSQL2 & " (Select sum(Saldo) from [Fluxo de Caixa] Where [Data]=F.[Data]) 'Saldo'"
            ComandoSQL2 = ComandoSQL2 & " from [Fluxo de Caixa] F"
            ComandoSQL2 = ComandoSQL2 & " Group by F.[Data]"
            ComandoSQL2 = ComandoSQL2 & " Order by F.[Data]"

            Grava_Arquivo_Texto("c:\ms\misterchefnet\comando.txt", ComandoSQL2)

            Dim DsAPagarReceber As New DataSet

            ' This reads the local table that the inserts above filled, not the source connection
            ' used for the two selects.
            DsAPagarReceber = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDadosLocal, ComandoSQL2, UsarCLS.TemWEB)

            ' Declared without a type, so it is an Object and the arithmetic below is late-bound.
            Dim VrSaldoAnterior1

            VrSaldoAnterior1 = UsarCLS.CDblMister(Me.txtSaldo.Text)

            For x = 0 To DsAPagarReceber.Tables(0).Rows.Count - 1

                ' With an opening balance of 1000, a date with Receber 500 and Pagar 200 gives
                ' 1300; a next date with Receber 0 and Pagar 400 gives 900. Each row therefore
                ' shows the balance after that date.
                VrSaldoAnterior1 = VrSaldoAnterior1 + DsAPagarReceber.Tables(0).Rows(x).Item("Receber") - DsAPagarReceber.Tables(0).Rows(x).Item("Pagar")
                DsAPagarReceber.Tables(0).Rows(x).Item("Saldo") = VrSaldoAnterior1
            Next

            Me.GridControl1.DataSource = DsAPagarReceber.Tables(0)

            ' Uses the SelecaoLojas just built, so the overdue grid matches the stores chosen for
            ' this run.
            CarregaContasAtrasadas()
            Me.Cursor = Cursors.Default

            ' The 'nothing found' message depends on GridView2's row count, checked after the main
            ' grid has been bound.
            If Me.GridView2.DataRowCount = 0 Then
                MsgBox("Nenhum registro foi encontrado.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, UsarCLS.paf_nome)
                Me.txtDataInicio.Focus()
            End If
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            System.Windows.Forms.Application.DoEvents()

            Filtrar = True

        Catch Excpt As Exception
            PbAguarde.Visible = False
            Me.Cursor = Cursors.Default
            UsarCLS.MontaMsgErro(Excpt.Message, True)
            UsarCLS.MontaInsertErro(Excpt.Message)
        End Try
    End Function

    ''' <summary>
    ''' Every row receives the current flag value, then the flag and caption flip. The caption
    ''' therefore names what the next click will do.
    ''' </summary>
    Private Sub btMarcarTodos_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btMarcarTodos.Click
        Dim x1 As Int32

        For x1 = 0 To (Me.GridViewLojas.DataRowCount - 1)
            Me.GridViewLojas.SetRowCellValue(x1, "Marcar", MarcarTodos)
        Next


        If MarcarTodos = True Then
            Me.btMarcarTodos.Text = "Desmarcar Todas"
            MarcarTodos = False
        Else
            MarcarTodos = True
            Me.btMarcarTodos.Text = "Marcar Todas"
        End If
    End Sub

    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click

    End Sub


    ''' <summary>
    ''' Same toggle as for stores, applied to the accounts grid with its own flag, MarcarTodos2.
    ''' </summary>
    Private Sub BtMarcarContas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtMarcarContas.Click
        Dim x1 As Int32

        For x1 = 0 To (Me.GridViewContas.DataRowCount - 1)
            Me.GridViewContas.SetRowCellValue(x1, "Marcar", MarcarTodos2)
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
    ''' Empties the cash-flow table through FluxoCaixa_Delete. Returns True only if the command
    ''' succeeds; an exception is reported and leaves the result False.
    ''' </summary>
    Private Function LimparTabelaFluxo() As Boolean
        LimparTabelaFluxo = False

        UsarCLS.RotinaErro = "LimparTabelaFluxo"

        Try

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDadosLocal, "Exec FluxoCaixa_Delete", UsarCLS.TemWEB) = False Then
                LimparTabelaFluxo = False
                Exit Function
            End If

            UsarCLS.RotinaErro = "LimparTabelaFluxo"

            LimparTabelaFluxo = True


        Catch Excpt As Exception
            UsarCLS.MontaMsgErro(Excpt.Message, True)
            UsarCLS.MontaInsertErro(Excpt.Message)
        End Try

    End Function

    ''' <summary>
    ''' Lists open, non-deleted payables per due date up to the end of today, with no lower bound,
    ''' so it ignores the chosen period. It has no Try of its own; when called from Filtrar, its
    ''' errors land in Filtrar's handler. If SelecaoLojas is empty, no store filter is applied.
    ''' </summary>
    Public Sub CarregaContasAtrasadas()
        Dim ComandoSQL As String
        Dim DsSaldoAnterior As New DataSet

        ComandoSQL = "Select [Data Vencimento],Sum(Valor) as Valor from [Contas a Pagar] Where Pagamento=0  and Deletado=0 "
        ' The cut-off is today's date with 23:59:59, so payables due later today are included as
        ' well.
        ComandoSQL = ComandoSQL & " And [Data Vencimento]<= (convert(DATETIME," & UsarCLS.Formata_DataRelatorios_Dados_ST(Now.ToShortDateString, " 23:59:59") & ",102)) "
        If SelecaoLojas <> "" Then
            ComandoSQL = ComandoSQL & " And " & SelecaoLojas
        End If
        ComandoSQL = ComandoSQL & " Group by [Data Vencimento] order by [Data Vencimento]"

        DsSaldoAnterior = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, ComandoSQL, UsarCLS.TemWEB)

        Me.GridControlContasAtrasadas.DataSource = DsSaldoAnterior.Tables(0)

    End Sub
    Private Sub PbMenuImprimefluxo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImprimefluxo.Click
        Try

            ImprimeFluxo(False, "Fluxo de Caixa")

        Catch Excpt As Exception
            UsarCLS.MontaMsgErro(Excpt.Message, True)
            UsarCLS.MontaInsertErro(Excpt.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A right click toggles between collapsing and expanding all store groups, tracked by
    ''' ExpandirLojas. Any exception is swallowed silently.
    ''' </summary>
    Private Sub GridViewLojas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridViewLojas.MouseDown
        Try

            If e.Button = MouseButtons.Right Then

                If ExpandirLojas = True Then
                    Me.GridViewLojas.CollapseAllGroups()
                    ExpandirLojas = False
                Else
                    Me.GridViewLojas.ExpandAllGroups()
                    ExpandirLojas = True
                End If
            End If
        Catch Excpt As Exception
        End Try

    End Sub

    Private Sub PbMenuImpressos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuImpressos.Click

    End Sub
End Class
