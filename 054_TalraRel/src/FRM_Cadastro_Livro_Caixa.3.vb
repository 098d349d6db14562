' Drives the cash book form: on load it clears the entry fields, sets up quick search and the date
' range, fills the store combo when the multi-store licence is on, then fills the account combo,
' and shows the agency, account number, balance totals and ledger grid for the selected account
' and store. Every database query is built from cbNomeConta.SelectedValue and
' CodigoLojaSelecionada, so both must be set before CarregaAgenciaConta, AtualizaSaldo or
' ModoCarregamentoGrade run. IniciaGravacao and FinalizaGravacao switch between browsing and
' entering a new record by flipping VariavelGravacao, the toolbar state and which controls are
' editable. Me.Row carries the grid row handle between loading and refocusing.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Registers the skin assembly first, then runs the full load. A False result from PageLoad
    ''' closes the form. Exceptions inside PageLoad are caught there with the result still False, so
    ''' an error during loading also closes the form.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        Try
            If Not PageLoad(False, False) Then
                Me.Close()
                Exit Try
            End If

        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Serves both the first load (both flags False) and later reloads after a store or account
    ''' change. Either flag skips the one-time setup of cockpit names, search criterion, date range
    ''' and store combo. The result stays False only when an exception is caught or the grid load
    ''' fails.
    ''' </summary>
    Private Function PageLoad(ByVal MudaLoja As Boolean, ByVal MudaConta As Boolean) As Boolean
        PageLoad = False

        Try
            ' LIMPA TODOS OS CAMPOS E CONTROLES DA TELA.
            LimpaTxtTela()

            ' SE FOR TROCA DE LOJAS OU TROCA DE CADASTROS, NÃO DEIXA CONTINUAR OU CARREGAR TODOS OS LÇ¥GICOS DO FORMULÇ–RIO.

            If MudaLoja Or MudaConta Then
            Else

                'Cockpit
                ClasseFuncoesGerais.FormularioProgramaErro = "Livro Caixa"
                ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Office"

                ' Busca Rápida
                cBoxPesquisa.SelectedIndex = 0 ' TXT DA DESCRICAO
                Call CriterioBuscaTroca()

                ' Assigning the short date string to DateTime drops the time of day, so both ends
                ' of the search range start as today at midnight.
                Me.txtDataBusca1.DateTime = Now.ToShortDateString
                Me.txtDataBusca2.DateTime = Now.ToShortDateString

                ' Without the multi-store licence the store box is hidden and
                ' CodigoLojaSelecionada is used as already set. With the licence, the store list
                ' is loaded and a selection checked before any account query runs.
                If Not Licenca_Multilojas Then
                    Me.GBoxLoja.Visible = False
                Else
                    If Not PreencheComboBox(cbLoja, "Execute Livro_Caixa_Seleciona_Lojas ", "Nome Loja", "Código Loja") Then
                        PageLoad = True
                        Exit Try
                    End If
                    If Not VerificaLojaSelecionada(cbLoja) Then
                        PageLoad = True
                        Exit Try
                    End If
                End If
            End If

            If MudaLoja = True Then
                ' On a store change the new combo value replaces the store code that the account,
                ' balance and grid queries below are built from.
                CodigoLojaSelecionada = cbLoja.SelectedValue
            End If

            VariavelGravacao = False
            ' Carrega Combo de contas
            If Not MudaConta = True Then
                ' On an account change the list is kept as it is, so the user's new selection
                ' survives. Otherwise the list is rebuilt for the current store.
                If Not PreencheComboBox(cbNomeConta, "Execute " & "Seleciona_Contas_Deposito " & Formata_Numerico_Dados(CodigoLojaSelecionada), "Nome Conta", "Código Conta") Then
                    PageLoad = True
                    Exit Try
                End If
            End If

            ' Seleciona a primeira conta
            If MudaConta = False And cbNomeConta.Items.Count > 0 Then
                ' Only a fresh load or a store change forces the first account. Agency and account
                ' number are then fetched for it, so the header matches the balances loaded next.
                cbNomeConta.SelectedIndex = 0
                CarregaAgenciaConta()
            End If

            ' Totalizadores da Conta
            If Not AtualizaSaldo() Then
                PageLoad = True
                Exit Try
            End If

            ' Quando tiver no WEB, não carrega a grade
            If Config.TemWEB Then
                ' In web mode the method ends here after the balances, leaving the grid unloaded
                ' and btRestaurar untouched.
                PageLoad = True
                Exit Try
            End If

            btRestaurar.Visible = True

            'Carrega a GridView 
            If Not ModoCarregamentoGrade() Then
                PageLoad = False
                Exit Try
            End If

            ' With rows present, the first selected row handle is kept in Me.Row and its Controle
            ' value is passed to SelecionaRegistro to show that entry. With an empty grid nothing
            ' is selected.
            If Not Me.GridView2.RowCount = 0 Then
                Me.Row = Me.GridView2.GetSelectedRows()(0)
                SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(Me.Row, "Controle"), False)
            End If

            PageLoad = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Shared by both checkboxes and the account combo: Enter (character 13) is turned into a Tab
    ''' keystroke so focus moves to the next control, and marking the event handled stops the Enter
    ''' itself from reaching the control.
    ''' </summary>
    Private Sub chkTransferencia_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkCompensado.KeyPress, chkTransferencia.KeyPress, cbNomeConta.KeyPress
        Try
            ' AJUDA O ENTER DO COMPENSADO A PULAR PARA O NOME DA CONTA (RELATUAL EH O PROXIMO COMPONENTE)
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function CarregaAgenciaConta() As Boolean
        CarregaAgenciaConta = False
        Try
            ' The procedure call takes the account code, then the store code, each passed through
            ' Formata_Numerico_Dados. The balance and grid queries use the same argument order.
            Dim STR_FILTRO As String = "Execute Seleciona_Agencia_Conta " & _
            Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
            Formata_Numerico_Dados(CodigoLojaSelecionada)
            If Not ComCLS.ProcuraCampoBD("Agencia", "Conta Corrente", Config.ConexaoDados, STR_FILTRO, Config.TemWEB) Then
                CarregaAgenciaConta = False
                Exit Try
            End If
            ' Reads the two values the lookup left in Retorno1 and Retorno2, in the order
            ' requested: Agencia, then Conta Corrente.
            Me.txtAgencia.Text = ComCLS.Retorno1
            Me.txtContaCorrente.Text = ComCLS.Retorno2

            CarregaAgenciaConta = True

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            'Trecho para aplicar um Evento que Filtra na Grid
            If Not Me.txtBuscaRapida.Text = "" Then
                ' When quick-search text is present, the current grid is filtered instead of
                ' requeried, so the database reload below only happens with an empty search box.
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Try
            End If

            ' Carrega grid da tela
            Dim STR_FILTRO As String = "Execute Livro_Caixa_Carrega_Grade " & _
                                        Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
                                         Formata_Numerico_Dados(CodigoLojaSelecionada)

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl1, STR_FILTRO, Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Try
            End If
            ModoCarregamentoGrade = True

            ' An empty result sends focus to the quick-search box. Otherwise focus returns to the
            ' grid and the row in Me.Row is refocused inside its own Try, so a handle that no
            ' longer fits the new data doesn't count as a load failure.
            If GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Try
            End If

            Me.GridControl1.Focus()
            Try
                Me.GridView2.FocusedRowHandle = Me.Row
            Catch ex As Exception
            End Try

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    Private Function AtualizaSaldo() As Boolean
        AtualizaSaldo = False
        Try
            ' Of the five columns requested, Retorno1 to Retorno4 are read below as current
            ' balance, limit, open entries and open exits; the fifth, Saldo, is not read.
            If Not ComCLS.ProcuraCampoBD5("Saldo Atual", "Limite", "Entradas Abertas", _
                                          "Saidas Abertas", "Saldo", Config.ConexaoDados, _
                                          "Execute Livro_Caixa_Seleciona_Saldo_Limite_Entrada_Saida " & _
                                          Formata_Numerico_Dados(CStr(cbNomeConta.SelectedValue)) & "," & _
                                          Formata_Numerico_Dados(CodigoLojaSelecionada), Config.TemWEB) Then
                AtualizaSaldo = False
                Exit Try
            End If

            ' Each total is shown as formatted text, and the later sums reparse that text with
            ' CDblMister. The derived fields therefore depend on CDblMister being able to read
            ' FormataPreco output.
            Me.txtSaldoAtual.Text = FormataPreco(CDblMister(ComCLS.Retorno1))

            ' PINTA SALDO NEGATIVO DE VERMELHO
            If CDblMister(Me.txtSaldoAtual.Text) < 0 Then
                Me.txtSaldoAtual.BackColor = Color.Red
            Else
                Me.txtSaldoAtual.BackColor = Color.MediumBlue
            End If

            Me.txtLimite.Text = FormataPreco(CDblMister(ComCLS.Retorno2))
            ' Balance plus limit. For example, a current balance of -150.00 with a 500.00 limit
            ' shows 350.00 on blue, while the current balance field itself is red.
            Me.txtSaldo_Limite.Text = FormataPreco(CDblMister(Me.txtSaldoAtual.Text) + CDblMister(Me.txtLimite.Text))

            ' PINTA SALDO NEGATIVO DE VERMELHO
            If CDblMister(Me.txtSaldo_Limite.Text) < 0 Then
                Me.txtSaldo_Limite.BackColor = Color.Red
            Else
                Me.txtSaldo_Limite.BackColor = Color.MediumBlue
            End If

            Me.txtEntradasAberto.Text = FormataPreco(CDblMister(ComCLS.Retorno3))
            Me.txtSaidasAberto.Text = FormataPreco(CDblMister(ComCLS.Retorno4))
            Me.txtSaldo_Limite_Entadas_Saidas.Text = FormataPreco(CDblMister(Me.txtSaldoAtual.Text) + CDblMister(Me.txtLimite.Text) - CDblMister(Me.txtEntradasAberto.Text) + CDblMister(Me.txtSaidasAberto.Text))

            AtualizaSaldo = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Resets every entry field: text fields become empty, both checkboxes are turned off, all
    ''' three dates are set to today, and the entry and exit amounts are set to zero with two
    ''' decimals.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            Me.txtnControle.Text = ""
            Me.chkCompensado.Checked = False
            Me.chkTransferencia.Checked = False
            Me.txtDataLancamento.DateTime = Now.ToShortDateString
            Me.txtDataEmissao.DateTime = Now.ToShortDateString
            ' Revertendo pra deixar no formato válido para gravar
            Me.txtEntrada.Text = FormatNumber(0, 2)
            Me.txtSaida.Text = FormatNumber(0, 2)

            Me.txtPlanoContas1.Text = ""
            Me.txtPlanoContas2.Text = ""
            Me.txtFornecedor_Credor.Text = ""
            Me.txtHistorico1.Text = ""
            Me.txtHistorico2.Text = ""
            Me.txtHistorico3.Text = ""
            Me.txtCheque.Text = ""
            Me.txtDocumento.Text = ""
            Me.txtCodigoBarras.Text = ""
            Me.txtValorOriginal.Text = ""
            Me.txtControlePagamento.Text = ""
            Me.txtControleRecebimento.Text = ""
            Me.txtDataEmissaoNovo.DateTime = Now.ToShortDateString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Puts the toolbar into entry mode: the New button is relabelled for saving the new record and
    ''' Cancel gets F8. Save and Delete are disabled with their shortcuts removed, so F5 and F6 do
    ''' nothing until HabilitaBotoesToolBar restores them.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F8

            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reverse of DesabilitaBotoesToolBar, restoring browse mode: Cancel is off, Save is on F5 and
    ''' Delete is on F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None

            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception

        End Try
    End Function

    Private Sub IniciaGravacao()
        Try
            ' Inserir is checked first. Without it a denial message is shown and no state changes.
            If Not Inserir Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Try
            End If

            ' The flag and the toolbar switch before the fields are cleared. The account and store
            ' combos are then locked, so the selection can't change while the new entry is being
            ' typed.
            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            LimpaTxtTela()

            cbNomeConta.Enabled = False
            cbLoja.Enabled = False
            txtDataLancamento.Properties.Enabled = True
            chkTransferencia.Enabled = True
            chkCompensado.Enabled = True
            txtEntrada.ReadOnly = False
            txtSaida.ReadOnly = False
            txtValorOriginal.ReadOnly = False

            ' Lets pending UI messages run, so the enabled and read-only changes are applied
            ' before focus moves to the launch date.
            Application.DoEvents()

            Me.txtDataLancamento.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves entry mode by relocking the date and checkboxes, freeing the combos, clearing
    ''' VariavelGravacao and restoring the toolbar, all before the grid is reloaded.
    ''' </summary>
    Private Sub FinalizaGravacao()
        Try
            Me.txtDataLancamento.Properties.Enabled = False
            Me.chkTransferencia.Enabled = False
            Me.chkCompensado.Enabled = False
            cbNomeConta.Enabled = True
            cbLoja.Enabled = True

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            SelecionaRegistro("", True)
            'Carrega a GridView 
            If Config.TemWEB Then
                ' In web mode the grid is emptied rather than reloaded.
                LimpaGridControl(Me.GridControl1)
                Exit Try
            End If

            If Not ModoCarregamentoGrade() Then
                Me.txtBuscaRapida.Focus()
                Exit Try
            End If

            ' After the reload, rows are scanned from the top for the first whose Controle text
            ' equals txtnControle, and that row is focused. With no match, the focus stays where
            ' ModoCarregamentoGrade left it.
            If Not GridView2.RowCount = 0 Then
                Dim i As Integer
                For i = 0 To Me.GridView2.RowCount - 1
                    If Me.GridView2.GetRowCellDisplayText(i, "Controle") = Me.txtnControle.Text Then
                        Me.GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

End Class
