' Runs a cash-book screen for one deposit account of the current store. PageLoad is the central
' routine: it clears the entry fields, fills the store and account combo boxes from stored
' procedures, shows the account's agency and number, computes the balance boxes and loads the
' entries grid. The chosen store lives in UsarCLS.ConfigLoja and the chosen account in
' cbNomeConta.SelectedValue, and every query is built from these two. The form-level Row remembers
' which grid row to refocus after a reload. IniciaGravacao and FinalizaGravacao bracket an insert:
' the first locks the store and account pickers and unlocks the entry fields, the second reverses
' that, reloads the grid and refocuses the row matching txtnControle.
Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Livro_Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The form closes only when PageLoad returns False, which happens when the grid load
            ' fails or an exception is caught; the other early exits return True and leave the
            ' form open.
            If PageLoad(False, False) = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' MudaLoja=True means the store changed, so ConfigLoja is refreshed and accounts are
    ''' refetched; MudaConta=True means only the account changed, so the account list is kept; both
    ''' False is the first load.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean, ByVal MudaConta As Boolean) As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "PageLoad"
        Try

            'Limpa Tela
            LimpaTxtTela()

            ' One-time setup that runs only on the first load, not on store or account changes.
            If MudaLoja = False And MudaConta = False Then
                'carrega combobox colunas
                UsarCLS.FormularioProgramaErro = "Livro Caixa"
                UsarCLS.ExeProgramaErro = "SelleRio Office"

                cBoxPesquisa.SelectedIndex = 0
                CriterioBuscaTroca()

                ' The short date string converts back to a date, so both search dates start at
                ' today with no time part.
                txtDataBusca1.DateTime = Now.ToShortDateString
                txtDataBusca2.DateTime = Now.ToShortDateString

                If Licenca_Multilojas = False Then
                    GBoxLoja.Visible = False
                Else
                    ' Store selection is only offered under a multi-store licence; otherwise the
                    ' combo box is hidden and ConfigLoja keeps its existing value.
                    If PreencheComboBox(cbLoja, "Execute Livro_Caixa_Seleciona_Lojas ", "Nome Loja", "Código Loja") = False Then
                        blnRetorno = True
                        Exit Try
                    End If

                    If VerificaLojaSelecionada(cbLoja) = False Then
                        blnRetorno = True
                        Exit Try
                    End If
                End If
            End If

            If MudaLoja = True Then
                ' Must run before the account list is refilled, because that query is filtered by
                ' ConfigLoja.
                UsarCLS.ConfigLoja = CStr(cbLoja.SelectedValue)
            End If

            VariavelGravacao = False

            If MudaConta = False Then
                ' The account list depends on the store, so it is refetched on first load and on
                ' store changes but not on account changes.
                If PreencheComboBox(cbNomeConta, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), "Nome Conta", "Código Conta") = False Then
                    blnRetorno = True
                    Exit Try
                End If
            End If

            'seleciona o primeiro ítem
            If MudaConta = False And cbNomeConta.Items.Count > 0 Then
                ' The first account is selected and its agency loaded only when the list was just
                ' refilled and is not empty.
                cbNomeConta.SelectedIndex = 0
                CarregaAgenciaConta()
            End If

            'Atualiza o saldo atual
            If AtualizaSaldo() = False Then
                blnRetorno = True
                Exit Try
            End If

            ' With TemWEB set, the routine returns True before loading the grid, so no entries are
            ' shown.
            If UsarCLS.TemWEB = False Then
                btRestaurar.Visible = True
            Else
                blnRetorno = True
                Exit Try
            End If

            If ModoCarregamentoGrade() = False Then
                blnRetorno = False
                Exit Try
            End If

            If GridView2.RowCount <> 0 Then
                ' Row keeps the first selected row; its Controle value loads that entry into the
                ' detail fields, and ModoCarregamentoGrade later reuses Row to restore focus.
                Row = GridView2.GetSelectedRows()(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Controle"), False)
            End If

            blnRetorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return blnRetorno
    End Function
    Private Sub chkTransferencia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkCompensado.KeyPress, chkTransferencia.KeyPress, cbNomeConta.KeyPress
        Try

            ' Enter (character 13) is turned into Tab so the user can move between these controls
            ' with the Enter key.
            If e.KeyChar = CType(ChrW(13), Char) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try
    End Sub
    Private Function CarregaAgenciaConta() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "CarregaAgenciaConta"
        Dim strSelecione As String

        Try
            ' Arguments are passed positionally as account code, then store code, both passed
            ' through Formata_Numerico_Dados.
            strSelecione = "Execute Seleciona_Agencia_Conta " & Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
                            Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            If UsarCLS.ProcuraCampoBD("Agencia", "Conta Corrente", UsarCLS.ConexaoDados, strSelecione, UsarCLS.TemWEB) = False Then
                blnRetorno = False
                Exit Try
            End If

            ' Retorno1 and Retorno2 hold the two fields named in the ProcuraCampoBD call, in the
            ' same order.
            txtAgencia.Text = UsarCLS.Retorno1
            txtContaCorrente.Text = UsarCLS.Retorno2

            blnRetorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return blnRetorno
    End Function

    Private Function ModoCarregamentoGrade() As Boolean
        Dim blnRetorno As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Dim strSelecione As String

        Try
            ' A non-empty quick-search box replaces the database reload with FiltraGrade, and the
            ' result counts as success whatever the filter finds.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                blnRetorno = True
                Exit Try
            End If

            strSelecione = "Execute Livro_Caixa_Carrega_Grade " & Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
                            Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl1, strSelecione, UsarCLS.TemWEB) = False Then
                blnRetorno = False
                Exit Try
            End If
            blnRetorno = True

            ' An empty grid sends focus to the search box; otherwise Row is refocused, and the
            ' inner Try absorbs a Row that no longer fits the reloaded data.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Try
            Else
                GridControl1.Focus()
                Try
                    GridView2.FocusedRowHandle = Row
                Catch ex As Exception

                End Try
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return blnRetorno
    End Function
    Private Function AtualizaSaldo() As Boolean
        Dim blnRetorno As Boolean = False

        UsarCLS.RotinaErro = "AtualizaSaldo"
        Try

            ' Retorno1 to Retorno4 map in order to Saldo Atual, Limite, Entradas Abertas and
            ' Saidas Abertas.
            If UsarCLS.ProcuraCampoBD5("Saldo Atual", "Limite", "Entradas Abertas", "Saidas Abertas", "Saldo", UsarCLS.ConexaoDados, "Execute Livro_Caixa_Seleciona_Saldo_Limite_Entrada_Saida " & _
                                       Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
                                       Formata_Numerico_Dados(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                blnRetorno = False
                Exit Try
            End If

            'Atuliza Saldo Atual
            txtSaldoAtual.Text = FormataPreco(CDblMister(UsarCLS.Retorno1))

            ' Red marks a negative balance and blue a zero or positive one; the same rule colours
            ' the balance-plus-limit box.
            If CDblMister(txtSaldoAtual.Text) < 0 Then
                txtSaldoAtual.BackColor = Color.Red
            Else
                txtSaldoAtual.BackColor = Color.MediumBlue
            End If

            txtLimite.Text = FormataPreco(CDblMister(UsarCLS.Retorno2))
            ' Worked from the formatted boxes, e.g. balance -150.00 with limit 500.00 gives
            ' 350.00, shown in blue.
            txtSaldo_Limite.Text = FormataPreco(CDblMister(txtSaldoAtual.Text) + CDblMister(txtLimite.Text))

            If CDblMister(txtSaldo_Limite.Text) < 0 Then
                txtSaldo_Limite.BackColor = Color.Red
            Else
                txtSaldo_Limite.BackColor = Color.MediumBlue
            End If

            txtEntradasAberto.Text = FormataPreco(CDblMister(UsarCLS.Retorno3))
            txtSaidasAberto.Text = FormataPreco(CDblMister(UsarCLS.Retorno4))

            ' Open entries are subtracted and open exits added back, e.g. 100 + 500 - 200 + 50 =
            ' 450 for balance 100, limit 500, open entries 200 and open exits 50.
            txtSaldo_Limite_Entadas_Saidas.Text = FormataPreco(CDblMister(txtSaldoAtual.Text) + CDblMister(txtLimite.Text) - CDblMister(txtEntradasAberto.Text) + CDblMister(txtSaidasAberto.Text))

            blnRetorno = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return blnRetorno
    End Function
    ''' <summary>
    ''' Resets both the basic and the extra entry fields; dates go to today and the two amounts to
    ''' zero with two decimals, and any exception is swallowed.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            'Cadastro Básico
            txtnControle.Text = ""
            chkCompensado.Checked = False
            chkTransferencia.Checked = False
            txtDataLancamento.DateTime = Now.ToShortDateString
            txtDataEmissao.DateTime = Now.ToShortDateString
            txtEntrada.Text = FormatNumber(0, 2)
            txtSaida.Text = FormatNumber(0, 2)
            txtPlanoContas1.Text = ""
            txtPlanoContas2.Text = ""
            txtFornecedor_Credor.Text = ""
            txtHistorico1.Text = ""
            txtHistorico2.Text = ""
            txtHistorico3.Text = ""
            txtCheque.Text = ""
            txtDocumento.Text = ""
            txtCodigoBarras.Text = ""
            txtValorOriginal.Text = ""
            'Cadastro Extra 
            txtControlePagamento.Text = ""
            txtControleRecebimento.Text = ""
            txtDataEmissaoNovo.DateTime = Now.ToShortDateString

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Puts the toolbar into insert mode: the New button becomes the save action, Cancel gets F8,
    ''' and Save and Delete are disabled with no shortcuts.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F8
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Restores browse mode, the reverse of DesabilitaBotoesToolBar: Cancel is off, Save gets F5
    ''' and Delete gets F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
        End Try
    End Function
    Private Sub IniciaGravacao()
        Try

            ' Without the Inserir permission, the user sees a denial message and nothing changes.
            If Inserir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' VariavelGravacao marks insert mode; PageLoad and FinalizaGravacao set it back to
            ' False.
            VariavelGravacao = True
            DesabilitaBotoesToolBar()

            LimpaTxtTela()
            ' Store and account are frozen so the new entry stays tied to the balances and grid
            ' already shown.
            cbNomeConta.Enabled = False
            cbLoja.Enabled = False

            txtDataLancamento.Properties.Enabled = True

            chkTransferencia.Enabled = True
            chkCompensado.Enabled = True

            txtEntrada.ReadOnly = False
            txtSaida.ReadOnly = False
            txtValorOriginal.ReadOnly = False

            ' Pending UI messages are processed first so the enabled state is applied before focus
            ' moves.
            Application.DoEvents()

            txtDataLancamento.Focus()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reverses IniciaGravacao in the opposite order: fields are locked, pickers and toolbar are
    ''' restored, and then the grid is reloaded.
    ''' </summary>
    Private Sub FinalizaGravacao()
        UsarCLS.RotinaErro = "FinalizaGravacao1"
        Dim i As Integer
        Try

            txtDataLancamento.Properties.Enabled = False

            chkTransferencia.Enabled = False
            chkCompensado.Enabled = False

            cbNomeConta.Enabled = True
            cbLoja.Enabled = True

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            ' Called with an empty key and True, SelecionaRegistro refreshes the detail fields
            ' before the grid reload below.
            SelecionaRegistro("", True)

            If UsarCLS.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If

                If GridView2.RowCount <> 0 Then
                    ' Scans the rows linearly and focuses the first one whose Controle matches
                    ' txtnControle; if none matches, focus stays where ModoCarregamentoGrade put
                    ' it.
                    For i = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Controle") = txtnControle.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

                txtBuscaRapida.Focus()

            Else
                ' In web mode the grid is emptied instead of reloaded.
                LimpaGridControl(GridControl1)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
End Class
