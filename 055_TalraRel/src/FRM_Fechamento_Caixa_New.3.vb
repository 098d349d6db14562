' Part of a cash-closing form: it fills the payment-method combo, adds payment rows to the grid's
' dataset, refreshes the grid totals and closes the screen. pagamentoCombo builds a two-column
' table. Its first entry is blank, followed by fixed cash types, tickets, credit cards, cash
' withdrawals, local withdrawals and the signed-account entry, each tagged with a numeric code.
' linhaAdiciona appends one formatted payment row to dsPgto. tabelaAtualiza commits the current
' grid edit and recalculates the summaries that fecha reads.
Imports System.Drawing.Printing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraPrinting
Imports FuncoesDados
Imports FuncoesDados.UsarCLS
Imports TalraRel.TalraRelFiscal
Imports SegurancaSelleRio
Imports Util.Numero
Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after the combo is bound; any exception is shown in a message box and the
    ''' result stays False.
    ''' </summary>
    Private Function pagamentoCombo() As Boolean
        pagamentoCombo = False
        Try
            Dim dsCombo As System.Data.DataSet = New System.Data.DataSet
            Dim dtCombo As System.Data.DataTable = New System.Data.DataTable
            Me.adicionaColuna("Forma de Pagamento", 2, dtCombo)
            Me.adicionaColuna("Codigo", 1, dtCombo)
            dsCombo.Tables.Add(dtCombo)
            ' Codes group the entries: 0 for the blank first choice, 1 for cash-like types, 2 for
            ' tickets and 3 for credit cards.
            Me.linhaAdiciona("", 0, dsCombo)
            Me.linhaAdiciona("DINHEIRO", 1, dsCombo)
            Me.linhaAdiciona("CHEQUE", 1, dsCombo)
            Me.linhaAdiciona("CORTESIA", 1, dsCombo)
            Me.linhaAdiciona("CONTRA VALE", 1, dsCombo)

            ' Ticket and card names come from the central database for the configured store, and
            ' null names are skipped.
            Dim dsT As DataSet = RetornaDataSet(ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & crtNumero(ConfigLoja) & ",''", False)
            For i As Integer = 0 To dsT.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsT.Tables(0).Rows.Item(i)("Nome Ticket")) Then Me.linhaAdiciona(dsT.Tables(0).Rows.Item(i)("Nome Ticket"), 2, dsCombo)
            Next
            Dim ds2 As DataSet = RetornaDataSet(ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & crtNumero(ConfigLoja) & ",''", False)
            For i As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds2.Tables(0).Rows.Item(i)("Nome Cartão")) Then Me.linhaAdiciona(ds2.Tables(0).Rows.Item(i)("Nome Cartão"), 3, dsCombo)
            Next

            ' Reads the local cash table, so withdrawal entries reflect only locally recorded
            ' movements; each grouped row adds one entry.
            Dim RetiradaCaixa As DataSet = RetornaDataSet(ConexaoDadosLocal, "SELECT [Tipo Pagamento], [Valor Apurado], SUM([Valor Total]) as [Total], [Cartão], [Ticket], CAST(0 as bit) as [Retirada], CAST(0 as money) as [Valor Retirada] FROM [Caixa Local] WHERE ([Tipo Pagamento] = 'SANGRIA DINHEIRO') GROUP BY [Tipo Pagamento], [Valor Apurado], [Cartão], [Ticket]", TemWEB)
            For i As Integer = 0 To RetiradaCaixa.Tables(0).Rows.Count - 1
                If RetiradaCaixa.Tables(0).Rows.Item(i)("Tipo Pagamento") = "SANGRIA DINHEIRO" Then Me.linhaAdiciona(RetiradaCaixa.Tables(0).Rows.Item(i)("Tipo Pagamento"), 1, dsCombo)
            Next

            ' Each distinct withdrawal type in the local withdrawals table becomes an entry
            ' prefixed with "RETIRADA ", for example a type CHEQUE shows as "RETIRADA CHEQUE".
            Dim rSangria As DataSet = RetornaDataSet(ConexaoDadosLocal, "SELECT [Tipo Pagamento], SUM([Valor]) as [Valor] FROM [Sangrias Local] GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]", False)
            For i As Integer = 0 To rSangria.Tables(0).Rows.Count - 1
                If Not IsDBNull(rSangria.Tables(0).Rows.Item(i)("Tipo Pagamento")) Then Me.linhaAdiciona("RETIRADA " & rSangria.Tables(0).Rows.Item(i)("Tipo Pagamento"), 1, dsCombo)
            Next

            ' ASSINADA is offered only when the summed outflow of undeleted signed-account records
            ' for the unified cash register is nonzero.
            If ProcuraCampos1("Total", ConexaoDados, "SELECT SUM([Saida]) as [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Deletado] = 0", False) Then
                If c_double(Retorno1) <> 0.0 Then Me.linhaAdiciona("ASSINADA", 1, dsCombo)
            End If

            ' The user sees the payment name, while the selected value is the group code.
            Me.cbFormaPagamento.DataSource = dsCombo.Tables(0)
            Me.cbFormaPagamento.DisplayMember = "Forma de Pagamento"
            Me.cbFormaPagamento.ValueMember = "Codigo"
            pagamentoCombo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub tabelaAtualiza()
        Try
            ' The pending edit is committed first so that UpdateSummary recalculates totals that
            ' include the value just typed.
            GridView2.UpdateCurrentRow()
            GridView2.UpdateSummary()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Amounts arrive as strings and are converted with c_double, then formatted with FormataPreco
    ''' before being stored. dsPgto's first table must already contain all seven columns, or the row
    ''' is not added and False is returned.
    ''' </summary>
    Private Function linhaAdiciona(ByVal pagamento As String, ByVal ValorBD As String, ByVal ValorApurado As String, ByVal cartao As Boolean, ByVal ticket As Boolean, ByVal retirada As Boolean, ByVal ValorRetirada As String) As Boolean
        linhaAdiciona = False
        Try
            Dim dpgto As System.Data.DataRow = dsPgto.Tables(0).NewRow
            dpgto.Item("Tipo Pagamento") = pagamento
            dpgto.Item("Total") = FormataPreco(c_double(ValorBD))
            dpgto.Item("Valor Apurado") = FormataPreco(c_double(ValorApurado))
            dpgto.Item("Cartão") = CBool2(cartao)
            dpgto.Item("Ticket") = CBool2(ticket)
            dpgto.Item("Retirada") = CBool2(retirada)
            dpgto.Item("Valor Retirada") = FormataPreco(c_double(ValorRetirada))
            dsPgto.Tables(0).Rows.Add(dpgto)
            linhaAdiciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            ' Escape is left unhandled, so the key continues through normal processing.
            e.Handled = False
        End If
    End Sub

    Private Sub PbMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwbFim.Click
        Me.fecha()
    End Sub

    Private Sub fecha()
        ' Confirmation is asked only when the verified-amount total is positive; with a total of 0
        ' the form closes at once, and answering No keeps it open.
        If c_double(Me.ColunaValorApurado.SummaryText) > 0 Then
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub PbMenuFecha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFecha.Click
        Me.finaliza(True)
    End Sub

End Class
