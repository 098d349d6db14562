' Pays and reverses payments on the accounts-payable form, moves between grid records, and handles
' keyboard shortcuts for the lookup fields. Payment and reversal both check the user's access
' right and the loaded record's state (txtNumeroControle and chkPagamento) before calling
' FuncoesDados and its ComCLS member to do the database work. After that they reload the grid, or
' clear its data source in web mode, and reload the same record with SelecionaRegistro. Grid
' navigation reads the "N Controle" cell of a neighbouring or focused row, hands it to
' SelecionaRegistro, and keeps the row index in the shared Row field. Grid key and click handlers
' do nothing while EmGravando is True, and the Paint handler sets the first focus once, guarded by
' AberturaTela.
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports Stimulsoft.Base.Design
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Layout"

#End Region

    ''' <summary>
    ''' Returns True only when the payment screen returns True and, outside web mode, the grid
    ''' reload also succeeds; every guard that stops the payment returns False.
    ''' </summary>
    Private Function EfetuaPgtoConta() As Boolean
        Dim RetornoPagamento As Boolean
        RetornoPagamento = False

        ' Each guard below exits early with RetornoPagamento still False, so nothing is written to
        ' the database until the payment screen runs.
        Try

            'VALIDA SE ESSE USUARIO TEM ACESSO PARA REALIZAR ESSA TAREFA
            If FuncoesDados.ComCLS.ChecaDireitoAcesso("EFETUA PAGAMENTO DE CONTAS A PAGAR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' An empty control number means no record is loaded into the form, so there is nothing
            ' to pay.
            If txtNumeroControle.Text = "" Then
                MsgBox("Selecione algum conta para pagamento !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' chkPagamento shows the loaded record's paid state, so paying the same record twice
            ' is refused here.
            If chkPagamento.Checked = True Then
                MsgBox("Essa conta ja foi paga !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            'CHECA SE EXISTE ALGUMA CONTA ANTERIOR NAO PAGA
            If Config.Config_Financeiro_Usar_Controle_Financeiro = True Then

                ' When financial control is switched on, a False result from the pending-accounts
                ' check blocks the payment; this method shows no message of its own for that case.
                If FuncoesDados.ComCLS.ContaVerificaPendencia(Config.ConexaoDados, Now, FuncoesDados.ComCLS.ConfigLoja, Config.TemWEB, True) = False Then
                    RetornoPagamento = False
                    Exit Function
                End If
            End If

            ' The payment screen receives the control number and does the payment itself. Only a
            ' True result leads to the refresh below; False falls through and returns False.
            If FuncoesDados.TelaPagamentoConta(txtNumeroControle.Text, False) = True Then

                ' In web mode the grid is emptied instead of reloaded; otherwise a failed reload
                ' returns False even though the payment screen has already returned True.
                If Config.TemWEB = True Then
                    GridControl2.DataSource = Nothing
                Else
                    If PreencheGrade() = False Then
                        RetornoPagamento = False
                        Exit Function
                    End If
                End If

                ' Reloads the record so that chkPagamento and the other fields show its new paid
                ' state, which the guards in both methods rely on.
                SelecionaRegistro(txtNumeroControle.Text, False)

                RetornoPagamento = True

            End If

        Catch ex As Exception
            ' Exceptions are shown and swallowed, so the caller sees False.
            MsgBox(ex.Message)
        End Try

        Return RetornoPagamento
    End Function

    ''' <summary>
    ''' Picks one of three paths. With no account code, or when no ledger entry is found, only the
    ''' current payable is reversed. A one-to-one ledger entry is deleted and then this payable is
    ''' reversed. A batch entry is deleted and then every payable linked to it is reversed and
    ''' unlinked.
    ''' </summary>
    Private Function CancelaPagamento() As Boolean
        Dim RetornoPagamento As Boolean
        Dim Retorno As String
        Dim Reclas As String = ""

        RetornoPagamento = False

        Try

            'VALIDA SE ESSE USUARIO TEM ACESSO PARA REALIZAR ESSA TAREFA
            If FuncoesDados.ComCLS.ChecaDireitoAcesso("ESTORNA PAGAMENTO DE CONTAS A PAGAR", Config.ConfigUsuarioCodigo, "", 0, 0, 0, 1) = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' Nao_Manipulavel is form state that blocks reversal for protected records before any
            ' prompt appears.
            If Nao_Manipulavel = True Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If txtNumeroControle.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione alguma conta para cancelar o pagamento !", 2, Config.paf_nome)
                Exit Function
            End If

            If chkPagamento.Checked = False Then
                FuncoesDados.MontaMsgBox("Essa conta ainda nao foi paga !", 2, Config.paf_nome)
                Exit Function
            End If

            Dim PossuiRelacionamento As Boolean = False

            ' An empty account code means no financial account paid this bill. After confirmation
            ' the GoTo reaches FINALIZACAO with PossuiRelacionamento False, which routes to
            ' SOMENTECONTASPAGAR and skips the explanation screen and the ledger deletion.
            If txtCodigoContaPagamento.Text = "" Then

                'CANCELA PAGAMENTO DE UMA CONTA SEM RELACIONAMENTO
                PossuiRelacionamento = False

                ' A result of 7 aborts the reversal; any other answer proceeds.
                If FuncoesDados.MontaMsgBox("Deseja cancelar o pagamento dessa conta ?", 5, Config.paf_nome) <> 7 Then
                    GoTo FINALIZACAO
                Else
                    RetornoPagamento = False
                    Exit Function
                End If

            Else

                If FuncoesDados.MontaMsgBox("Este documento foi pago com recursos de uma conta financeira, se cancelar o pagamento, o registro sera removido do livro caixa, continuar ?", 5, Config.paf_nome) = 7 Then
                    RetornoPagamento = False
                    Exit Function
                End If

            End If

            'VE SE TEM RELACIONAMENTO UM PARA UM
            'Caso nao encontre nestra pesquisa. significa que o pagamento pode ter sido efetuado com relacionamento de Nxn, ou onde o registro foi direto para o caixa sem movimetar a conta financeira
            If FuncoesDados.ComCLS.ContaPagarProcuraFinanceiro(Config.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, FuncoesDados.ComCLS.ConfigLoja, Config.TemWEB) = True Then

                ' A direct ledger entry links this payable to the account. Retorno1 gives its
                ' ledger control, which is passed to LivroCaixaDelete, and only this payable is
                ' reversed later.
                PossuiRelacionamento = False
                Retorno = FuncoesDados.ComCLS.Retorno1

            ElseIf FuncoesDados.ComCLS.ContaPagarProcuraRelacionamento(Config.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, FuncoesDados.ComCLS.ConfigLoja, Config.TemWEB) = True Then

                'ERA PAGO EM GRUPO, PRECISO CANCELAR O LANCAMENTO E TODOS OS RELACIONAMENTOS CRIADOS
                PossuiRelacionamento = True

                ' The payable was paid as part of a batch. Retorno holds the batch's ledger
                ' control, and the query below lists every payable tied to that entry for this
                ' account and store.
                Retorno = FuncoesDados.ComCLS.Retorno1

                Dim ConsRelacionamento As New DataSet

                ' Val followed by CLng turns the text fields into whole numbers, so non-numeric
                ' text becomes 0 and the numbers are placed into the SQL unquoted.
                ConsRelacionamento = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & CLng(Val(txtCodigoContaPagamento.Text)) & " AND [Controle Conta Financeira] = " & CLng(Val(Retorno)) & " AND Loja = " & FuncoesDados.ComCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", Config.TemWEB, True)

                ' Builds Reclas from the other payables in the batch, skipping nulls and the
                ' current one. For example, rows 10, 11 and 12 with the current record 11 give
                ' "10, 12, ".
                For i = 0 To ConsRelacionamento.Tables(0).Rows.Count - 1
                    If IsDBNull(ConsRelacionamento.Tables(0).Rows(i).Item("Controle Conta a Pagar")) = False Then
                        If FuncoesDados.C_dblCampo(txtNumeroControle.Text) <> FuncoesDados.C_dblCampo(ConsRelacionamento.Tables(0).Rows(i).Item("Controle Conta a Pagar")) Then
                            Reclas = Reclas + (ConsRelacionamento.Tables(0).Rows(i).Item("Controle Conta a Pagar") & ", ")
                        End If
                    End If
                Next

                ' Mid removes the trailing ", ": "10, 12, " (8 characters) becomes "10, 12".
                ' Math.Max keeps the length at 0 when Reclas is empty, so Mid returns an empty
                ' string.
                If FuncoesDados.MontaMsgBox("Este documento foi pago em lote, se cancelar, o pagamento das contas de controle " & Mid(Reclas, 1, Math.Max(Reclas.Length - 2, 0)) & " tambem serao cancelados, continuar ?", 5, Config.paf_nome) <> 7 Then
                Else
                    RetornoPagamento = False
                    Exit Function
                End If

            Else 'NAO ENCONTROU RELACIONAMENTO NENHUM
                ' Neither a direct nor a batch entry exists, so the ledger is left alone and the
                ' jump goes straight to reversing this payable. The explanation screen and
                ' LivroCaixaDelete are skipped.
                FuncoesDados.MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, Config.paf_nome)

                GoTo SOMENTECONTASPAGAR
            End If

            ' An explanation is required before a ledger entry is deleted; a False return aborts
            ' before anything is changed.
            If FuncoesDados.TelaExpliqueTwo() = False Then
                RetornoPagamento = False
                Exit Function
            End If

            ' Deletes the ledger entry identified by Retorno for this account and store, recording
            ' the user name and Now. It runs before any payable is reversed, so if it fails every
            ' payable stays paid.
            If FuncoesDados.ComCLS.LivroCaixaDelete(Config.ConexaoDados, Retorno, txtCodigoContaPagamento.Text, FuncoesDados.ComCLS.ConfigLoja, True, Config.ConfigUsuarioNome, Now, FuncoesDados.ComCLS.arzMotivoPadrao, False) = False Then
                RetornoPagamento = False
                Exit Function
            End If

FINALIZACAO:
            If PossuiRelacionamento = True Then

                ' The relationship query runs again because ConsRelacionamento belongs to the
                ' earlier branch. This result also includes the current payable, so every member
                ' of the batch, this one included, is reversed.
                Dim ConsRelacionamento2 As New DataSet

                ConsRelacionamento2 = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & CLng(Val(txtCodigoContaPagamento.Text)) & " AND [Controle Conta Financeira] = " & CLng(Val(Retorno)) & " AND Loja = " & FuncoesDados.ComCLS.ConfigLoja & " ORDER BY [Controle Conta a Pagar]", Config.TemWEB, True)

                For i = 0 To ConsRelacionamento2.Tables(0).Rows.Count - 1
                    If IsDBNull(ConsRelacionamento2.Tables(0).Rows(i).Item("Controle Conta a Pagar")) = False Then
                        ' PagamentoContaPagar with False and empty strings is the call used to
                        ' undo a payment. A failure on any row exits with the earlier rows already
                        ' reversed and unlinked.
                        If FuncoesDados.ComCLS.PagamentoContaPagar(Config.ConexaoDados, ConsRelacionamento2.Tables(0).Rows(i).Item("Controle Conta a Pagar"), FuncoesDados.ComCLS.ConfigLoja, False, "", "", Config.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) = False Then

                            RetornoPagamento = False
                            Exit Function
                        Else

                            'PAGAMENTO DESFEITO, ENTAO PRECISO RETIRAR O RELACIONAMENTO NAS DUAS PONTAS (Contas a pagar)
                            If FuncoesDados.ComCLS.RelacaoFinanceiraDelete(Config.ConexaoDados, txtCodigoContaPagamento.Text, Retorno, ConsRelacionamento2.Tables(0).Rows(i).Item("Controle Conta a Pagar"), FuncoesDados.ComCLS.ConfigLoja, Config.TemWEB) = False Then

                                RetornoPagamento = False
                                Exit Function
                            End If

                        End If
                    End If
                Next

            Else
' Reached from the one-to-one case, the empty-account-code case and the no-ledger-entry case;
' reverses only the current payable, using txtHistorico as the history text.
SOMENTECONTASPAGAR:
                If FuncoesDados.ComCLS.PagamentoContaPagar(Config.ConexaoDados, txtNumeroControle.Text, FuncoesDados.ComCLS.ConfigLoja, False, "", "", Config.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) = False Then

                    RetornoPagamento = False
                    Exit Function
                End If

            End If

            ' Same refresh as after a payment, so the form shows the record as unpaid again.
            If Config.TemWEB = True Then
                GridControl2.DataSource = Nothing
            Else
                If PreencheGrade() = False Then
                    RetornoPagamento = False
                    Exit Function
                End If
            End If

            SelecionaRegistro(txtNumeroControle.Text, False)

            RetornoPagamento = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return RetornoPagamento
    End Function

    ''' <summary>
    ''' Moves one row down by loading that row's record and then focusing it. The current position
    ''' is taken from the first selected row.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try

            'nao possui registro
            If GridView2.RowCount = 0 Then Exit Sub

            'Ja esta no registro final
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            ' For example, with RowCount 5 and selected row 4, the check above gives 4 + 1 = 5 and
            ' the method exits, so Row + 1 here always refers to an existing row.
            Row = GridView2.GetSelectedRows(0)
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "N Controle")

            'Valida se consegui pegar o codigo do produto
            If Codigo = "" Then Exit Sub

            SelecionaRegistro(Codigo, False)

            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro, moving one row up; row 0 is the lower limit.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try

            'nao possui registro
            If GridView2.RowCount = 0 Then Exit Sub

            'Ja esta no registro inicial
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "N Controle"), False)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the focused row handle rather than the selected rows, and ignores exceptions without
    ''' any message.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try

            Dim Codigo As String

            Row = GridView2.FocusedRowHandle

            Codigo = GridView2.GetRowCellDisplayText(Row, "N Controle")

            SelecionaRegistro(Codigo, False)

        Catch ex As Exception

        End Try
    End Sub
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            ' While EmGravando is True a click does not replace what is being edited in the form.
            If EmGravando = False Then
                SelecionaLinhaGrid()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In web mode only Enter loads the focused row. Otherwise arrow and page keys also load it,
    ''' because KeyUp fires after the grid has already moved its focus.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If EmGravando = False Then
                If Config.TemWEB = True Then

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

                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = (Keys.PageUp) Then

                        SelecionaLinhaGrid()

                        e.Handled = False

                    End If

                End If
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter acts as Tab on the frete and investimento checkboxes; setting Handled to True stops
    ''' the Enter key from being processed further.
    ''' </summary>
    Private Sub chkPagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkFrete.KeyPress, chkInvestimento.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CalendarioSelecionaContas_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs)
        Try
            ClickCalendarioContas()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' As written, the Try block is empty, so the function returns False.
    ''' </summary>
    Private Function ClickCalendarioContas() As Boolean
        Dim RetornoClick As Boolean = False
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return RetornoClick
    End Function
    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown
        Try

            ' Enter on an empty field, or F2, opens the chooser and then passes both plan fields
            ' to PlanoUmEdita; Backspace clears the whole field instead of one character.
            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then
                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "", True, "", "")
                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then
                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "", True, "", "")
                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Then
                txtPlanoContas1.Text = ""
                e.Handled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtPlanoContas2.Text = "" Then
                ' Every branch leaves Handled False, so the result of PlanoContasSelect only
                ' decides whether the method exits early.
                If FuncoesDados.PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then

                If FuncoesDados.PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If
                e.Handled = False

            ElseIf e.KeyCode = Keys.Back Then
                txtPlanoContas2.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub txtCredor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCredor.KeyDown

        Try
            ' Enter opens supplier selection only when the creditor field is empty; F2 always
            ' opens it, and Backspace gets no special handling.
            If e.KeyCode = Keys.Enter And txtCredor.Text = "" Then
                FornecedorSelect()

                e.Handled = False

            ElseIf e.KeyCode = Keys.F2 Then
                FornecedorSelect()
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtHistorico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHistorico.KeyDown
        Try

            ' With chkFrete checked, Enter moves on to txtCNPJ. Otherwise EmGravando decides
            ' between the insert routine and the save routine.
            If e.KeyCode = Keys.Enter Then
                If chkFrete.Checked Then
                    FuncoesDados.LimpaeFoco(txtCNPJ, False)
                    e.Handled = False
                Else
                    If EmGravando = True Then
                        BotaoInserir()
                        e.Handled = False
                    Else
                        BotaoGravar()
                        e.Handled = False
                    End If
                End If
            ElseIf e.KeyCode = Keys.F2 Then
                ' F2 collapses the Sintegra panel, opens the event form, and then moves the focus
                ' to txtCNPJ.
                OutlookPanelSintegra.Collapsed = True
                FuncoesDados.FrmEvento()
                FuncoesDados.LimpaeFoco(txtCNPJ, False)
                e.Handled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub txtValor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' The default value is written with a comma as the decimal separator, "0,00".
                FuncoesDados.PreencheComValorPadrao(txtValor, "0,00")
                e.Handled = False

            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Paint fires many times, but AberturaTela is cleared after the first paint, so the initial
    ''' focus is set only once. In web mode the quick-search box always gets the focus; otherwise it
    ''' gets the focus when the grid has rows, and txtCredor gets it when the grid is empty.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Try
            If Me.AberturaTela = True Then
                If Config.TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If Me.GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCredor.Focus()
                    End If
                End If
            End If


            Me.AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

End Class
