' Handles the cash-closing grid (GridView2), where each row is a payment type with a counted
' "Valor Apurado" and an expected "Total". Amounts come from the touch keypad ControleTeclado1:
' Timer2 copies its display into lblRetornoTouch, and formaAdicionaT writes that value into the
' matching row or adds a new row. The confirm paths either copy every Total into Valor Apurado
' first (fechaConfirmando) or go straight to finaliza. concilia rebuilds the local and main
' reconciliation tables from the grid rows, and ApurarComissaoPedidosOnline creates payables for
' online-order commissions. ControleTeclado1.Tag carries requests between the keypad and the
' timer, so the timer must keep running while the form is open.
Imports ClassesDraveDex.Configuracoes
Imports DevExpress.XtraEditors
Imports RenroNex

Partial Public Class FRM_Fechamento_Caixa_New
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Moves the focused row through every row in order, so focus ends on the last row, then calls
    ''' tabelaAtualiza. Returns True only if no exception was raised; on an empty grid the loop does
    ''' not run.
    ''' </summary>
    Private Function linhaVarre() As Boolean
        Dim hab As Boolean = False
        Try
            Dim y As Integer
            For y = 0 To GridView2.RowCount - 1
                GridView2.FocusedRowHandle = y
            Next
            tabelaAtualiza()
            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    ''' <summary>
    ''' Returns True only when no row's displayed "Valor Apurado" parses below zero. At the first
    ''' negative row it warns, focuses that row and exits while neg is still False. An exception
    ''' also yields False.
    ''' </summary>
    Private Function negativo() As Boolean
        Dim neg As Boolean = False
        Try
            Dim x As Integer
            For x = 0 To GridView2.RowCount - 1
                ' The check parses the formatted display text with C_dblCampo, not the raw cell
                ' value.
                If C_dblCampo(GridView2.GetRowCellDisplayText(x, "Valor Apurado")) < 0 Then
                    MsgBox("Não é permitido valor negativo!", MsgBoxStyle.Exclamation, Config.paf_nome)
                    GridView2.FocusedRowHandle = x
                    neg = False
                    Exit Function
                End If
            Next
            neg = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return neg
    End Function

    ''' <summary>
    ''' Enter goes to linhaUltima, which may finalize the closing. Handled stays False so the grid
    ''' still gets the key for its own navigation.
    ''' </summary>
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try

            '13 enter
            If e.KeyCode = Keys.Enter Then
                linhaUltima()
                e.Handled = False
                Return
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Finalizes with finaliza(True, False) only when focus is on the last row and
    ''' Config_Caixa_Nao_Visualiza_Fechamento is off. Enter on any earlier row does nothing here.
    ''' </summary>
    Private Sub linhaUltima()
        Try
            If GridView2.FocusedRowHandle = GridView2.RowCount - 1 Then
                If Not Config.Config_Caixa_Nao_Visualiza_Fechamento Then
                    'VISUALIZA RESULTADO DO FECHAMENTO
                    finaliza(True, False)
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu entry that accepts the expected totals as counted before finalizing.
    ''' </summary>
    Private Sub btnMenuFechaConfirmando_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechaConfirmando.ItemClick
        fechaConfirmando()
    End Sub

    ''' <summary>
    ''' Sets every row's counted value to its expected one, so no difference remains. For example, a
    ''' row showing a Total of 150 gets 150 as its Valor Apurado. It then refreshes through
    ''' tabelaAtualiza and returns whatever finaliza(True, False) returns, or False on an exception.
    ''' </summary>
    Private Function fechaConfirmando() As Boolean
        Dim hab As Boolean = False
        Try
            Dim x As Integer
            For x = 0 To GridView2.RowCount - 1
                GridView2.SetRowCellValue(x, "Valor Apurado", Util.Numero.c_double(GridView2.GetRowCellDisplayText(x, "Total")))
            Next
            tabelaAtualiza()
            If finaliza(True, False) = True Then
                hab = True
            Else
                hab = False
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    ''' <summary>
    ''' Clicking a row loads it into the touch editors only when the touch OK button is visible.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If btnOK_Touch.Visible Then
            seleciona()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Copies the focused row's payment type and its Cartão and Ticket flags into the touch
    ''' editors, so a later OK overwrites that row's value. Returns False when no data row is
    ''' focused (negative handle) or when the type is blank.
    ''' </summary>
    Private Function seleciona() As Boolean
        Dim hab As Boolean = False
        Try

            If GridView2.FocusedRowHandle < 0 Then
                hab = False
                Exit Function
            End If
            Dim pRetorno As String = GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "Tipo Pagamento")
            ' A cell value that cannot convert to Boolean throws here, and the Catch reports it.
            Dim pCartao As Boolean = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Cartão")
            Dim pTicket As Boolean = GridView2.GetRowCellValue(GridView2.FocusedRowHandle, "Ticket")

            If Trim(pRetorno) = "" Then
                hab = False
                Exit Function
            End If

            ' If no item text matches exactly, FindStringExact gives -1 and the combo ends up with
            ' no selection.
            cbFormaPagamento.SelectedIndex = cbFormaPagamento.FindStringExact(pRetorno)
            chkCartaoTouch.Checked = pCartao
            chkTicketTouch.Checked = pTicket

            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    ''' <summary>
    ''' The timer is switched off while the tick runs, so a Yes/No box left open cannot cause
    ''' overlapping ticks. Finally switches it back on even after an error, and exceptions here are
    ''' swallowed without a message.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            Timer2.Enabled = False
            'fechamento tick
            If Convert.ToString(ControleTeclado1.Tag) = "Limpa Tudo" Then
                If GridView2.RowCount > 0 Then
                    ' DefaultButton2 makes No the default answer, so pressing Enter does not zero
                    ' the values.
                    If MsgBox("Zerar os valores apurados?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                        limpaTouch()
                        zera()
                    End If
                End If
                ControleTeclado1.Tag = ""
            End If
            ' Runs on every tick and keeps lblRetornoTouch in step with the keypad display;
            ' formaAdicionaT reads the value from this label.
            lblRetornoTouch.Text = ControleTeclado1.ExibeValor
        Catch ex As Exception
        Finally
            Timer2.Enabled = True
        End Try
    End Sub

    Private Sub btnOK_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_Touch.Click
        formaAdicionaT()
    End Sub

    ''' <summary>
    ''' Applies the keyed value to the selected payment type. If the type already has a row, touch
    ''' mode (ComCLS.UsandoTouch) overwrites that row's Valor Apurado and returns True, while
    ''' non-touch mode refuses the duplicate. A new type needs a Yes answer plus access permission
    ''' before a row is added. Returns True only when the value is written.
    ''' </summary>
    Private Function formaAdicionaT() As Boolean
        Dim hab As Boolean = False
        Try
            ' CDec(Nothing) is 0, so an empty selection is caught by this same check.
            If CDec(cbFormaPagamento.SelectedValue) = 0 Then
                MsgBox("Selecione uma forma de pagamento e depois digite o valor !", MsgBoxStyle.Exclamation, Config.paf_nome)
                hab = False
                Exit Function
            End If
            If Trim(lblRetornoTouch.Text) = "" Then
                MsgBox("Digite o valor e depois click em ok !", MsgBoxStyle.Exclamation, Config.paf_nome)
                hab = False
                Exit Function
            End If
            Dim i As Integer
            For i = 0 To GridView2.RowCount - 1
                If GridView2.GetRowCellDisplayText(i, "Tipo Pagamento") = cbFormaPagamento.Text Then
                    If ComCLS.UsandoTouch Then
                        GridView2.SetRowCellValue(i, "Valor Apurado", Util.Numero.c_double(lblRetornoTouch.Text))
                        hab = True
                        tabelaAtualiza()
                        ControleTeclado1.Tag = 2
                        limpaTouch()
                        Return hab
                    Else
                        MsgBox("A forma de pagamento (" & cbFormaPagamento.Text & ") já consta no fechamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                        hab = False
                        Exit Function
                    End If
                End If
            Next
            If MsgBox("Adicionar o pagamento (" & cbFormaPagamento.Text & ") ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                hab = False
                Exit Function
            End If
            ' OrElse shows the password screen only when acessoConfirma returns False. The row is
            ' added if either check succeeds.
            If Not (ComCLS.acessoConfirma("ADICIONAR PAGAMENTO NA CONCILIAÇÃO", Config.ConfigUsuarioCodigoProvisorio, "", "0", "0", "0", "1", False) OrElse _
                TelaPassword(False, "ADICIONAR PAGAMENTO NA CONCILIAÇÃO", "Visualizar", True)) Then
                hab = False
                Exit Function
            End If

            ' The SelectedValue picks the row flags: 1 adds the row with neither flag, 2 marks it
            ' Ticket and 3 marks it Cartão. The touch checkboxes are set to match. Any other value
            ' adds no row but still refreshes, clears and returns True.
            If CDec(cbFormaPagamento.SelectedValue) = 1 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, "0", lblRetornoTouch.Text, False, False, False, "0", False)
            End If

            If CDec(cbFormaPagamento.SelectedValue) = 2 Then
                chkCartaoTouch.Checked = False
                chkTicketTouch.Checked = True
                linhaAdiciona(cbFormaPagamento.Text, "0", lblRetornoTouch.Text, False, True, False, "0", False)
            End If
            If CDec(cbFormaPagamento.SelectedValue) = 3 Then
                chkCartaoTouch.Checked = True
                chkTicketTouch.Checked = False
                linhaAdiciona(cbFormaPagamento.Text, "0", lblRetornoTouch.Text, True, False, False, "0", False)
            End If
            tabelaAtualiza()
            ControleTeclado1.Tag = 2
            limpaTouch()
            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    ''' <summary>
    ''' Sets every row's counted value to 0. Timer2 calls this after the user confirms a full clear.
    ''' Returns False only if an exception occurs.
    ''' </summary>
    Private Function zera() As Boolean
        Dim hab As Boolean = False
        Try
            Dim x As Integer
            For x = 0 To GridView2.RowCount - 1
                GridView2.SetRowCellValue(x, "Valor Apurado", 0)
            Next
            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    Private Sub btnFecha_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFecha_Touch.Click
        finaliza(True, False)
    End Sub

    Private Sub btnFim_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFim_Touch.Click
        fecha()
    End Sub
    ''' <summary>
    ''' Stops Timer2 when the form starts closing, so no further tick updates its controls.
    ''' </summary>
    Private Sub FRM_Fechamento_de_Caixa_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Timer2.Enabled = False
    End Sub
    ''' <summary>
    ''' With Config_Caixa_Nao_Visualiza_Fechamento set, finalizes with the counted values as they
    ''' are and passes False. Otherwise it first copies the Totals through fechaConfirmando.
    ''' </summary>
    Private Sub btnFechaConfirmaValor_Touch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechaConfirmaValor_Touch.Click
        If Config.Config_Caixa_Nao_Visualiza_Fechamento Then
            finaliza(False, False)
        Else
            fechaConfirmando()
        End If

    End Sub

    Private Sub btnMenuFechaConfirmandoSemVisualizar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFechaConfirmandoSemVisualizar.ItemClick
        finaliza(False, False)
    End Sub

    ''' <summary>
    ''' Rewrites the reconciliation for this opening date/time, store and period. If the local table
    ''' already holds rows with [Gravar em Moviment] = 0, it returns True and leaves them untouched.
    ''' Otherwise it deletes all local reconciliation rows and the matching main rows, then inserts
    ''' one row per grid entry. The first failure returns False, and nothing in this method undoes
    ''' the deletes or earlier inserts.
    ''' </summary>
    Private Function concilia() As Boolean
        Dim hab As Boolean = False

        Try
            Dim falta As Boolean

            ' falta is simply the inverse of Config_Financeiro_Usar_Controle_Financeiro and is
            ' passed unchanged to every insert.
            If Config.Config_Financeiro_Usar_Controle_Financeiro = False Then
                falta = True
            Else
                falta = False
            End If

            If Not ComCLS.CampoOptional(Config.ConexaoDadosLocal, _
             "SELECT isnull(count(0),0) quantidade FROM [Conciliação de Caixa Local] " & _
             "WHERE [Gravar em Moviment] = 0", False, False, "quantidade") Then
                hab = False
                Exit Function
            End If
            ' The count is read from ComCLS.Retorno1 after the query. A blank value is treated the
            ' same as zero, so the rebuild goes ahead.
            If Not String.IsNullOrWhiteSpace(ComCLS.Retorno1) Then
                If Convert.ToUInt32(ComCLS.Retorno1) > 0 Then
                    hab = True
                    Return hab
                End If
            End If

            If Not ComCLS.DeletaRegistro(Config.ConexaoDadosLocal, "DELETE FROM [Conciliação de Caixa Local]", False) Then
                hab = False
                Exit Function
            End If

            ' The main-database delete is limited by the opening date/time text, the configured
            ' store and the period text. Rows from other closings stay in place.
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, "DELETE FROM [Conciliação de Caixa] WHERE [Data/Hora Abertura] = " & crtdtHora(txtDataAbertura.Text) & " AND [Loja] = " & crtNumero(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja) & " AND [Período] = " & crtNumero(txtPeriodo.Text), False) Then
                hab = False
                Exit Function
            End If

            Dim dados_sangria As DataSet
            Dim x As Integer
            Dim y As Integer

            For x = 0 To GridView2.RowCount - 1

                ' Rows flagged Retirada are never inserted.
                If GridView2.GetRowCellValue(x, "Retirada") = False Then
                    ' A SANGRIA DINHEIRO row is not inserted from the grid. Instead, each SANGRIA
                    ' DINHEIRO record in [Caixa Local] gets its own insert, with its Total used as
                    ' both the counted and the expected amount.
                    If GridView2.GetRowCellDisplayText(x, "Tipo Pagamento") = "SANGRIA DINHEIRO" Then

                        dados_sangria = New DataSet
                        dados_sangria = ComCLS.RetornaDataSet(Config.ConexaoDadosLocal, _
                         "SELECT [Tipo Pagamento], [Valor Apurado], " & _
                         "[Valor Total] as [Total], [Cartão], [Ticket] " & _
                         "FROM [Caixa Local] " & _
                         "WHERE [Tipo Pagamento] = 'SANGRIA DINHEIRO'", False, True)

                        For y = 0 To dados_sangria.Tables(0).Rows.Count - 1

                            If Not ComCLS.ConciliacaoInsert(Config.ConexaoDadosLocal, _
                                                        Config.ConexaoDados, _
                                                        txtDataAbertura.Text, _
                                                        txtOperadorAbertura.Text, _
                                                        "SANGRIA DINHEIRO", _
                                                        dados_sangria.Tables(0).Rows(y).Item("Total"), _
                                                        ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                                        dados_sangria.Tables(0).Rows(y).Item("Total"), _
                                                        False, _
                                                        False, _
                                                        txtOperadorFechamento.Text, _
                                                        txtDataFechamento.Text, _
                                                        txtPeriodo.Text, _
                                                        falta, _
                                                        False, _
                                                        True, _
                                                        txtOperadorFechamento.Text, _
                                                        txtFechamento.Text, _
                                                        Config.CaixaNumero, _
                                                        False, _
                                                        0) Then
                                hab = False
                                Exit Function
                            End If

                        Next

                    Else
                        ' Ck1 is computed before the CancelamentoAssinadas check and sent as an
                        ' insert argument.
                        Dim Ck1 As Boolean = LinhaIndicativaCancelamento(x)
                        ' Rows flagged CancelamentoAssinadas are skipped.
                        If GridView2.GetRowCellValue(x, "CancelamentoAssinadas") = False Then
                            ' Both amounts have the row's Valor Retirada added back. For example,
                            ' Apurado 80, Total 100 and Retirada 20 are stored as 100 and 120.
                            If Not ComCLS.ConciliacaoInsert(Config.ConexaoDadosLocal, _
                                                            Config.ConexaoDados, _
                                                            txtDataAbertura.Text, _
                                                            txtOperadorAbertura.Text, _
                                                            GridView2.GetRowCellDisplayText(x, "Tipo Pagamento"), _
                                                           FuncoesDados.FormataPreco(Util.Numero.c_double(GridView2.GetRowCellDisplayText(x, "Valor Apurado")) + Util.Numero.c_double(GridView2.GetRowCellDisplayText(x, "Valor Retirada"))), _
                                                            ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                                            FuncoesDados.FormataPreco(Util.Numero.c_double(GridView2.GetRowCellDisplayText(x, "Total")) + Util.Numero.c_double(GridView2.GetRowCellDisplayText(x, "Valor Retirada"))), _
                                                            GridView2.GetRowCellValue(x, "Cartão"), _
                                                            GridView2.GetRowCellValue(x, "Ticket"), _
                                                            txtOperadorFechamento.Text, _
                                                            txtDataFechamento.Text, _
                                                            txtPeriodo.Text, _
                                                            falta, _
                                                            False, _
                                                            True, _
                                                            txtOperadorFechamento.Text, _
                                                            txtFechamento.Text, _
                                                            Config.CaixaNumero, _
                                                            Ck1, _
                                                            0) Then
                                hab = False
                                Exit Function
                            End If
                        End If
                    End If
                End If
            Next


            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function

    ''' <summary>
    ''' Creates one payable on the main database for each row that
    ''' PedidosOnline_Apurar_Comissao_Integracao returns. Returns False if the user declines after
    ''' the warning about missing integration data, if any insert fails, or on an exception.
    ''' </summary>
    Private Function ApurarComissaoPedidosOnline() As Boolean
        Dim hab As Boolean = False
        Try
            ' Copies the store's IntegracaoPedidosOnline rows into the local database only when
            ' the local and main connection strings differ, compared ignoring case. When they are
            ' equal, the data is read in place.
            If Not String.Equals( _
                ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, _
                ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                StringComparison.CurrentCultureIgnoreCase) Then
                ' The same store filter is given to tabelaCopia for both databases.
                Dim where As String = _
                    " WHERE [Loja] = " & Util.Numero.banco(ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, False)
                Dim oConexao As New ClassesDraveDex.claConnection( _
                    ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal)
                oConexao.OpenTransection = False
                oConexao.AbreConexao()
                FuncoesDados.ComCLS.tabelaCopia("IntegracaoPedidosOnline", "", "", _
                                                ClassesDraveDex.Configuracoes.Config.BancoDados, _
                                                where, _
                                                ClassesDraveDex.Configuracoes.Config.BancoDadosLocal, _
                                                oConexao, _
                                                where)
            End If
            Dim Campos_Nao_Cadastrado As DataSet = _
                FuncoesDados.ComCLS.RetornaDataSet( _
                    ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, _
                    "PedidosOnline_Integracao_Nao_Cadastrada", False, True)
            ' Rows here mean some integrations have no data for generating payables. Answering No
            ' stops before any payable is created.
            If Campos_Nao_Cadastrado.Tables(0).Rows.Count > 0 Then
                Dim msg As String = _
                    "Não existe informações para gerar contas a pagar para os pedidos online. Deseja continuar?"
                If MessageBox.Show(msg, _
                                   ClassesDraveDex.Configuracoes.Config.paf_nome, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                    Windows.Forms.DialogResult.No Then
                    Return False
                End If
            End If

            Dim ComissaoPO As DataSet = _
                FuncoesDados.ComCLS.RetornaDataSet( _
                    ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, _
                    "PedidosOnline_Apurar_Comissao_Integracao", False, True)
            ' Each payable is built from the row's dates, amount, account plans and integration
            ' name, with the description "Pedidos Online - " followed by that name.
            For Each Row As DataRow In ComissaoPO.Tables(0).Rows
                If Not FuncoesDados.ComCLS.ContaPagarInsert( _
                                ClassesDraveDex.Configuracoes.Config.ConexaoDados, _
                                ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome, _
                                CStr(Row("DataFatura")), _
                                CStr(Row("DataVencimento")), _
                                CStr(Row("NomeIntegracao")), _
                                CStr(Row("ComissaoPedidosOnline")), _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                False, _
                                FuncoesDados.Nullo, _
                                CStr(Row("Plano Contas 1")), _
                                CStr(Row("Plano Contas 2")), _
                                String.Format("Pedidos Online - {0}", Row("NomeIntegracao")), _
                                ClassesDraveDex.ClasseFuncoesGerais.ConfigLoja, _
                                True, _
                                0, _
                                ClassesDraveDex.Configuracoes.Config.TemWEB, _
                                False, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                FuncoesDados.Nullo, _
                                "", _
                                Nothing, _
                                ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                    Return False
                End If
                ' This UPDATE has no per-row filter and flags every [CAIXA LOCAL] row with a
                ' positive commission. It runs after each successful insert with the same effect
                ' each time, and its result is not checked.
                Dim SQL As String = _
                    "UPDATE [CAIXA LOCAL] SET GerouContasAPagarPedidosOnline = 1 WHERE ComissaoPedidosOnline > 0"
                ClassesDraveDex.BancoDados.Util.DBUtil.QueryExecuteBD( _
                    ClassesDraveDex.Configuracoes.Config.ConexaoDadosLocal, _
                    SQL, _
                    ClassesDraveDex.Configuracoes.Config.TemWEB, _
                    True, _
                    False)
            Next
            hab = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return hab
    End Function 'ApurarComissaoPedidosOnline

End Class
