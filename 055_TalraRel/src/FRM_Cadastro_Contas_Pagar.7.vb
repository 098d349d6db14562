' Deletes the selected payable account, first undoing any payment recorded against it, and handles
' record navigation, closing the screen and the quick-search filter that reloads GridControl2.
' BotaoExcluir checks three guards: Nao_Manipulavel, an empty control number and the Excluir
' permission. It then decides whether the account was unpaid, paid through a financial account,
' paid in a batch listed in [Relacionamento Financeiro], or not found in the cash book. Batch
' deletions clear the payment of every other account in the batch and delete each relationship row
' before the account itself is deleted and the grid refreshed. FiltraGrade checks the search text
' against the mode chosen in cBoxPesquisa, whose change handler also reshapes the input fields.
' EmGravando blocks navigation and closing while an insert is in progress.
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only after ContasPagarDelete succeeds and the grid is refreshed. Every guard,
    ''' every "No" answer, every failed call and every exception returns False. Retornado stays
    ''' False unless the batch lookup succeeds, so the relationship cleanup after LIMPA runs only
    ''' for batch payments.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim Retornado1 As String
        Dim Retornado As Boolean
        Dim MotivoObrig As Boolean
        Dim ContasDadosDeletado As System.Data.DataSet
        Dim Rela As String
        Dim i As Integer
        Dim DadosDeletado As System.Data.DataSet
        Dim s As Integer 'controle
        ' Collects the other control numbers of a batch as "n, " pieces for the confirmation
        ' message. It starts empty so the trimming before the message also works when no other
        ' accounts are found.
        Dim Contas As String = ""
        Try
            ' Set first so that every early Exit Function and the Catch path report failure.
            BotaoExcluir = False
            If Nao_Manipulavel = True Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If txtNumeroControle.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado !", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Excluir = False Then
                MontaMsgBox("Acesso negado !", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            MotivoObrig = False
            'verifica se esta conta foi paga, se tiver sido, pergunta se deseja excluí-la
            'se sim, remove a mesma do livro caixa e recalcula o saldo do cc, se não, volta com o cancelar !
            If txtCodigoContaPagamento.Text = "" Then
                MotivoObrig = False
                ' With no payment account code the account is treated as unpaid. After
                ' confirmation and TelaExpliqueTwo it jumps to LIMPA, skipping the cash-book
                ' removal. Retornado is still False there, so only ContasPagarDelete runs.
                If MontaMsgBox("Deseja excluir a conta de Controle: " & txtNumeroControle.Text & " ?", 5, UsarCLS.paf_nome) = vbNo Then
                    BotaoExcluir = False
                    Exit Function
                End If
                ' A False result from TelaExpliqueTwo cancels the deletion before anything has
                ' been deleted.
                If TelaExpliqueTwo() = False Then
                    BotaoExcluir = False
                    Exit Function
                End If
                GoTo LIMPA

            Else
                ' A filled payment code means the account was paid, so deleting it also removes
                ' its cash-book entry. The user must accept that before any lookup is made.
                If MontaMsgBox("Este documento foi pago com recursos de uma conta financeira, se exclui-lo, o registro sera removido do livro caixa, continuar ?", 5, UsarCLS.paf_nome) = vbNo Then
                    BotaoExcluir = False
                    Exit Function
                End If
            End If


            'O SISTEMA VERIFICA DOIS TIPOS (0 E / OU 1)
            ' TIPO = 0 : Pagamento com recursos de uma conta Financeira
            ' TIPO = 1 : Pagamento em Lote
            'dos dois casos ha a possibilidade de ser um pagamento de 1 ou mais contas de controle.....

            If (UsarCLS.ContaPagarProcuraFinanceiro(UsarCLS.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB)) = True Then
                ' Type 0, a payment from a financial account: Retorno1 is read right after the
                ' successful lookup and later used as the financial control for LivroCaixaDelete.
                MotivoObrig = False
                Retornado1 = UsarCLS.Retorno1
            Else
                'Resolve o caso 1
                If (UsarCLS.ContaPagarProcuraRelacionamento(UsarCLS.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, UsarCLS.TemWEB)) = True Then
                    'Caso seja um pagamento em lote, eu devo alertar o usuario com os numero das contas que serao atingidas com o cancelamento deste docto 
                    Retornado = True   'tipo-1
                    ' Type 1, a batch payment: Retorno1 is the batch's financial control, used
                    ' below to list every payable account tied to the same payment code, control
                    ' and store.
                    Retornado1 = UsarCLS.Retorno1
                    ContasDadosDeletado = New System.Data.DataSet
                    Rela = "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE " & _
                    "[Codigo Conta Financeira] = " & crtNumero(txtCodigoContaPagamento.Text) & " AND " & _
                    "[Controle Conta Financeira] = " & crtNumero(Retornado1) & " AND Loja = " & crtNumero(UsarCLS.ConfigLoja) & " ORDER BY [Controle Conta a Pagar]"
                    ContasDadosDeletado = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Rela, UsarCLS.TemWEB)
                    For i = 0 To ContasDadosDeletado.Tables(0).Rows.Count - 1
                        If IsDBNull(ContasDadosDeletado.Tables(0).Rows(i)("Controle Conta a Pagar")) = False Then
                            ' Skips the account being deleted, so only the other affected accounts
                            ' are listed. Example: current 15, rows 12, 15, 18 give Contas = "12,
                            ' 18, ".
                            If C_dblCampo(txtNumeroControle.Text) <> C_dblCampo(ContasDadosDeletado.Tables(0).Rows(i)("Controle Conta a Pagar")) Then
                                Contas += ContasDadosDeletado.Tables(0).Rows(i)("Controle Conta a Pagar") & ", "
                            End If
                        End If
                    Next
                    ' Mid$ drops the trailing ", ": "12, 18, " has length 8, so the first 6
                    ' characters "12, 18" are shown. Math.Max keeps the length at 0 when Contas is
                    ' empty, that is, when the batch holds only this account.
                    If MontaMsgBox("Este documento foi pago em lote, se exclui-lo, o pagamento das contas de controle " & Mid$(Contas, 1, Math.Max(0, Contas.Length - 2)) & " serao cancelados, continuar ?", 5, UsarCLS.paf_nome) = vbNo Then
                        BotaoExcluir = False
                        Exit Function
                    End If
                Else
                    'Caso nao for nem tipo 0 ou 1
                    MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, UsarCLS.paf_nome)
                    ' Neither lookup matched, so the cash-book removal and TelaExpliqueTwo are
                    ' both skipped. Retornado stays False and only the account row itself is
                    ' deleted.
                    GoTo LIMPA
                End If
            End If
            ' Reached only for type 0 and type 1 payments, after the user has confirmed.
            If TelaExpliqueTwo() = False Then
                BotaoExcluir = False
                Exit Function
            End If
            ' The cash-book entry is removed before any payable account or relationship row is
            ' touched, so a failure here leaves those rows unchanged.
            If UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, Retornado1, txtCodigoContaPagamento.Text, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.arzMotivoPadrao) = False Then
                BotaoExcluir = False
                Exit Function
            End If

LIMPA:
            'Caso seja tipo 1, antes de cancelar preciso anular os RECEBIMENTOS de TODAS as contas do 
            'documento  no [Documentos Recebimentos]

            If Retornado = True Then
                ' Runs the same relationship query again instead of reusing ContasDadosDeletado.
                ' That dataset exists only when the batch branch ran, which is also the only case
                ' where Retornado is True.
                DadosDeletado = New System.Data.DataSet
                'verifica quais contas o codigo financeiro apaga
                Rela = "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE " & _
                "[Codigo Conta Financeira] = " & crtNumero(txtCodigoContaPagamento.Text) & " AND " & _
                "[Controle Conta Financeira] = " & crtNumero(Retornado1) & " AND Loja = " & crtNumero(UsarCLS.ConfigLoja) & " ORDER BY [Controle Conta a Pagar]"
                DadosDeletado = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Rela, UsarCLS.TemWEB)

                For s = 0 To DadosDeletado.Tables(0).Rows.Count - 1
                    If (IsDBNull(DadosDeletado.Tables(0).Rows(s)("Controle Conta a Pagar"))) = False Then
                        'anula todos menos o atual, será feito apos isso
                        If C_dblCampo(txtNumeroControle.Text) <> C_dblCampo(DadosDeletado.Tables(0).Rows(s)("Controle Conta a Pagar")) Then
                            ' Clears the payment of each other account in the batch, passing
                            ' txtHistorico.Text. The current account is left out because it is
                            ' deleted outright below.
                            If UsarCLS.PagamentoContaPagar(UsarCLS.ConexaoDados, DadosDeletado.Tables(0).Rows(s)("Controle Conta a Pagar"), UsarCLS.ConfigLoja, False, "", "", UsarCLS.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) = False Then
                                BotaoExcluir = False
                                Exit Function
                            End If
                        End If

                        ' Every non-null row, the current account included, has its relationship
                        ' row deleted. If a call fails partway, the changes from earlier rows and
                        ' the cash-book removal stay in place, because this code performs no
                        ' rollback.
                        If UsarCLS.RelacaoFinanceiraDelete(UsarCLS.ConexaoDados, txtCodigoContaPagamento.Text, Retornado1, DadosDeletado.Tables(0).Rows(s)("Controle Conta a Pagar"), UsarCLS.ConfigLoja, UsarCLS.TemWEB) = False Then
                            BotaoExcluir = False
                            Exit Function
                        End If
                    End If
                Next s
            End If

            'SE FOI CHEGANDO AQUI , SIGNIFICA QUE DEU TUDO CERTO E AGORA JA PODEMOS EXCLUIR 
            'O REGISTRO SELECIONADO...
            If (UsarCLS.ContasPagarDelete(UsarCLS.ConexaoDados, txtNumeroControle.Text, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, UsarCLS.arzMotivoPadrao) = False) Then
                BotaoExcluir = False
                Exit Function
            End If

            'FIM
            If (UsarCLS.TemWEB = True) Then
                ' In web mode the grid is emptied instead of reloaded, and frmCancel resets the
                ' screen.
                GridControl2.DataSource = Nothing
                Call frmCancel()
            Else
                ' In local mode the grid is reloaded. An empty result resets the screen; otherwise
                ' a neighbouring record is selected.
                If (PreencheGrade()) = False Then
                    BotaoExcluir = False
                    Exit Function
                End If
                If GridView2.RowCount = 0 Then
                    Call frmCancel()
                Else
                    ' Row still holds the handle of the deleted row. If that handle now lies past
                    ' the end, its display text is empty and the last row is used instead.
                    ' Example: 5 rows, Row = 4 deleted, 4 rows remain, so handle 4 is empty and
                    ' Row becomes 3.
                    Dim NumeroRegistro As Object = GridView2.GetRowCellDisplayText(Row, "N Controle")
                    If NumeroRegistro = "" Then

                        Row = Me.GridView2.RowCount - 1
                        NumeroRegistro = Me.GridView2.GetRowCellDisplayText(Row, "N Controle")
                        Me.GridView2.FocusedRowHandle = Row
                    End If
                    ' Loads the chosen record into the form.
                    Call SelecionaRegistro(NumeroRegistro, False)
                End If
            End If
            txtBuscaRapida.Focus()
            BotaoExcluir = True
        Catch ex As Exception
            ' Shows the error text. The function keeps the False set at the top.
            MsgBox(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Any exception from closing is silently ignored.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' While EmGravando is True the screen cannot be closed; otherwise the user must confirm.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If EmGravando = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = vbYes Then
                    Me.Close()
                End If
            Else
                Call MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Navigation is ignored while a new record is being entered.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If EmGravando = False Then
                Call AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same insert guard as the previous-record button.
    ''' </summary>
    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If EmGravando = False Then
                Call ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter filters here only when the second field is disabled, which means every mode except the
    ''' date range. In date mode filtering starts from the second field or from btFiltrar.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtBuscaRapida2.Enabled = False Then
                Call FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Pressing Enter with the second field empty copies the first field into it, or today's date
    ''' when both are empty, which makes a one-day range before filtering. If the second field
    ''' already holds text, Enter does nothing here.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtBuscaRapida2.Text = "" Then
                    If txtBuscaRapida.Text = "" Then txtBuscaRapida.Text = Now.ToShortDateString
                    txtBuscaRapida2.Text = txtBuscaRapida.Text
                    e.Handled = False
                    Call FiltraGrade()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears both search fields and reloads the full grid through PreencheGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            txtBuscaRapida2.Text = ""
            If (PreencheGrade()) = False Then Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Dim Condicao As String
        Dim Condicao2 As String
        Dim Filtro As String
        Try
            'SE FOR PESQUISA POR DATA DE EMISSAO FAZ RESTRIÇÃO PARA SO PERMITIR PESQUISA COM PERIODOS
            Select Case cBoxPesquisa.SelectedIndex
                ' Index 3 is the date range, where either date alone is enough.
                Case 3
                    If txtBuscaRapida.Text = "" And txtBuscaRapida2.Text = "" Then
                        MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        txtBuscaRapida2.Focus()
                        Exit Sub
                    End If
                ' Other modes need the first field. In web mode the text must also have at least 3
                ' characters, so "ab" is rejected.
                Case Else
                    If txtBuscaRapida.Text = "" Then
                        MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub
                    Else
                        If UsarCLS.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                            MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida.Focus()
                            Exit Sub
                        End If
                    End If
            End Select


            Condicao2 = ""
            Condicao = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2
                    ' Modes 0 and 2 call the numeric filter procedure, passing the combo's
                    ' caption, the search value as a number and the store.
                    Filtro = "Execute Contas_Pagar_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text) & "," & crtNumero(UsarCLS.ConfigLoja)
                    If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Filtro, UsarCLS.TemWEB) = False Then
                        Call MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                        Exit Sub
                    End If

                Case 1, 4, 5
                    ' Modes 1, 4 and 5 wrap the text in % wildcards, so it matches anywhere in the
                    ' field.
                    Filtro = "Execute Contas_Pagar_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%") & "," & crtNumero(UsarCLS.ConfigLoja)
                    If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Filtro, UsarCLS.TemWEB) = False Then
                        Call MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                        Exit Sub
                    End If
                Case 3
                    If txtBuscaRapida.Text <> "" Then
                        ' A date must parse and also be exactly 10 characters long, so a date
                        ' typed without leading zeros is rejected.
                        If IsDate(txtBuscaRapida.Text) = False Then
                            MsgBox("Data inicial inválida!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida.Focus()
                            Exit Sub
                        ElseIf Len(txtBuscaRapida.Text) <> 10 Then
                            MsgBox("Data inicial inválida!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida.Focus()
                            Exit Sub
                        End If
                    End If
                    If txtBuscaRapida2.Text <> "" Then
                        If IsDate(txtBuscaRapida2.Text) = False Then
                            MsgBox("Data final inválida!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida2.Focus()
                            Exit Sub
                        ElseIf Len(txtBuscaRapida2.Text) <> 10 Then
                            MsgBox("Data final inválida!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida2.Focus()
                            Exit Sub
                        End If
                    End If
                    If txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text <> "" Then
                        ' A range that ends before it starts is rejected before any query runs.
                        If DateValue(txtBuscaRapida2.Text) < DateValue(txtBuscaRapida.Text) Then
                            MsgBox("Período final menor que período inicial!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                            txtBuscaRapida2.Focus()
                            Exit Sub
                        End If
                    End If
                    ' Both dates give the range as typed. A single date is used as both bounds,
                    ' which gives a one-day range.
                    If txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text <> "" Then
                        Condicao = txtBuscaRapida.Text
                        Condicao2 = txtBuscaRapida2.Text
                    Else
                        If txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text = "" Then
                            Condicao = txtBuscaRapida.Text
                            Condicao2 = txtBuscaRapida.Text
                        End If
                        If txtBuscaRapida.Text = "" And txtBuscaRapida2.Text <> "" Then
                            Condicao = txtBuscaRapida2.Text
                            Condicao2 = txtBuscaRapida2.Text
                        End If
                    End If
                    ' The range and the store are passed to the due-date filter procedure.
                    Filtro = "Execute Contas_Pagar_Filtra_DataVencimento " & crtData(Condicao) & "," & crtData(Condicao2) & "," & crtNumero(UsarCLS.ConfigLoja)
                    If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Filtro, UsarCLS.TemWEB) = False Then
                        MsgBox("Erro ao carregar a lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                        Exit Sub
                    End If


            End Select
            ' The grid is already loaded, even when empty. This only tells the user and returns
            ' focus to the search field.
            If GridView2.RowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The filter button runs the same validation and query as pressing Enter.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears both fields and reshapes the input for the chosen mode. Mode 0 takes integers up to 8
    ''' characters, mode 2 text up to 8, and mode 3 dates up to 10 in a narrower box with the second
    ''' field enabled. Every other mode takes up to 50 characters. Enabling the second field also
    ''' changes which KeyDown handler runs the filter.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            txtBuscaRapida2.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 8
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Nao
                    txtBuscaRapida.Size = New Size(192, 21)
                    txtBuscaRapida2.Enabled = False
                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 8
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Nao
                    txtBuscaRapida.Size = New Size(192, 21)
                    txtBuscaRapida2.Enabled = False
                Case 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
                    txtBuscaRapida.MaxLength = 10
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
                    txtBuscaRapida.Size = New Size(80, 21)
                    txtBuscaRapida2.Enabled = True
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inicial
                    txtBuscaRapida.MaxLength = 50
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Nao
                    txtBuscaRapida.Size = New Size(192, 21)
                    txtBuscaRapida2.Enabled = False
            End Select
            Call LimpaeFoco(Me.txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Exceptions from the payment routine are silently ignored.
    ''' </summary>
    Private Sub PbMenuEfetuaPgto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuEfetuaPgto.Click
        Try
            Call EfetuaPgtoConta()
        Catch ex As Exception
        End Try
    End Sub
End Class
