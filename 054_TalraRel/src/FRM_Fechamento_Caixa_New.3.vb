' Builds the payment totals grid for a cash register closing. It loads local register totals
' grouped by payment type into dsPgto and binds them to the grid. It then appends rows for
' signed-account sales, their linked cancellations and withdrawals, subtracting cash drawdowns and
' withdrawals from the matching payment rows. A payment-form combo is filled alongside from fixed
' entries, ticket and card lists, drawdown and withdrawal types, and a signed-account entry. A
' custom summary totals only rows that do not flag a cancellation, and those rows cannot be
' edited. A monthly SPED inventory check reads the latest inventory row through shared fields and
' then generates, waits for or regenerates the previous month's inventory.
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Util
Imports Util.Numero
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Imports RenbeTia
Imports RenbeTia.Combos
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.Threading

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Steps run in a fixed order: dsPgto must be loaded and bound before linhaAdiciona appends to
    ''' it and before the GridView2 loops read display text. Returns True only when every step
    ''' finishes; a combo failure returns False early, and an exception shows its message and leaves
    ''' the False set below.
    ''' </summary>
    Private Function pagamentoCarrega() As Boolean
        pagamentoCarrega = False

        Try
            ' Cria o Evento de Caixa Para as Demais Lojas
            ' 1-Caixa
            If Config_Entrega_Habilitar_Entrega_Programada = True Then
                ' Only with scheduled delivery enabled, the closing signal is prepared with
                ' "Incluir" before any totals are loaded.
                objEP.PreparaSinalFechamentoCaixaEP("Incluir")
            End If

            ' Sums Valor Total per payment type and flag combination from the local register. COOs
            ' found in unclosed signed-account records marked as linked cancellations for this
            ' register and store are excluded. Zeroed Retirada, Valor Retirada and
            ' CancelamentoAssinadas columns are added so the 8-argument linhaAdiciona can fill
            ' them on synthetic rows.
            dsPgto = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, "SELECT [Tipo Pagamento], [Valor Apurado], SUM([Valor Total]) as [Total], [Cartão], [Ticket], CAST(0 as bit) as [Retirada], CAST(0 as money) as [Valor Retirada], Informativo_Cancelamento,CAST(0 as bit)as 'CancelamentoAssinadas' FROM [Caixa Local] WHERE COO NOT IN (SELECT COO	FROM [Conta Corrente Assinada] WHERE isnull([nº fechamento], 0) = 0	AND [Gravar em Moviment] = 1 AND DELETADO = 0 AND ISNULL([CANCELAMENTO_VINCULADO],0) =1 AND [Nº CAIXA] = " & crtNumero(Config.CaixaNumero) & "	AND LOJA = " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ") GROUP BY [Tipo Pagamento], [Valor Apurado], [Cartão], [Ticket], [Informativo_Cancelamento]", Config.TemWEB, True)
            GridControl1.DataSource = dsPgto.Tables(0)

            ' Popula o combo
            If pagamentoCombo() = False Then
                pagamentoCarrega = False
                Exit Function
            End If

            ' Non-cancelled signed-account outflows on the unified register become one ASSINADA
            ' row with a counted value of 0; a sum of zero adds no row.
            If ComCLS.ProcuraCampos1("Total", Config.ConexaoDados, "SELECT SUM([Saida]) as [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Deletado] = 0 AND ISNULL([CANCELAMENTO_VINCULADO],0) = 0", False) Then
                If c_double(ComCLS.Retorno1) <> 0 Then
                    linhaAdiciona("ASSINADA", ComCLS.Retorno1, 0, False, False, False, 0, False)
                End If
            End If
            ' Linked cancellations get both total and counted value set to the same amount and
            ' CancelamentoAssinadas True, so LinhaIndicativaCancelamento marks the row: it is left
            ' out of the custom summary and its editor is blocked.
            If ComCLS.ProcuraCampos1("Total", Config.ConexaoDados, "SELECT SUM([Saida]) as [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Deletado] = 0 AND ISNULL([CANCELAMENTO_VINCULADO],0) = 1", False) Then
                If c_double(ComCLS.Retorno1) <> 0 Then
                    linhaAdiciona("CANCELAMENTO ASSINADAS", ComCLS.Retorno1, ComCLS.Retorno1, False, False, False, 0, True)
                End If
            End If

            ' Takes the SANGRIA DINHEIRO total off the first DINHEIRO row only. Totals are read back as
            ' display text and parsed with c_double. If several SANGRIA DINHEIRO rows exist, each
            ' one is subtracted.
            For i As Integer = 0 To GridView2.RowCount - 1 Step 1
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = "DINHEIRO" Then
                    For j As Integer = 0 To GridView2.RowCount - 1 Step 1
                        If GridView2.GetRowCellDisplayText(j, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                            ' Example: DINHEIRO showing 500,00 and SANGRIA DINHEIRO showing 120,00
                            ' leave DINHEIRO at 380.
                            GridView2.SetRowCellValue(i, "Total", c_double(GridView2.GetRowCellDisplayText(i, "Total")) - c_double(GridView2.GetRowCellDisplayText(j, "Total")))
                        End If
                    Next
                    Exit For
                End If
            Next

            ' RETIRADA
            Dim dsRetirada As New DataSet
            ' Withdrawals are summed per payment type from the local withdrawal table, with rows
            ' holding a null type or value skipped below.
            dsRetirada = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, "SELECT [Tipo Pagamento], SUM([Valor]) as [Valor] FROM [Sangrias Local] GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]", False, True)

            ' Each withdrawal type is subtracted from the first grid row whose type text equals
            ' it, and the amount is stored in Valor Retirada. Example: CHEQUE 300 with 50
            ' withdrawn becomes Total 250, Valor Retirada 50. A type with no matching row changes
            ' no total but still gets its RETIRADA row below.
            For i As Integer = 0 To dsRetirada.Tables(0).Rows.Count - 1 Step 1
                If Not IsDBNull(dsRetirada.Tables(0).Rows(i)("Tipo Pagamento")) AndAlso Not IsDBNull(dsRetirada.Tables(0).Rows(i)("Valor")) Then
                    For j As Integer = 0 To GridView2.RowCount - 1 Step 1
                        If GridView2.GetRowCellDisplayText(j, "Tipo Pagamento") = dsRetirada.Tables(0).Rows(i)("Tipo Pagamento") Then
                            GridView2.SetRowCellValue(j, "Total", c_double(GridView2.GetRowCellDisplayText(j, "Total")) - c_double(dsRetirada.Tables(0).Rows(i)("Valor")))
                            GridView2.SetRowCellValue(j, "Valor Retirada", c_double(dsRetirada.Tables(0).Rows(i)("Valor")))
                            Exit For
                        End If
                    Next
                End If
            Next

            For i As Integer = 0 To dsRetirada.Tables(0).Rows.Count - 1 Step 1
                If Not IsDBNull(dsRetirada.Tables(0).Rows(i)("Tipo Pagamento")) AndAlso Not IsDBNull(dsRetirada.Tables(0).Rows(i)("Valor")) Then
                    ' The RETIRADA row carries the withdrawn amount as both total and counted
                    ' value, has Retirada True, and passes 0 for Valor Retirada.
                    linhaAdiciona("RETIRADA " & dsRetirada.Tables(0).Rows(i)("Tipo Pagamento"), dsRetirada.Tables(0).Rows(i)("Valor"), dsRetirada.Tables(0).Rows(i)("Valor"), False, False, True, 0, False)
                End If
            Next

            dsRetirada.Dispose()

            ' Pushes the added and changed rows into the summaries, which runs the custom summary
            ' calculation.
            tabelaAtualiza()

            pagamentoCarrega = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub GridView2_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView2.CellValueChanged
        ' A cleared counted value is written back as 0, so the summary and the numeric parse in
        ' fecha always see a number. The second CellValueChanged this raises carries 0, not
        ' DBNull, so it stops there.
        If e.Column.Name = "ColunaValorApurado" Then
            If IsDBNull(e.Value) Then
                GridView2.SetRowCellValue(e.RowHandle, "Valor Apurado", 0)
            End If
        End If

    End Sub

    Private Sub GridControl1_ShowingEditor(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles GridView2.ShowingEditor
        ' Rows flagged as cancellations are read-only, keeping their amounts equal to the stored
        ' cancellation sum.
        If LinhaIndicativaCancelamento(GridView2.FocusedRowHandle) Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Adds up the summary item's own field over the view's rows, skipping rows that
    ''' LinhaIndicativaCancelamento marks. Example: rows of 100, 50 and a cancellation of 30 give
    ''' 150.
    ''' </summary>
    Private Sub GridControl1_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView2.CustomSummaryCalculate
        ' Adiciona totalizador personalizado (vou utilizar para somar apenas linhas com Informativo_Cancelamento = false)
        Dim item As DevExpress.XtraGrid.GridSummaryItem = e.Item

        Dim vlTotal As Decimal = 0

        For i As Integer = 0 To GridView2.RowCount - 1
            If Not LinhaIndicativaCancelamento(i) Then
                vlTotal += GridView2.GetRowCellValue(i, item.FieldName)
            End If
        Next

        e.TotalValue = vlTotal

    End Sub

    ''' <summary>
    ''' verifica e retorna se a linha indica um cancelamento
    ''' funcao posterior ao acrescento da coluna CancelamentoAssinadas se houver novas manutencoes nesse local, verificar possibilidade de utilizar essa funcao no lugar das comparacoes
    ''' </summary>
    Private Function LinhaIndicativaCancelamento(linha As Integer) As Boolean
        LinhaIndicativaCancelamento = False

        ' Either flag column holding True marks the row. DBNull counts as not set; rows added by
        ' linhaAdiciona never set Informativo_Cancelamento, so only their CancelamentoAssinadas
        ' flag decides.
        LinhaIndicativaCancelamento = ((Not IsDBNull(GridView2.GetRowCellValue(linha, "Informativo_Cancelamento")) AndAlso GridView2.GetRowCellValue(linha, "Informativo_Cancelamento") = True) Or (Not IsDBNull(GridView2.GetRowCellValue(linha, "CancelamentoAssinadas")) AndAlso GridView2.GetRowCellValue(linha, "CancelamentoAssinadas") = True))
    End Function

    ''' <summary>
    ''' Overload used for the combo table. It writes by column position, so the table must have the
    ''' name column first and the code column second, as pagamentoCombo builds it.
    ''' </summary>
    Private Sub linhaAdiciona(pagamento As String, codigo As String, ds As DataSet)
        Try
            Dim linha As DataRow

            linha = ds.Tables(0).NewRow
            linha(0) = pagamento
            linha(1) = codigo

            'adiciona
            ds.Tables(0).Rows.Add(linha)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Tipo 1 makes a Decimal column, 2 a String column and 3 a Boolean column. Any other value
    ''' leaves the DataColumn default type, String. Returns True only once the column is added; a
    ''' duplicate name throws, and the message is shown with False returned.
    ''' </summary>
    Private Function adicionaColuna(Coluna As String, Tipo As Integer, Table As DataTable) As Boolean
        Dim col As DataColumn

        adicionaColuna = False

        Try
            col = New DataColumn
            col.ColumnName = Coluna

            'tipo
            'decimal
            'String
            'boolean
            Select Case Tipo
                Case 1
                    col.DataType = Type.GetType("System.Decimal")
                Case 2
                    col.DataType = Type.GetType("System.String")
                Case 3
                    col.DataType = Type.GetType("System.Boolean")
            End Select

            'adiciona
            Table.Columns.Add(col)
            adicionaColuna = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' The Codigo value groups entries: 0 for the blank first entry, 1 for fixed, drawdown,
    ''' withdrawal and signed-account entries, 2 for tickets and 3 for credit cards. Entries appear
    ''' in the order they are added.
    ''' </summary>
    Private Function pagamentoCombo() As Boolean
        Dim ds As DataSet
        Dim ds_ticket As DataSet
        Dim ds_cartoes As DataSet
        Dim ds_retirada As DataSet
        Dim ds_retirada2 As DataSet

        pagamentoCombo = False

        Try
            ds = New DataSet

            Dim tabela As New DataTable

            adicionaColuna("Forma de Pagamento", 2, tabela)
            adicionaColuna("Codigo", 1, tabela)

            'adiciona na tabela
            ds.Tables.Add(tabela)

            ' A blank first entry with code 0 lets the combo start with no payment form chosen.
            linhaAdiciona("", 0, ds)

            linhaAdiciona("DINHEIRO", 1, ds)
            linhaAdiciona("CHEQUE", 1, ds)
            linhaAdiciona("CORTESIA", 1, ds)
            linhaAdiciona("CONTRA VALE", 1, ds)

            ds_ticket = New DataSet
            ' The stored procedure is called with the store number and an empty second argument;
            ' tickets with a null name are skipped.
            ds_ticket = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            'tickets
            For i As Integer = 0 To ds_ticket.Tables(0).Rows.Count - 1 Step 1
                If Not IsDBNull(ds_ticket.Tables(0).Rows(i)("Nome Ticket")) Then
                    linhaAdiciona(ds_ticket.Tables(0).Rows(i)("Nome Ticket"), 2, ds)
                End If
            Next

            ds_cartoes = New DataSet
            ds_cartoes = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & crtNumero(ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            'cartoes de creditos
            For i As Integer = 0 To ds_cartoes.Tables(0).Rows.Count - 1 Step 1
                If Not IsDBNull(ds_cartoes.Tables(0).Rows(i)("Nome Cartão")) Then
                    linhaAdiciona(ds_cartoes.Tables(0).Rows(i)("Nome Cartão"), 3, ds)
                End If
            Next

            ds_retirada = New DataSet
            ' One entry is added per grouped SANGRIA DINHEIRO row. Rows that differ in counted
            ' value, card or ticket flag therefore give repeated entries with the same name.
            ds_retirada = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, "SELECT [Tipo Pagamento], [Valor Apurado], SUM([Valor Total]) as [Total], [Cartão], [Ticket], CAST(0 as bit) as [Retirada], CAST(0 as money) as [Valor Retirada] FROM [Caixa Local] WHERE ([Tipo Pagamento] = 'SANGRIA DINHEIRO') GROUP BY [Tipo Pagamento], [Valor Apurado], [Cartão], [Ticket]", Config.TemWEB, True)

            ' RETIRADA
            For i As Integer = 0 To ds_retirada.Tables(0).Rows.Count - 1 Step 1
                If ds_retirada.Tables(0).Rows(i)("Tipo Pagamento") = "SANGRIA DINHEIRO" Then
                    linhaAdiciona(ds_retirada.Tables(0).Rows(i)("Tipo Pagamento"), 1, ds)
                End If
            Next

            ds_retirada2 = New DataSet
            ds_retirada2 = ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, "SELECT [Tipo Pagamento], SUM([Valor]) as [Valor] FROM [Sangrias Local] GROUP BY [Tipo Pagamento] ORDER BY [Tipo Pagamento]", False, True)

            For i As Integer = 0 To ds_retirada2.Tables(0).Rows.Count - 1 Step 1
                If Not IsDBNull(ds_retirada2.Tables(0).Rows(i)("Tipo Pagamento")) Then
                    ' Entry names follow the same "RETIRADA <type>" pattern as the withdrawal rows
                    ' added to the grid in pagamentoCarrega.
                    linhaAdiciona("RETIRADA " & ds_retirada2.Tables(0).Rows(i)("Tipo Pagamento"), 1, ds)
                End If
            Next

            ' Unlike the grid rows, this sum has no CANCELAMENTO_VINCULADO filter, so ASSINADA is
            ' offered whenever any signed outflow exists on the unified register, cancelled or
            ' not.
            If ComCLS.ProcuraCampos1("Total", Config.ConexaoDados, "SELECT SUM([Saida]) as [Total] FROM [Conta Corrente Assinada] WHERE [Nº Caixa Unificado] = " & crtNumero(Config.ConfigCxUnificado) & " AND [Gravar em Moviment] = 1 AND [Deletado] = 0", False) Then
                If c_double(ComCLS.Retorno1) <> 0 Then
                    linhaAdiciona("ASSINADA", 1, ds)
                End If
            End If

            ' Carrega no combo

            cbFormaPagamento.DataSource = (ds.Tables(0))
            cbFormaPagamento.DisplayMember = "Forma de Pagamento"
            cbFormaPagamento.ValueMember = "Codigo"

            pagamentoCombo = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub tabelaAtualiza()

        Try
            ' The pending editor value is committed and the row ended before summaries are
            ' recomputed, so a value still being typed is counted.
            GridView2.PostEditor()

            GridView2.UpdateCurrentRow()

            GridView2.UpdateSummary()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Main overload: appends one synthetic row to dsPgto. Amount arguments are parsed with
    ''' c_double and stored through FormataPreco, and booleans go through CBool2. It needs dsPgto
    ''' already loaded with the columns from the pagamentoCarrega query. Returns False and shows the
    ''' message if any column is missing or the add fails.
    ''' </summary>
    Private Function linhaAdiciona(pagamento As String, ValorBD As String, ValorApurado As String, cartao As Boolean, ticket As Boolean, retirada As Boolean, ValorRetirada As String, CancelamentoAssinadas As Boolean) As Boolean
        Dim linha As DataRow

        linhaAdiciona = False

        Try
            linha = dsPgto.Tables(0).NewRow
            linha("Tipo Pagamento") = pagamento
            linha("Total") = FormataPreco(c_double(ValorBD))
            linha("Valor Apurado") = FormataPreco(c_double(ValorApurado))
            linha("Cartão") = FuncoesDados.CBool2(cartao)
            linha("Ticket") = FuncoesDados.CBool2(ticket)
            linha("Retirada") = FuncoesDados.CBool2(retirada)
            linha("Valor Retirada") = FormataPreco(c_double(ValorRetirada))
            linha("CancelamentoAssinadas") = FuncoesDados.CBool2(CancelamentoAssinadas)
            'adiciona
            dsPgto.Tables(0).Rows.Add(linha)
            linhaAdiciona = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub FRM_Fechamento_de_Caixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            ' Escape is routed to the touch finish button handler with no sender or arguments.
            btnFim_Touch_Click(Nothing, Nothing)
            Exit Sub
        End If

    End Sub

    Private Sub btnMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        fecha()
    End Sub

    Private Sub fecha()
        ' The counted column's summary text, produced by the custom summary, is parsed back to a
        ' number. Confirmation is asked only when it is positive; zero or negative closes at once.
        If c_double(ColunaValorApurado.SummaryText) > 0 Then
            If MsgBox("Encerrar esta tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnMenuFecha_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFecha.ItemClick
        finaliza(True, False)
    End Sub

    ''' <summary>
    ''' Returns True when the previous month's inventory exists, was generated or was waited on. It
    ''' returns False when generation fails, when the inventory time has not yet come, when the
    ''' status is not 0, 1 or 2, or when an exception is shown.
    ''' </summary>
    Private Function VerificaInventarioSPED() As Boolean
        Try
            Dim dataReferencia As DateTime

            ' Reference is day 1 of the previous month: in month 1 it is day 1 of month 12 of the
            ' prior year; in month 7 it is day 1 of month 6.
            If DateTime.Today.Month = 1 Then
                dataReferencia = New DateTime(DateTime.Today.Year - 1, 12, 1)
            Else
                dataReferencia = New DateTime(DateTime.Today.Year, DateTime.Today.Month - 1, 1)
            End If

            VerificaInventarioSPED = False

            ' verifica se ja foi feita a geração do inventario para o mes anterior
            Dim i As Integer = 0

            ' Armazena o Status do Inventário, para controle posterior
            UltimoDataInventarioSPED()

            ' With no inventory row, dataInventario is Nothing (DateTime.MinValue). That is
            ' earlier than any reference, so the generation path is taken.
            If dataInventario < dataReferencia Then
                ' definido que não se faz mais inventário no dia 1°/mes mas sim no dia 2
                ' a função que tinha esta restrição é a que alterei

                If RetornaHorarioInventarioSPED() > Date.Now Then
                    Exit Function
                Else
                    ' gera o inventario do ultimo mes

                    If RealizaInventarioSPED(dataReferencia, "N") = False Then
                        MsgBox("Ocorreu um erro durante a geração do inventário, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(dataReferencia, 2)
                        Return False
                    Else
                        Return True
                    End If
                End If
            Else
                If statusInventario = 0 Then
                    Return True

                ElseIf statusInventario = 1 Then
                    lblAguarde.Text = "Por favor, aguarde a geração do Inventário Mensal para o SPED...."
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    lblMensagem.Visible = False
                    ' Touch mode uses a wider label and larger font. DoEvents lets the label paint
                    ' before the blocking wait loop below.
                    If FuncoesDados.ComCLS.UsandoTouch Then
                        lblAguarde.Size = New System.Drawing.Size(632, 69)
                        lblAguarde.Location = New System.Drawing.Point(81, 250)
                        lblAguarde.Font = New System.Drawing.Font("Arial", 16.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        lblAguarde.Visible = True
                        Application.DoEvents()
                    Else
                        lblAguarde.Size = New System.Drawing.Size(384, 69)
                        lblAguarde.Location = New System.Drawing.Point(81, 250)
                        lblAguarde.Font = New System.Drawing.Font("Arial", 14.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                        lblAguarde.Visible = True
                        Application.DoEvents()
                    End If

                    ' Polls the latest inventory row once a second on the UI thread, with no
                    ' timeout. It leaves when the status cannot be read or becomes other than 1,
                    ' so a failed run's status 2 ends the wait.
                    While statusInventario = 1
                        If UltimoDataInventarioSPED() = Nothing Then Exit While
                        System.Threading.Thread.Sleep(1000)
                    End While

                    lblAguarde.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    lblMensagem.Visible = True

                    ' Returns True whatever status ended the wait, including a failure status.
                    Return True

                ElseIf statusInventario = 2 Then
                    ' Status 2 regenerates the inventory with "S" for the same reference month,
                    ' and records status 2 again on failure.
                    If RealizaInventarioSPED(dataReferencia, "S") = False Then
                        MsgBox("Ocorreu um erro durante a geração do arquivo, por favor, abra o programa e tente novamente. !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        AlteraStatusInventarioSPED(dataReferencia, 2)
                        Return False
                    End If

                    Return True

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reads the newest inventory row and stores its date and status in dataInventario and
    ''' statusInventario, which VerificaInventarioSPED reads. An empty table sets the date to
    ''' Nothing and leaves statusInventario unchanged. A failed query returns Nothing without
    ''' touching either field.
    ''' </summary>
    Private Function UltimoDataInventarioSPED() As DateTime
        Try
            Dim sSqlSaida As String = "SELECT TOP 1 [Data_Referencia], STATUS " & _
                                      "FROM [Invetario_SPED_Auxiliar] " & _
                                      "ORDER BY [Data_Referencia] DESC"

            Dim DsSaida As DataSet
            If Not DsSaida Is Nothing Then
                DsSaida.Dispose()
            End If

            If FuncoesDados.RetornaConsulta(DsSaida, ClassesDraveDex.Configuracoes.Config.ConexaoDados, sSqlSaida, False) Then
                If DsSaida.Tables(0).Rows.Count > 0 Then
                    dataInventario = Convert.ToDateTime(DsSaida.Tables(0).Rows(0)("Data_Referencia"))
                    UltimoDataInventarioSPED = Convert.ToDateTime(DsSaida.Tables(0).Rows(0)("Data_Referencia"))
                    ' The status is refreshed on every call, which is what lets the wait loop in
                    ' VerificaInventarioSPED see it change.
                    statusInventario = Convert.ToInt16(DsSaida.Tables(0).Rows(0)("STATUS"))
                Else
                    dataInventario = Nothing
                    UltimoDataInventarioSPED = Nothing
                End If
                DsSaida.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
