' Deletes an accounts-payable record, closes the screen, and filters the record grid by a chosen
' search field. BotaoExcluir runs its guards, then picks a route from the payment-account code:
' with no code it deletes only the payable; with a code it finds the cash-book entry directly or
' through a batch relationship. It removes that entry and, for a batch, processes every related
' payable before deleting the record. It then reloads the grid and reselects a row through the
' form-level Row field. cBoxPesquisa_SelectedIndexChanged configures the two search boxes for the
' selected index, and FiltraGrade and both KeyDown handlers rely on that setup, especially on
' whether txtBuscaRapida2 is enabled.
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Botões Ação"

    ''' <summary>
    ''' Returns True only after ContasPagarDelete and the grid refresh both succeed. Any refusal,
    ''' "No" answer or failed step returns False. Because the result starts as False and is set True
    ''' only at the end, an exception also returns False after its message is shown.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim BolContaImportada As Boolean
        Dim StrRetorno As String
        ' Starts empty because it is built with += and trimmed with Mid later. Unassigned, it
        ' would start as Nothing.
        Dim StrRetorno2 As String = ""
        BotaoExcluir = False
        Try
            ' Records flagged Nao_Manipulavel are refused before anything else, even before
            ' checking that a record is loaded.
            If Nao_Manipulavel = True Then
                MsgBox("Este registro não pode ser não pode ser manipulado !", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If
            ' A loaded record, meaning a non-empty control number, and the Excluir permission are
            ' both required before any prompt appears.
            If txtNumeroControle.Text = "" Then : MontaMsgBox("Nenhum registro selecionado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function : End If
            If Not Excluir Then : MontaMsgBox("Acesso negado !", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Function : End If
            BolContaImportada = False
            ' With no payment-account code, there is no cash-book entry to look up. After
            ' confirmation and TelaExpliqueTwo the code jumps to Expliquei with BolContaImportada
            ' False, so the batch loop is skipped and only ContasPagarDelete runs.
            If txtCodigoContaPagamento.Text = "" Then
                BolContaImportada = False
                If MontaMsgBox("Deseja excluir a conta de Controle: " & txtNumeroControle.Text & " ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then : BotaoExcluir = False : Exit Function : End If
                If Not TelaExpliqueTwo() Then : BotaoExcluir = False : Exit Function : End If
                GoTo Expliquei
            Else
                If MontaMsgBox("Este documento foi pago com recursos de uma conta financeira, se exclui-lo, o registro sera removido do livro caixa, continuar ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then : BotaoExcluir = False : Exit Function : End If
                ' The direct cash-book lookup is tried first. ComCLS.Retorno1 then holds the
                ' cash-book control number that LivroCaixaDelete needs. Only if this fails is the
                ' batch relationship searched.
                If ComCLS.ContaPagarProcuraFinanceiro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                    BolContaImportada = False
                    StrRetorno = ComCLS.Retorno1
                ElseIf ComCLS.ContaPagarProcuraRelacionamento(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtNumeroControle.Text, txtCodigoContaPagamento.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then
                    ' The entry was found only through [Relacionamento Financeiro], so the payment
                    ' covered several payables. BolContaImportada makes the code after Expliquei
                    ' process each of them.
                    BolContaImportada = True
                    StrRetorno = ComCLS.Retorno1
                    Dim DtsRelacionamento As New DataSet, n As Integer
                    ' Lists every payable tied to the same financial account, cash-book control
                    ' and store. Here it only builds the warning text naming the other control
                    ' numbers.
                    DtsRelacionamento = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & Val(txtCodigoContaPagamento.Text) & " AND [Controle Conta Financeira] = " & Val(StrRetorno) & " AND Loja = " & Val(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Controle Conta a Pagar]", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
                    For n = 0 To DtsRelacionamento.Tables(0).Rows.Count - 1
                        If IsDBNull(DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar")) Then Continue For
                        ' The current record is left out of the list because the warning is about
                        ' the other payables in the batch.
                        If C_dblCampo(txtNumeroControle.Text) <> C_dblCampo(DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar")) Then
                            StrRetorno2 += DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar") & ", "
                        End If
                    Next
                    ' Mid drops the trailing ", ". For example, "15, 18, " is 8 characters long,
                    ' so Mid(…, 1, 6) gives "15, 18". Math.Max stops the length from going
                    ' negative when no other payable was found, which gives an empty list.
                    If MontaMsgBox("Este documento foi pago em lote, se exclui-lo, o pagamento das contas de controle " & Mid(StrRetorno2, 1, Math.Max(0, StrRetorno2.Length - 2)) & " serao cancelados, continuar ?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbNo Then : BotaoExcluir = False : Exit Function : End If
                Else
                    ' Neither lookup found a cash-book entry. The user is warned, and the code
                    ' jumps to ApCadastro, which skips TelaExpliqueTwo, the cash-book deletion and
                    ' any relationship cleanup.
                    Call MontaMsgBox("Registro nao encontrado no livro caixa, o saldo nao sera recalculado !", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    GoTo ApCadastro
                End If
            End If
            ' Both found routes reach this point. The explanation screen must be accepted before
            ' LivroCaixaDelete runs. If either fails, the function returns before the payable is
            ' touched.
            If Not TelaExpliqueTwo() Then : BotaoExcluir = False : Exit Function : End If
            ' StrRetorno is the cash-book control number taken from Retorno1 by whichever lookup
            ' succeeded.
            If Not ComCLS.LivroCaixaDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, StrRetorno, txtCodigoContaPagamento.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, True, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, Now, ComCLS.arzMotivoPadrao, False) Then : BotaoExcluir = False : Exit Function : End If
' Reached by the jump from the no-code route, where BolContaImportada is False, or by falling
' through after the cash-book entry is deleted.
Expliquei:
            If BolContaImportada = True Then
                Dim DtsRelacionamento As New DataSet, n As Integer
                ' The relationship query runs again after the cash-book deletion so each related
                ' payable can be processed here.
                DtsRelacionamento = ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "SELECT [Controle Conta a Pagar] FROM [Relacionamento Financeiro] WHERE [Codigo Conta Financeira] = " & Val(txtCodigoContaPagamento.Text) & " AND [Controle Conta Financeira] = " & Val(StrRetorno) & " AND Loja = " & Val(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja) & " ORDER BY [Controle Conta a Pagar]", ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
                For n = 0 To DtsRelacionamento.Tables(0).Rows.Count - 1
                    If Not IsDBNull(DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar")) Then
                        If C_dblCampo(txtNumeroControle.Text) <> C_dblCampo(DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar")) Then
                            ' The warning told the user these other payments would be cancelled.
                            ' This PagamentoContaPagar call, with False and empty payment fields,
                            ' is the step applied to each payable other than the one being
                            ' deleted.
                            If Not ComCLS.PagamentoContaPagar(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar"), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False, "", "", ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, txtHistorico.Text, "", "", "", False) Then : BotaoExcluir = False : Exit Function : End If
                        End If
                        ' The relationship row is deleted for every listed payable, including the
                        ' current one. A failure returns False immediately, and rows already
                        ' handled in earlier iterations stay processed.
                        If Not ComCLS.RelacaoFinanceiraDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtCodigoContaPagamento.Text, StrRetorno, DtsRelacionamento.Tables(0).Rows(n).Item("Controle Conta a Pagar"), ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then : BotaoExcluir = False : Exit Function : End If
                    End If
                Next
            End If
' Every route that gets past the guards ends here, including the "not found in cash book" route.
ApCadastro:
            ' Deletes the payable itself, passing the user name, the current time and
            ' ComCLS.arzMotivoPadrao.
            If Not ComCLS.ContasPagarDelete(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, txtNumeroControle.Text, ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, True, ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, Now, ComCLS.arzMotivoPadrao) Then : BotaoExcluir = False : Exit Function : End If
            'Atualiza Grade
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then
                ' In web mode the grid is cleared and the form is cancelled instead of reloading
                ' the full list.
                GridControl2.DataSource = Nothing
                Call frmCancel()
            Else
                ' A failed reload returns False even though the record has already been deleted.
                If PreencheGrade() = False Then : BotaoExcluir = False : Exit Function : End If
                If GridView2.RowCount = 0 Then
                    Call frmCancel()
                Else
                    ' Row keeps the row position used before the delete. If the text at that
                    ' position is now empty, as it can be when the deleted record was the last
                    ' one, focus moves to the new last row. That row's control number is then
                    ' selected.
                    Dim RowCtrl As Object : RowCtrl = GridView2.GetRowCellDisplayText(Row, "N Controle")
                    If RowCtrl = "" Then
                        Row = GridView2.RowCount - 1 : RowCtrl = GridView2.GetRowCellDisplayText(Row, "N Controle")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(RowCtrl, False)
                End If
            End If
            txtBuscaRapida.Focus()
            BotaoExcluir = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' EmGravando blocks closing while an insert is in progress. Otherwise the user must confirm
    ''' before the form closes.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If EmGravando = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = vbYes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Enter filters from the first box only when the second box is disabled, which means the
    ''' search is not by date. In date mode the second box's handler starts the search.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter And txtBuscaRapida2.Enabled = False Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in an empty second box fills it from the first box, using today's date if the first
    ''' box is also empty. FiltraGrade then searches a single day. If the second box already has
    ''' text, Enter does nothing here.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtBuscaRapida2.Text = "" Then
                    If txtBuscaRapida.Text = "" Then
                        txtBuscaRapida.Text = Now.ToShortDateString
                    End If
                    txtBuscaRapida2.Text = txtBuscaRapida.Text
                    e.Handled = False
                    FiltraGrade()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears both search boxes and reloads the unfiltered grid through PreencheGrade.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            txtBuscaRapida2.Text = ""
            If PreencheGrade() = False Then : Exit Sub : End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds one of three stored-procedure calls from cBoxPesquisa.SelectedIndex and loads the
    ''' result into GridControl2. Index 3 accepts either box filled. Every other index needs the
    ''' first box, and web mode also needs at least three characters there.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            Dim strInStruCAO As String
            Dim MtrSelect As Integer
            Dim Dta_Busca, Dta_Busca_Ate As String
            MtrSelect = cBoxPesquisa.SelectedIndex
            If MtrSelect = 3 Then
                If txtBuscaRapida.Text = "" And txtBuscaRapida2.Text = "" Then
                    MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    txtBuscaRapida2.Focus() : Exit Sub
                End If
            Else
                If txtBuscaRapida.Text = "" Then
                    MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    txtBuscaRapida.Focus() : Exit Sub
                End If
                If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                    MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    txtBuscaRapida.Focus() : Exit Sub
                End If
            End If
            Dta_Busca = "" : Dta_Busca_Ate = ""
            ' 1, 4 and 5 are text searches, 0 and 2 are numeric searches, and 3 is a due-date
            ' range. The combo text is passed as the first procedure argument. An index outside
            ' these cases runs no query but still reaches the row-count check.
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 4, 5
                    ' Wraps the text in % on both sides, so typing "abc" sends "%abc%" and matches
                    ' that text anywhere in the field.
                    strInStruCAO = "Execute Contas_Pagar_Filtra_Grade_Texto " & crtTexto(cBoxPesquisa.Text) & "," & crtTexto("%" & txtBuscaRapida.Text & "%") & "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                    If CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, strInStruCAO, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                        MontaMsgBox("Erro ao carregar os dados da lista!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Sub
                    End If
                Case 0, 2
                    ' crtNumero converts the first box's text, which index 0 formats as an integer
                    ' and index 2 as a value.
                    strInStruCAO = "Execute Contas_Pagar_Filtra_Grade_Numerico " & crtTexto(cBoxPesquisa.Text) & "," & crtNumero(txtBuscaRapida.Text) & "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                    If CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, strInStruCAO, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                        MontaMsgBox("Erro ao carregar os dados da lista!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Sub
                    End If
                Case 3
                    If txtBuscaRapida.Text <> "" Then
                        If IsDate(txtBuscaRapida.Text) = False Then
                            MsgBox("Data inicial inválida!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            txtBuscaRapida.Focus() : Exit Sub
                        Else
                            ' IsDate alone accepts shorter date spellings, so the text must also
                            ' be exactly ten characters long.
                            If Len(txtBuscaRapida.Text) <> 10 Then
                                MsgBox("Data inicial inválida!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                                txtBuscaRapida.Focus() : Exit Sub
                            End If
                        End If
                    End If
                    If txtBuscaRapida2.Text <> "" Then
                        If IsDate(txtBuscaRapida2.Text) = False Then
                            MsgBox("Data final inválida!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                            txtBuscaRapida2.Focus() : Exit Sub
                        Else
                            If Len(txtBuscaRapida2.Text) <> 10 Then
                                MsgBox("Data final inválida!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                                txtBuscaRapida2.Focus() : Exit Sub
                            End If
                        End If
                    End If
                    If txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text <> "" Then
                        ' Runs only when both dates are present, and rejects a range whose end
                        ' comes before its start.
                        If DateValue(txtBuscaRapida2.Text) < DateValue(txtBuscaRapida.Text) Then
                            MsgBox("Período final menor que período inicial!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : txtBuscaRapida2.Focus() : Exit Sub
                        End If
                    End If
                    ' A one-sided range becomes a single day. With only the start filled, both
                    ' bounds are the start. With only the end filled, both bounds are the end.
                    If txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text <> "" Then
                        Dta_Busca = txtBuscaRapida.Text
                        Dta_Busca_Ate = txtBuscaRapida2.Text
                    ElseIf txtBuscaRapida.Text <> "" And txtBuscaRapida2.Text = "" Then
                        Dta_Busca = txtBuscaRapida.Text
                        Dta_Busca_Ate = txtBuscaRapida.Text
                    ElseIf txtBuscaRapida.Text = "" And txtBuscaRapida2.Text <> "" Then
                        Dta_Busca = txtBuscaRapida2.Text
                        Dta_Busca_Ate = txtBuscaRapida2.Text
                    End If
                    strInStruCAO = "Execute Contas_Pagar_Filtra_DataVencimento " & crtData(Dta_Busca) & "," & crtData(Dta_Busca_Ate) & "," & crtNumero(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
                    If CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, GridControl2, strInStruCAO, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                        MsgBox("Erro ao carregar a lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : Exit Sub
                    End If
            End Select
            ' An empty result shows a message and returns focus to the first box, leaving the
            ' empty grid on screen.
            If GridView2.RowCount = 0 Then : MontaMsgBox("Nenhum registro encontrado!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome) : txtBuscaRapida.Focus() : Exit Sub : End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' Exceptions from the filter are swallowed here, though FiltraGrade already reports its
        ' own.
        Try : Call FiltraGrade() : Catch ex As Exception : End Try
    End Sub

    ''' <summary>
    ''' Clears both boxes whenever the search field changes, then sets the first box's format,
    ''' maximum length, EnterTab and width. Only index 3, the date search, enables the second box,
    ''' and the KeyDown handlers test that state.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = "" : txtBuscaRapida2.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 8
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
                    txtBuscaRapida.Size = New System.Drawing.Size(192, 21)
                    txtBuscaRapida2.Enabled = False
                Case 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Valor
                    txtBuscaRapida.MaxLength = 8
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
                    txtBuscaRapida.Size = New System.Drawing.Size(192, 21)
                    txtBuscaRapida2.Enabled = False
                Case 3
                    ' Date mode limits input to ten characters, matching the length check in
                    ' FiltraGrade, and narrows the box so the second date box fits beside it.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Data
                    txtBuscaRapida.MaxLength = 10
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Não
                    txtBuscaRapida.Size = New System.Drawing.Size(80, 21)
                    txtBuscaRapida2.Enabled = True
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                    txtBuscaRapida.EnterTab = Controles.TextoNumerico.SimNao.Sim
                    txtBuscaRapida.Size = New System.Drawing.Size(192, 21)
                    txtBuscaRapida2.Enabled = False
            End Select
            ' LimpaeFoco is applied to the first search box after it has been reconfigured.
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub
End Class
