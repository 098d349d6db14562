' Handles paying and reversing payments on accounts payable, moving through the accounts grid, and
' keyboard shortcuts on the entry fields. Payment and reversal both check an access right, need a
' control number in txtNumeroControle and the right state of chkPagamento, then refresh the
' screen. In web mode the grid is cleared; otherwise PreencheGrade reloads it, and
' SelecionaRegistro reloads the same control number. Grid navigation shares the Row field, and the
' EmGravando flag blocks grid selection while it is set. Some handlers swallow exceptions
' silently, while others show the message.
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports Stimulsoft.Report
Imports System.Windows.Forms
Imports System.Math
Imports System.Net.WebRequestMethods

Imports ClassesSelleRioNet.ClasseFuncoesGerais
Imports System.Web
Imports System.Web.HttpUtility
Imports Util.FuncoesHTTP
Imports TalraRel.FuncoesDados
Imports System.Data.SqlClient


Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region



    ''' <summary>
    ''' Returns True only when TelaPagamentoConta reports success. The guards run in order: access
    ''' right, a selected control number, not already paid, and then the pending-items check when
    ''' financial control is configured.
    ''' </summary>
    Private Function EfetuaPgtoConta() As Boolean
        EfetuaPgtoConta = False
        Try

            If Not UsarCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If txtNumeroControle.Text = "" Then
                MsgBox("Selecione algum conta para pagamento !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If chkPagamento.Checked = True Then
                MsgBox("Essa conta ja foi paga !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If UsarCLS.Config_Financeiro_Usar_Controle_Financeiro Then
                ' When ContaVerificaPendencia returns False the method returns False at once, and
                ' no message of its own is shown here.
                If UsarCLS.ContaVerificaPendencia(UsarCLS.ConexaoDados, Now, UsarCLS.ConfigLoja, UsarCLS.TemWEB, True) = False Then
                    Return False
                End If
            End If

            ' After a successful payment, the grid is refreshed and the same control number is
            ' reselected so the form shows the record in its new state.
            If TelaPagamentoConta(txtNumeroControle.Text, False) Then
                If UsarCLS.TemWEB Then
                    GridControl2.DataSource = Nothing
                Else
                    ' In desktop mode a failed grid reload returns False before the record is
                    ' reselected.
                    If PreencheGrade() = False Then Return False
                End If
                SelecionaRegistro(txtNumeroControle.Text, False)
                EfetuaPgtoConta = True
            End If

        Catch ex As System.Exception
            ' Because the function value was set to False at the start, any exception shows its
            ' message and the method returns False.
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Exceptions are swallowed here; CancelaPagamento shows its own messages.
    ''' </summary>
    Private Sub PbMenuCancelaPgto_Click(sender As Object, e As EventArgs) Handles PbMenuCancelaPgto.Click
        Try
            CancelaPagamento()
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reverses a payment by one of three paths. With no financial account code, only this
    ''' account's payment is reversed. With a direct cash-book entry, that entry is deleted and this
    ''' account is reversed. With a batch relationship, the cash-book entry is deleted and every
    ''' account linked to it is reversed and unlinked.
    ''' </summary>
    Private Function CancelaPagamento() As Boolean
        CancelaPagamento = False
        Try

            If Not UsarCLS.ChecaDireitoAcesso("ESTORNA PAGAMENTO DE CONTAS A PAGAR", UsarCLS.ConfigUsuarioCodigo, "", 0, 0, 0, 1) Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Records flagged by Nao_Manipulavel are refused before any other check on the record.
            If Nao_Manipulavel Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If txtNumeroControle.Text = "" Then
                MontaMsgBox("Selecione alguma conta para cancelar o pagamento !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If chkPagamento.Checked = False Then
                MontaMsgBox("Essa conta ainda nao foi paga !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            Dim Saldo_Para_Recalcular As Boolean = False
            Dim Numero_Rapido As String
            Dim Contador_Itens_Pagar_Nessa_Compra, Total_Pagar As Integer
            Dim ds_C_Pagar As DataSet
            If txtCodigoContaPagamento.Text = "" Then
                Saldo_Para_Recalcular = False
                ' MontaMsgBox with style 5 is read as a yes/no prompt: a return of 7 cancels, and
                ' any other value continues.
                If MontaMsgBox("Deseja cancelar o pagamento dessa conta ?", 5, UsarCLS.paf_nome) <> 7 Then
                Else
                    Return False
                End If
            Else
                ' Warns that the cash-book record will be removed, because this account was paid
                ' from a financial account.
                If MontaMsgBox("Este documento foi pago com recursos de uma conta financeira, se cancelar o pagamento, o registro sera removido do livro caixa, continuar ?", 5, UsarCLS.paf_nome) = 7 Then
                    Return False
                End If
                Dim Contador_Itens_Financeiro_Nessa_Compra, Total_Fianceiro As Integer
                Dim ds_C_Fianceira As DataSet
                Dim Controles_Pagos_Em_Lote As String = ""
                ' A direct cash-book entry was found. Its number comes back in UsarCLS.Retorno1,
                ' and only this account needs reversing.
                If UsarCLS.ContaPagarProcuraFinanceiro(UsarCLS.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                    Saldo_Para_Recalcular = False
                    Numero_Rapido = UsarCLS.Retorno1
                Else
                    ' A relationship row means the payment was made in a batch.
                    ' Saldo_Para_Recalcular set to True sends execution into the loop that
                    ' reverses every linked account.
                    If UsarCLS.ContaPagarProcuraRelacionamento(UsarCLS.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB) Then
                        Saldo_Para_Recalcular = True
                        Numero_Rapido = UsarCLS.Retorno1
                        ds_C_Fianceira = New DataSet
                        ds_C_Fianceira = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & C_dblCampo(txtCodigoContaPagamento.Text) & " AND [Controle Conta Financeira] = " & C_dblCampo(Numero_Rapido) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", UsarCLS.TemWEB)
                        ' Count minus one gives -1 for an empty table, so the loop does not run.
                        Total_Fianceiro = ds_C_Fianceira.Tables(0).Rows.Count - 1
                        For Contador_Itens_Financeiro_Nessa_Compra = 0 To Total_Fianceiro
                            If IsDBNull(ds_C_Fianceira.Tables(0).Rows(Contador_Itens_Financeiro_Nessa_Compra).Item("Controle Conta a Pagar")) Then Continue For
                            ' The current account is skipped, so the confirmation lists only the
                            ' other accounts in the batch.
                            If C_dblCampo(txtNumeroControle.Text) = C_dblCampo(ds_C_Fianceira.Tables(0).Rows(Contador_Itens_Financeiro_Nessa_Compra).Item("Controle Conta a Pagar")) Then Continue For
                            Controles_Pagos_Em_Lote = Controles_Pagos_Em_Lote & ds_C_Fianceira.Tables(0).Rows(Contador_Itens_Financeiro_Nessa_Compra).Item("Controle Conta a Pagar") & ", "
                        Next Contador_Itens_Financeiro_Nessa_Compra
                        ' Mid drops the trailing ", ", and Math.Max keeps the length at zero or
                        ' above. For example, "12, 15, " has length 8, so Mid takes 6 characters
                        ' and gives "12, 15". An empty list gives length 0.
                        If MontaMsgBox("Este documento foi pago em lote, se cancelar, o pagamento das contas de controle " & Mid(Controles_Pagos_Em_Lote, 1, Math.Max(Controles_Pagos_Em_Lote.Length - 2, 0)) & " tambem serao cancelados, continuar ?", 5, UsarCLS.paf_nome) <> 7 Then
                        Else
                            Return False
                        End If
                    Else
                        MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, UsarCLS.paf_nome)
                        ' With neither a cash-book entry nor a relationship, the GoTo jumps to the
                        ' single-account reversal. This skips the explanation screen and the
                        ' cash-book deletion.
                        GoTo Ca_Sem_Financeiro
                    End If
                End If
                ' TelaExpliqueTwo must return True before the cash-book entry is deleted. The
                ' deletion passes UsarCLS.arzMotivoPadrao as its reason.
                If TelaExpliqueTwo() = False Then Return False
                If UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, Numero_Rapido, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.arzMotivoPadrao) = False Then Return False
            End If
ca_VeioAqui:

            If Saldo_Para_Recalcular Then

                ds_C_Pagar = New DataSet
                ' The same relationship query is run again, but this loop does not skip the
                ' selected account. Every account in the batch is therefore reversed, including
                ' the current one.
                ds_C_Pagar = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & C_dblCampo(txtCodigoContaPagamento.Text) & " AND [Controle Conta Financeira] = " & C_dblCampo(Numero_Rapido) & " AND Loja = " & UsarCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", UsarCLS.TemWEB)
                Total_Pagar = ds_C_Pagar.Tables(0).Rows.Count - 1
                For Contador_Itens_Pagar_Nessa_Compra = 0 To Total_Pagar
                    If IsDBNull(ds_C_Pagar.Tables(0).Rows(Contador_Itens_Pagar_Nessa_Compra).Item("Controle Conta a Pagar")) Then Continue For
                    ' Each payment is reversed before its relationship row is deleted. A failure
                    ' returns False in the middle of the loop, and accounts already processed stay
                    ' reversed.
                    If UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, ds_C_Pagar.Tables(0).Rows(Contador_Itens_Pagar_Nessa_Compra).Item("Controle Conta a Pagar"), UsarCLS.ConfigLoja, False, "", "", UsarCLS.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) = False Then
                        Return False
                    End If
                    If UsarCLS.RelacaoFinanceiraDelete(UsarCLS.ConexaoDados, txtCodigoContaPagamento.Text, Numero_Rapido, ds_C_Pagar.Tables(0).Rows(Contador_Itens_Pagar_Nessa_Compra).Item("Controle Conta a Pagar"), UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                        Return False
                    End If
                Next Contador_Itens_Pagar_Nessa_Compra
Sai_Daqui:
            Else
Ca_Sem_Financeiro:
                ' Reverses only the selected account. This path is reached when there is no
                ' account code, when a direct cash-book entry was found, or through the GoTo.
                If UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, txtNumeroControle.Text, UsarCLS.ConfigLoja, False, "", "", UsarCLS.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) = False Then
                    Return False
                End If
            End If

            ' Uses the same refresh as EfetuaPgtoConta, so the reversed state shows on the form.
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                If PreencheGrade() = False Then Return False
            End If

            SelecionaRegistro(txtNumeroControle.Text, False)

            Return True
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Moves to the row after the first selected one. It stops on an empty grid, on the last row,
    ''' or when the next row's control number displays empty.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            ' Example: with RowCount 5 and the selected index at 4, 4 + 1 = 5 and the method
            ' exits.
            If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            Dim Linha_Selecionada As String = GridView2.GetRowCellDisplayText((Row + 1), "N Controle")
            If Linha_Selecionada = "" Then Exit Sub
            SelecionaRegistro(Linha_Selecionada, False)
            ' Row keeps the old index, so focus moves to Row + 1 only after the record has loaded.
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the previous row. It stops on an empty grid or at index 0, and unlike
    ''' ProximoRegistro it does not check for an empty control number.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText((Row - 1), "N Controle"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SelecionaLinhaGrid()
        Try
            ' Uses FocusedRowHandle rather than the selected rows, and the loaded control number
            ' comes from the "N Controle" display text.
            Row = GridView2.FocusedRowHandle
            Dim Linha_Selecionada As String = GridView2.GetRowCellDisplayText(Row, "N Controle")
            UsarCLS.RotinaErro = "SelecionaLinhaGrid2"
            SelecionaRegistro(Linha_Selecionada, False)
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If Not EmGravando Then
                SelecionaLinhaGrid()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On KeyUp the focused row has already moved. In web mode only Enter loads the row; in desktop
    ''' mode the arrow and page keys also load it as you scroll. Enter then moves focus to
    ''' txtCredor.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not EmGravando Then
                If UsarCLS.TemWEB Then
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        txtCredor.Focus()
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        txtCredor.Focus()
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                    End If
                End If
            End If
        Catch ex As System.Exception
        End Try
    End Sub


    Private Sub CalendarioSelecionaContas_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        Try
            ClickCalendarioContas()
        Catch ex As Exception
        End Try
    End Sub


    Private Function ClickCalendarioContas() As Boolean
        ClickCalendarioContas = False
        UsarCLS.RotinaErro = "ClickCalendarioContas1"
        Try

        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Attached to chkFrete and chkInvestimento. Enter is turned into a Tab so the focus moves to
    ''' the next control.
    ''' </summary>
    Private Sub chkPagamento_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles chkFrete.KeyPress, chkInvestimento.KeyPress
        Try
            If e.KeyChar = CChar(ChrW(Keys.Return)) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Enter on an empty field, or F2, opens the item picker and then applies PlanoUmEdita to both
    ''' account-plan fields. Backspace clears the whole field.
    ''' </summary>
    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown
        UsarCLS.RotinaErro = "txtPlanoContas1_KeyDown1"
        Try

            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then
                TelaEscolheItem("PlanoContas1", txtPlanoContas1, "")
                PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                TelaEscolheItem("PlanoContas1", txtPlanoContas1, "")
                PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                txtPlanoContas1.Text = ""
                e.Handled = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown
        UsarCLS.RotinaErro = "txtPlanoContas2_KeyDown1"
        Try
            ' Both results of PlanoContasSelect leave e.Handled False, so the key is passed on
            ' either way.
            If e.KeyCode = Keys.Enter And txtPlanoContas2.Text = "" Then
                If PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                If PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                Else
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.Back Then
                txtPlanoContas2.Text = ""
                e.Handled = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub txtCredor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredor.KeyDown
        UsarCLS.RotinaErro = "txtCredor_KeyDown1"
        Try
            ' Enter on an empty field, or F2, opens the supplier selection.
            If e.KeyCode = Keys.Enter And txtCredor.Text = "" Then
                FornecedorSelect()
                e.Handled = False
            ElseIf e.KeyCode = Keys.F2 Then
                FornecedorSelect()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtHistorico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico.KeyDown
        Try
            ' When chkFrete is checked, Enter moves on to the CNPJ field instead of saving.
            ' Otherwise it calls BotaoInserir while EmGravando is set, or BotaoGravar when it is
            ' not.
            If e.KeyCode = Keys.Enter Then
                If chkFrete.Checked Then
                    LimpaeFoco(txtCNPJ, False)
                    e.Handled = False
                Else
                    If EmGravando Then
                        BotaoInserir()
                    Else
                        BotaoGravar()
                    End If
                    e.Handled = False
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 collapses the Sintegra panel, runs FrmEvento, and then focuses the CNPJ
                ' field.
                OutlookPanelSintegra.Collapsed = True
                FrmEvento()
                LimpaeFoco(txtCNPJ, False)
                e.Handled = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtValor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' On Enter, passes "0,00" to PreencheComValorPadrao as the default value for
                ' txtValor.
                PreencheComValorPadrao(txtValor, "0,00")
                e.Handled = False
            End If
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(sender As Object, e As EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the first focus only on the first paint, because AberturaTela is cleared afterwards. In
    ''' desktop mode the focus goes to quick search when the grid has rows, and to txtCredor
    ''' otherwise.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCredor.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions from fazerCopia are swallowed.
    ''' </summary>
    Private Sub PbMenuCriaOutraIgual_Click(sender As Object, e As EventArgs) Handles PbMenuCriaOutraIgual.Click
        Try
            fazerCopia()
        Catch ex As System.Exception
        End Try
    End Sub

End Class
