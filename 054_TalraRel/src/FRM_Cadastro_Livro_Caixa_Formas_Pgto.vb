' Maintains the payment-method records of the configured store in a Windows form, working through
' stored procedures. Each record holds a name, a deposit account, two chart-of-accounts entries
' and an operator. On load, the payment combo is built from fixed entries plus the store's tickets
' and credit cards, and the two deposit-account combos are filled. When TemWEB is false, the grid
' is loaded and its selected row is shown, or insert mode starts if the grid is empty.
' VariavelGravacao separates browse mode (navigate, update, delete) from insert mode, and the
' shared Row field carries the grid row handle between navigation, reload and deletion.
Imports ClassesDraveDex

Public Class FRM_Cadastro_Livro_Caixa_Formas_Pgto

    ' ==> Variáveis com finalidades específicas.
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True only while a new record is being typed. It blocks grid selection, navigation and
    ''' closing, skips the duplicate-name check when False, and decides whether Enter in
    ''' txtPlanoContas2 inserts or updates.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    Private Automatico As Boolean
    ''' <summary>
    ''' Stays True until the first Paint, so the initial focus choice in the Paint handler runs only
    ''' once.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Row handle of the grid row last shown. It is kept between calls so ModoCarregamentoGrade can
    ''' refocus it after a reload and BotaoExcluir can tell whether the last row was deleted.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' In-memory source for cbPagamento, rebuilt by CarregaPagamento. AdicionaLinhaDataSet writes
    ''' through ds.Tables(0), so dt must be added to ds before any row is added.
    ''' </summary>
    Private ds As DataSet
    Dim dt As DataTable


    ''' <summary>
    ''' Registers the skin assembly first, then closes the form when PageLoadFRM reports a failure.
    ''' Exceptions in this handler are discarded.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DevExpress.Skins.SkinManager.Default.RegisterAssembly _
            (GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        Try

            If PageLoadFRM() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs the load steps in order and stops at the first one that fails: set the error context,
    ''' clear the fields, choose the search criterion, build the payment combo, fill both account
    ''' combos, then load the grid. It returns True only when every step passed; a False result
    ''' makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean

        Dim _Return As Boolean = False

        Try

            ' Set before any step that can fail, so the error routines called from the Catch
            ' blocks run with this form's names already in place.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Formas de Pagamento"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            ' Chama a rotina de limpeza das caixas de texto.
            LimpaTxtTela()

            ' Index 2 is the payment-name text search in FiltraGrade. TrocaCriterioBusca is not
            ' called here, because SelectionChangeCommitted fires only on user changes, so
            ' txtBuscaRapida keeps its designer format until the user picks another criterion.
            cBoxPesquisa.SelectedIndex = 2

            If CarregaPagamento() = False Then
                _Return = False
                Exit Function
            End If

            ' Deposit accounts of the current store. The selected value of this combo is what
            ' InserirRegistro and UpdateRegistro send as the account code.
            If FuncoesDados.PreencheComboBox(cbContaDeposito, "Execute Seleciona_Contas_Deposito " & _
                               FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), _
                               "Nome Conta", _
                               "Código Conta") = False Then

                _Return = False
                Exit Function

            End If

            ' The same account list fills txtBuscaRapida2, the picker that replaces the text box
            ' when search criterion 1 is chosen.
            If FuncoesDados.PreencheComboBox(txtBuscaRapida2, "Execute Seleciona_Contas_Deposito " & _
                            FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), _
                            "Nome Conta", _
                            "Código Conta") = False Then

                _Return = False
                Exit Function

            End If


            ' With TemWEB the grid starts empty and records appear only through FiltraGrade, which
            ' then needs at least three characters.
            If Configuracoes.Config.TemWEB = False Then

                ' Chama a rotina para o carregamento da grade.
                If ModoCarregamentoGrade() = False Then
                    _Return = False
                    Exit Function
                End If

                ' An empty grid opens insert mode at once. Passing Load=True keeps a user without
                ' insert rights from seeing a denial message while the form opens.
                If Me.GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                Else
                    ' Stores the handle of the first selected row so later reloads can return to
                    ' it.
                    Row = Me.GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)
                End If

            End If

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Builds a two-column table (text name, decimal code) and binds it to cbPagamento. Rows: one
    ''' blank row with code 0, five fixed names with code 1, each non-null ticket name with code 2,
    ''' each non-null card name with code 3. The code is a category shared by many rows (CHEQUE and
    ''' DINHEIRO both have 1); the combo's text, not its value, is what gets saved.
    ''' </summary>
    Private Function CarregaPagamento() As Boolean

        Dim _Return As Boolean = False

        Try

            ' New objects on each call, so running this again starts from an empty list instead of
            ' appending to the old one.
            ds = New DataSet
            dt = New DataTable

            ' Column order matters because AdicionaLinhaDataSet writes by position: index 0 takes
            ' the name and index 1 the code.
            AdicionaColunaDataSet("Forma de Pagamento", 2, dt)
            AdicionaColunaDataSet("Codigo", 1, dt)

            ds.Tables.Add(dt)

            ' The blank first entry lets the combo start with nothing chosen.
            AdicionaLinhaDataSet("", 0)
            AdicionaLinhaDataSet("ASSINADA", 1)
            AdicionaLinhaDataSet("CHEQUE", 1)
            AdicionaLinhaDataSet("CORTESIA", 1)
            AdicionaLinhaDataSet("DINHEIRO", 1)
            AdicionaLinhaDataSet("DEBITO AUTOMATICO", 1)

            'TICKET
            Dim recebimentoTicket As New DataSet
            ' Tickets registered for the current store; the empty quoted string is passed as the
            ' procedure's second argument.
            recebimentoTicket = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Tickets " _
                                    & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)

            For count = 0 To recebimentoTicket.Tables(0).Rows.Count - 1

                ' Rows with a null name are skipped, so the only blank entry is the first one.
                If IsDBNull(recebimentoTicket.Tables(0).Rows(count).Item("Nome Ticket")) Then Continue For
                AdicionaLinhaDataSet(recebimentoTicket.Tables(0).Rows(count).Item("Nome Ticket"), 2)
            Next
            'CARTÃO DE CREDITO
            Dim recebimentCard As New DataSet
            recebimentCard = FuncoesDados.ComCLS.RetornaDataSet(Configuracoes.Config.ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " _
                                & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & ",''", False, True)


            For count = 0 To recebimentCard.Tables(0).Rows.Count - 1

                If IsDBNull(recebimentCard.Tables(0).Rows(count).Item("Nome Cartão")) Then Continue For
                AdicionaLinhaDataSet(recebimentCard.Tables(0).Rows(count).Item("Nome Cartão"), 3)
            Next

            ' Bound only after every row is added, so the combo receives the finished list.
            Me.cbPagamento.DataSource = ds.Tables(0)
            Me.cbPagamento.DisplayMember = "Forma de Pagamento"
            Me.cbPagamento.ValueMember = "Codigo"

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' With text in the quick-search box, the current filter is re-run instead of a full reload, so
    ''' refreshes after an insert, update or delete keep the user's filter. In that case it returns
    ''' True whatever FiltraGrade found. Otherwise it loads every payment method of the store,
    ''' focuses the grid and restores the row held in Row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        Dim _Return As Boolean = False

        Try

            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()

                _Return = True

                Return _Return

            End If

            ' A failed load returns False and leaves the grid as it was.
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, _
                "Execute Formas_Pagamento_Carrega_Grade " & _
                FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), _
                Configuracoes.Config.TemWEB) = False Then
                _Return = False
                Exit Function
            End If

            _Return = True

            ' An empty grid sends focus to the search box instead, and still counts as success.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Return _Return
            End If

            GridControl2.Focus()

            ' Wrapped on its own so a failure while setting the saved handle does not turn an
            ' otherwise successful load into False.
            Try
                GridView2.FocusedRowHandle = Row
            Catch ex As Exception

            End Try

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Clears the code, name, account, deposit account and operator fields.
    ''' </summary>
    Private Sub LimpaTxtTela()

        Try

            ' Limpa todas as caixas de dados do formulário
            txtCodigo.Text = ""
            ' The payment name is free text, so its text is cleared rather than its index.
            cbPagamento.Text = ""
            txtPlanoContas1.Text = ""
            txtPlanoContas2.Text = ""
            ' -1 leaves no account chosen, so SelectedValue carries no account until the user
            ' picks one.
            cbContaDeposito.SelectedIndex = -1
            txtOperador.Text = ""

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Insert-mode toolbar. The Novo button becomes the save button for the new record, Cancel gets
    ''' F4, and Gravar and Excluir lose their F5/F6 shortcuts so neither can act while a record is
    ''' being typed. Callers ignore the return value.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        Try

            ' Altera o botão incluir para gravação
            btnMenuNovo.Caption = "Gravar Nova Ficha"

            ' Habilita o botão cancelar

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4

            ' Desabilita o botão gravar
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None

            ' Desabilita o botão excluir
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Browse-mode toolbar, the reverse of DesabilitaBotoesToolBar: Novo starts an insert, F5
    ''' updates, F6 deletes and Cancel is off.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try

            ' Habilita o botão incluir
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            ' Desabilita o botão cancelar
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None

            ' Habilita o botão gravar
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5

            ' Habilita o botão excluir
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Enters insert mode only when Inserir is True. Load=True, used during form load, skips the
    ''' denial message; BotaoInserir passes False so a user action gets one.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            ' Verificando o acesso do usuário à opção.

            If Inserir = False Then

                If Load = False Then

                    FuncoesDados.MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)

                End If

                Exit Sub

            End If

            ' Set before the toolbar and fields change, so any handler fired by the focus change
            ' already sees insert mode.
            VariavelGravacao = True

            ' Desabilitar botões (Gravar e Excluir).
            DesabilitaBotoesToolBar()

            ' Limpa os dados dos campos(edit's) do forms.
            LimpaTxtTela()

            ' Foca na forma de pagamento para gravação.
            cbPagamento.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert. It shows the record returned by the
    ''' maximum-record query, then reloads the grid and focuses the row whose code equals txtCodigo.
    ''' With TemWEB the grid is emptied instead.
    ''' </summary>
    Private Sub FinalizaGravacao()

        Try

            ' Alterar a Variável do módulo para False, pois não estamos mais em modo de gravação.
            VariavelGravacao = False

            ' Habilitar os botões Incluir, Gravar e Excluir.
            HabilitaBotoesToolBar()

            ' With Maximo=True the empty code is ignored and only the store is passed. The code it
            ' writes into txtCodigo is the one the loop below searches for.
            SelecionaRegistro("", True)

            If Configuracoes.Config.TemWEB = True Then

                FuncoesDados.LimpaGridControl(GridControl2)

                Exit Sub

            End If

            If ModoCarregamentoGrade() = False Then
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then

                txtBuscaRapida.Focus()

                Exit Sub

            End If

            ' Linear scan by displayed code; the first match gets focus. Example: grid codes 3, 5,
            ' 9 and txtCodigo "9" give focus to handle 2. With no match, focus stays where the
            ' reload left it.
            For count = 0 To GridView2.RowCount - 1

                If GridView2.GetRowCellDisplayText(count, "Código Forma Pagamento") = txtCodigo.Text Then
                    GridView2.FocusedRowHandle = count
                    Exit For
                End If

            Next

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Argument order for the insert procedure: name, deposit account, plan 1, plan 2, user name,
    ''' store. The store comes last here but second in UpdateRegistro, so each list must follow its
    ''' own procedure. It returns True only when InserirAtualizaRegistro reports success.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        Dim _Return As Boolean = False
        Dim SQL As String

        Try

            ' SQL starts as Nothing, which VB's & operator treats as an empty string, so this
            ' becomes the start of the command.
            SQL = SQL & "Execute Formas_Pagamento_Inserir "

            SQL = SQL & FuncoesDados.Formata_Texto_Dados(cbPagamento.Text)

            ' With no account chosen, SelectedValue is Nothing and CStr turns it into an empty
            ' string before formatting.
            SQL = SQL & "," & FuncoesDados.Formata_Numerico_Dados(CStr(cbContaDeposito.SelectedValue))
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(txtPlanoContas1.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(txtPlanoContas2.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            SQL = SQL & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, _
                                    SQL, Configuracoes.Config.TemWEB) = False Then

                _Return = False

                Exit Function

            End If

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Argument order for the update procedure: code, store, name, account, plan 1, plan 2, user
    ''' name, timestamp. The code comes from txtCodigo, so the record updated is the one on screen.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        Dim _Return As Boolean = False
        Dim SQL As String

        Try

            SQL = SQL & "Execute Formas_Pagamento_Update "
            SQL = SQL & FuncoesDados.Formata_Numerico_Dados(txtCodigo.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(cbPagamento.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Numerico_Dados(CStr(cbContaDeposito.SelectedValue))
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(txtPlanoContas1.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(txtPlanoContas2.Text)
            SQL = SQL & "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            ' The timestamp is this machine's current clock, formatted with "-" as the separator
            ' argument.
            SQL = SQL & "," & FuncoesDados.Formata_DataHora_Dados_ST(Now(), "-")

            If ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, SQL, Configuracoes.Config.TemWEB) = False Then

                _Return = False

                Exit Function

            End If

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Clears the fields, then fills them from one record: the given code within the store when
    ''' Maximo is False, or the maximum-record query for the store when it is True. With zero rows
    ''' the loop body never runs, so the fields stay blank and the result is still True. The wait
    ''' cursor is restored in Finally even when an exception occurs.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, _
                                   ByVal Maximo As Boolean) As Boolean

        Dim _Return As Boolean = False
        Dim SQL As String

        ' Informa o usuário que a operação pode levar algum tempo.

        Cursor.Current = Cursors.WaitCursor

        Try

            ' Executa a limpeza da tela

            LimpaTxtTela()

            ' Built as the maximum-record query first, then replaced when a specific code is asked
            ' for.
            SQL = "Execute Formas_Pagamento_Seleciona_Registro_Maximo " & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

            If Maximo = False Then

                SQL = "Execute Formas_Pagamento_Seleciona_Registro " & _
                FuncoesDados.Formata_Numerico_Dados(Codigo) & "," & _
                FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            End If

            Dim dsPagamento As DataSet = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, SQL, Configuracoes.Config.TemWEB, True)

            For count = 0 To dsPagamento.Tables(0).Rows.Count - 1

                ' Preenche os campos com os dados da forma de pagamento
                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Código Forma Pagamento")) = False Then
                    Me.txtCodigo.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Código Forma Pagamento"))
                End If

                ' Null columns leave the field empty, because LimpaTxtTela ran above.
                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Operador")) = False Then
                    Me.txtOperador.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Operador"))
                End If

                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Nome Forma Pagamento")) = False Then
                    Me.cbPagamento.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Nome Forma Pagamento"))
                End If

                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Conta p/ Depósito")) = False Then
                    ' The stored account code is applied as the combo's SelectedValue, as a
                    ' string, to choose the matching entry.
                    Me.cbContaDeposito.SelectedValue = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Conta p/ Depósito"))
                End If

                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 1")) = False Then
                    Me.txtPlanoContas1.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 1"))
                End If

                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 1")) = False Then
                    Me.txtPlanoContas1.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 1"))
                End If

                ' Plan 2 is filled after plan 1 because changing plan 1 can clear plan 2 in
                ' txtPlanoContas1_TextChanged.
                If IsDBNull(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 2")) = False Then
                    Me.txtPlanoContas2.Text = Convert.ToString(dsPagamento.Tables(0).Rows(0).Item("Plano de Contas 2"))
                End If

            Next


            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' A blank payment name always fails. In insert mode, a name already registered for the store
    ''' also fails. Updates skip the duplicate check, so renaming a record to an existing name is
    ''' not caught here. Each failure shows a message, focuses cbPagamento and returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        Dim _Return As Boolean = False

        Try

            If cbPagamento.Text = "" Then
                MsgBox("Formato inválido: Forma de Pagamento em branco!", _
                       MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                       Configuracoes.Config.paf_nome)
                cbPagamento.Focus()
                Exit Function
            End If

            If VariavelGravacao = True Then

                Dim SQL As String

                ' Verifica duplicidade através do nome da forma de pagamento.
                SQL = "Execute Formas_Pagamento_Verifica_Cadastrada " & FuncoesDados.Formata_Texto_Dados(cbPagamento.Text) & "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                If FuncoesDados.ComCLS.ProcuraCampoBD("Nome Forma Pagamento", _
                                        "", _
                                        FuncoesDados.ConexaoFuncoesDados, _
                                        SQL, _
                                        Configuracoes.Config.TemWEB) = False Then

                    _Return = False
                    Exit Function

                End If

                ' A non-empty Retorno1 after the lookup is taken to mean a record with this name
                ' already exists.
                If FuncoesDados.ComCLS.Retorno1 <> "" Then
                    MsgBox("Formato inválido: Já existe outra forma de pagamento cadastrada com esse nome!", _
                           MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, _
                           Configuracoes.Config.paf_nome)
                    cbPagamento.Focus()
                    Exit Function
                End If

            End If

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Works in two steps on the same button. In browse mode it calls IniciaGravacao; in insert
    ''' mode it validates, inserts and asks whether to add more. Yes keeps insert mode with cleared
    ''' fields and returns True. Any other answer calls FinalizaGravacao, and that path, like the
    ''' start of insert mode, returns False.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        Dim _Return As Boolean = False

        Try

            ' Verifica se está em modo de inclusão de dados.
            If VariavelGravacao = True Then

                ' Validation runs before the insert so a blank or duplicate name never reaches the
                ' database.
                If VerificaCamposObrigatorio() = False Then
                    _Return = False
                    Exit Function
                End If

                ' Inserir registro
                If InserirRegistro() = False Then
                    _Return = False
                    Exit Function
                End If

                ' Processes pending window messages so the form repaints before the modal question
                ' opens.
                Application.DoEvents()

                ' 6 is the numeric value of MsgBoxResult.Yes.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, Configuracoes.Config.paf_nome) = 6 Then

                    ' Caso ainda queira cadastrar mais registros, o programa limpa as caixas de texto e foca na forma de pagamento.

                    LimpaTxtTela()

                    If Configuracoes.Config.TemWEB = False Then

                        ' Reloads the grid so the new record is listed; the result is not checked.
                        ModoCarregamentoGrade()

                    Else

                        FuncoesDados.LimpaGridControl(GridControl2)

                    End If

                    cbPagamento.Focus()

                    _Return = True

                    Return _Return

                Else

                    FinalizaGravacao()

                    txtBuscaRapida.Focus()

                End If

                Exit Function

            End If

            ' Reached only in browse mode; the first click opens insert mode.
            IniciaGravacao(False)

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Leaves insert mode without saving and shows the grid's selected record again. If the grid is
    ''' empty, the fields stay blank.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            LimpaTxtTela()

            ' The selected row is re-read because the grid may have moved since Row was last set.
            If GridView2.RowCount <> 0 Then
                Row = Me.GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Updates the record on screen. It requires a code (insert mode clears txtCodigo), the Gravar
    ''' permission, a valid name and the user's confirmation. Declining the confirmation still
    ''' returns True; only failed checks or a failed update return False.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        Dim _Return As Boolean = False

        Try

            ' Caso o usuário tente gravar sem possuir nenhum registro para que seja realizada a ação, sai da rotina.
            If txtCodigo.Text = "" Then
                _Return = False
                Exit Function
            End If

            ' A denied user leaves with the default False.
            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                _Return = False
                Exit Function
            End If


            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, _
                      Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then

                ' Atualiza o banco de dados com as informações do formulário.
                If UpdateRegistro() = False Then

                    _Return = False
                    Exit Function

                End If

                ' Locally, the record and grid are reloaded so the screen shows what was saved;
                ' with TemWEB both are cleared instead.
                If Configuracoes.Config.TemWEB = False Then

                    ' Carrega as informações atualizadas no carregamento inicial do formulário para todos os controles.
                    SelecionaRegistro(txtCodigo.Text, False)

                    ModoCarregamentoGrade()

                Else

                    LimpaTxtTela()

                    FuncoesDados.LimpaGridControl(GridControl2)

                End If

            End If

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Deletes the record on screen after the permission check and confirmation, then reloads the
    ''' grid and shows the record now at the same handle. Example with 5 rows: deleting handle 2
    ''' shows the row that moved into handle 2; deleting handle 4 leaves handle 4 empty, so Row
    ''' becomes 3.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        Dim SQL As String
        Dim _Return As Boolean = False

        Try

            ' Caso o usuário tente excluir sem possuir nenhum registro para que seja realizada a ação, sai da rotina.
            If txtCodigo.Text = "" Then
                _Return = False
                Exit Function
            End If

            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' 7 is the numeric value of MsgBoxResult.No; any other answer goes ahead with the
            ' delete.
            If FuncoesDados.MontaMsgBox("Deseja excluir a Forma de Pagamento: " & cbPagamento.Text & "?", 4, _
                                        Configuracoes.Config.paf_nome) = 7 Then
                _Return = False
                Exit Function
            End If

            SQL = "Execute Formas_Pagamento_Deleta_Registro " & _
            FuncoesDados.Formata_Numerico_Dados(txtCodigo.Text) & "," & _
            FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

            If FuncoesDados.ComCLS.DeletaRegistro(FuncoesDados.ConexaoFuncoesDados, SQL, Configuracoes.Config.TemWEB) = False Then

                _Return = False
                Exit Function

            End If

            ' Row still holds the handle set when this record was last selected, and the check
            ' below relies on it.
            If Configuracoes.Config.TemWEB = False Then
                ' Faz o carregamento da Grade.
                If ModoCarregamentoGrade() = False Then
                    _Return = False
                    Exit Function
                End If

                ' Caso o registro seja o último da lista o mesmo deve passar uma linha acima, para exibir o item que será o último.

                If GridView2.RowCount <> 0 Then

                    ' Verifica se é a última linha, caso seja o sistema subtrai 1 para exibir o registro anterior.
                    If GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento") = "" Then
                        ' After the reload the old last handle shows no code, so the new last row
                        ' is chosen.
                        Row = GridView2.RowCount - 1
                        GridView2.FocusedRowHandle = Row
                    End If

                    ' Seleciona o registro para que o cadastro seja carregado.
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)

                Else
                    LimpaTxtTela()
                End If
            Else
                FuncoesDados.LimpaGridControl(GridControl2)
                LimpaTxtTela()
            End If


            ' Foca na Busca Rápida para permitir ao usuário selecionar o registro que deseja acessar.
            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function

    ''' <summary>
    ''' Closes only outside insert mode and after a Yes (6). In insert mode the user is told to
    ''' finish or cancel the new record first.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If VariavelGravacao = False Then

                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 5, _
                                            Configuracoes.Config.paf_nome) = 6 Then

                    Me.Close()

                End If

                Exit Sub

            End If

            FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, _
                                     Configuracoes.Config.paf_nome)

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves to the next grid row. It stops on an empty grid, when the selected row is already the
    ''' last, or when the next row shows no code. Example: 4 rows with handle 3 selected gives
    ''' 3+1=4, equal to RowCount, so it stops. The record is loaded before focus moves.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub

            ' Caso o registro seja o último da lista, não há próximo.

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            Dim CodigoProximo As String

            CodigoProximo = GridView2.GetRowCellDisplayText(Row + 1, "Código Forma Pagamento")

            ' An empty code means there is no record to load at that handle.
            If CodigoProximo = "" Then Exit Sub

            SelecionaRegistro(CodigoProximo, False)

            Row = Row + 1

            GridView2.FocusedRowHandle = Row

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves to the previous grid row, stopping when the selected row is the first.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub

            ' Caso o registro seja o primeiro da lista, não há anterior.

            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Forma Pagamento"), False)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the record of the focused grid row into the fields.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Row = GridView2.FocusedRowHandle

            ' XtraGrid uses negative handles for group rows and for no row, and these have no
            ' record to load.
            If Row < 0 Then
                Exit Sub
            End If

            SelecionaRegistro((GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento")), False)

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Enter runs the filter for the current criterion.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                FiltraGrade()

                ' Handled stays False here and in the other key handlers, so the key still goes
                ' through normal processing.
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the text first makes ModoCarregamentoGrade do a full reload instead of re-running
    ''' the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            txtBuscaRapida.Text = ""

            ModoCarregamentoGrade()

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Checks the input for the chosen criterion, picks the matching filter procedure and loads its
    ''' result into the grid. The criterion's visible text is passed as the first argument, so the
    ''' list items must match what the procedures expect.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            Dim SQL As String

            ' Criterion 1 reads the account picker; every other index reads the text box.
            If cBoxPesquisa.SelectedIndex = 1 Then
                If txtBuscaRapida2.Text = "" Then
                    FuncoesDados.MontaMsgBox("Nenhuma conta selecionada!", 2, Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            Else
                If txtBuscaRapida.Text = "" Then
                    FuncoesDados.MontaMsgBox("Use algum critério!", 2, Configuracoes.Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If


                ' The three-character minimum applies only with TemWEB. Example: "CH" is rejected
                ' and "CHE" is accepted.
                If Configuracoes.Config.TemWEB And txtBuscaRapida.Text.Length < 3 Then
                    MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If


            Select Case cBoxPesquisa.SelectedIndex

                Case 0 ' Código

                    SQL = "Execute Formas_Pagamento_Filta_Grade_Numero " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & _
                     "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text) & _
                     "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                Case 1 ' Cod. Conta para Deposito

                    SQL = "Execute Formas_Pagamento_Filta_Grade_Conta_Deposito " & _
                    FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & _
                    FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida2.SelectedValue) & _
                    "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)

                Case 2, 3, 4 ' Forma de Pagamento, Plano de Contas 1, Plano de Contas 2.

                    ' The text is wrapped in % on both sides for a contains match. Example: "CART"
                    ' becomes %CART%.
                    SQL = "Execute Formas_Pagamento_Filta_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & _
                     "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & _
                     "," & FuncoesDados.Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            End Select

            ' A load failure and an empty result each show their own message.
            If FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, _
                                                     SQL, _
                                                     Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 2, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            FiltraGrade()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub cBoxPesquisa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectionChangeCommitted

        Try

            TrocaCriterioBusca()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adjusts the quick-search input to the chosen criterion. The code search takes numbers up to
    ''' 8 digits; the name and plan searches take text up to 50 characters. Criterion 1 replaces the
    ''' text box with the account picker. Any other index falls back to the numeric setup.
    ''' </summary>
    Private Sub TrocaCriterioBusca()

        Try

            ' Case 1 leaves the text box format unchanged because the box is hidden for that
            ' criterion.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 ' Código
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeric
                    txtBuscaRapida.MaxLength = 8
                Case 1 ' Conta para Deposito (lista)

                Case 2, 3, 4 ' Forma de Pagamento, Plano de Contas 1, Plano de Contas 2.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numeric
                    txtBuscaRapida.MaxLength = 8

            End Select

            ' Z-order and visibility are switched together so only one of the two inputs is shown
            ' and takes focus.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2, 3, 4  ' Código, Forma de Pagamento, Plano de Contas 1, Plano de Contas 2.
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, True)
                Case 1
                    txtBuscaRapida.SendToBack()
                    txtBuscaRapida2.Visible = True
                    txtBuscaRapida.Visible = False
                    txtBuscaRapida2.Focus()
                Case Else
                    txtBuscaRapida.BringToFront()
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, True)
            End Select
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' PageDown/PageUp navigate only outside insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Formas_Pgto_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If VariavelGravacao = False Then

                If e.KeyCode = Keys.PageDown Then ' Próximo
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If

            End If

            ' Escape is ignored in insert mode, so FechaTela's warning is never reached from this
            ' key.
            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then

                FechaTela()
                e.Handled = False
                Exit Sub

            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Enter on an empty field, or F2 at any time, opens the picker and then runs PlanoUmEdita on
    ''' both plan fields. Enter with text already present does nothing here.
    ''' </summary>
    Private Sub txtPlanoContas1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas1.KeyDown

        Try

            If e.KeyCode = Keys.Enter And txtPlanoContas1.Text = "" Then

                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "", True, "", "")

                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)

                e.Handled = False

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then

                FuncoesDados.TelaEscolheItem("PlanoContas1", txtPlanoContas1, "", True, "", "")

                FuncoesDados.PlanoUmEdita(txtPlanoContas1.Text, txtPlanoContas2.Text, txtPlanoContas1, txtPlanoContas2)

                e.Handled = False

                Exit Sub

            End If

            ' Backspace clears the whole field, not one character. The TextChanged handler may
            ' then clear plan 2 as well.
            If e.KeyCode = Keys.Back Then

                txtPlanoContas1.Text = ""

                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Enter on an empty field, or F2 at any time, opens the plan-selection dialog. Enter with text
    ''' saves, because this is the last field: it inserts in insert mode and updates otherwise.
    ''' Backspace clears the whole field.
    ''' </summary>
    Private Sub txtPlanoContas2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanoContas2.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                If txtPlanoContas2.Text = "" Then

                    If FuncoesDados.PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                        e.Handled = False
                        Exit Sub
                    End If

                    e.Handled = False
                    Exit Sub

                End If

                ' The mode flag decides which save runs, mirroring the toolbar's Novo and Gravar
                ' buttons.
                If VariavelGravacao Then

                    BotaoInserir()
                    e.Handled = False

                Else

                    BotaoGravar()
                    e.Handled = False

                End If

                Exit Sub

            End If

            If e.KeyCode = Keys.F2 Then

                If FuncoesDados.PlanoContasSelect(txtPlanoContas1, txtPlanoContas2, txtPlanoContas1.Text, txtPlanoContas2.Text) = False Then
                    e.Handled = False
                    Exit Sub
                End If

                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.Back Then

                txtPlanoContas2.Text = ""

                e.Handled = False

                Exit Sub

            End If


        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Ignored in insert mode so a click cannot overwrite the fields of the record being typed.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

        Try

            If VariavelGravacao = True Then Exit Sub

            SelecionaLinhaGrid()

        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Runs on KeyUp, after the grid has handled the key, so the focused row already reflects the
    ''' move. Enter loads the record and focuses the name field in both modes.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If VariavelGravacao = True Then Exit Sub

            If Configuracoes.Config.TemWEB = True Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    cbPagamento.Focus()
                    Exit Sub
                End If

            Else
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    cbPagamento.Focus()
                    Exit Sub
                End If


                ' Arrow and page keys load records as the user moves, but only when TemWEB is
                ' false.
                If e.KeyCode = Keys.Down Or _
                    e.KeyCode = Keys.PageDown Or _
                    e.KeyCode = Keys.Up Or _
                    e.KeyCode = Keys.PageUp Then

                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Expands every group after each grouping change so all data rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Initial focus is chosen at first paint, when the controls are shown and can take it. It goes
    ''' to the search box when there are rows or TemWEB is on, and to the name field when the local
    ''' grid is empty.
    ''' </summary>
    Private Sub FRM_Cadastro_Livro_Caixa_Formas_Pgto_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            If AberturaTela = True Then

                If Configuracoes.Config.TemWEB = True Then

                    txtBuscaRapida.Focus()

                Else

                    If Me.GridView2.DataRowCount > 0 Then

                        txtBuscaRapida.Focus()

                    Else

                        cbPagamento.Focus()

                    End If

                End If

            End If

            ' Cleared after the first paint so later repaints do not move focus.
            AberturaTela = False

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adds a named column to the given table. Tipo 1 gives Decimal and 2 gives String; a value not
    ''' listed keeps DataColumn's default type, String. It returns False when an error was reported.
    ''' </summary>
    Private Function AdicionaColunaDataSet(ByVal Coluna As String, ByVal Tipo As Integer, ByVal Table As DataTable) As Boolean

        Dim _Return As Boolean = False

        Try

            ' Função para a Criação de Colunas Tabela de Memória.
            Dim Col As New DataColumn

            ' Adiciona a Coluna ao Data Table em Memória.

            Col.ColumnName = Coluna

            Select Case Tipo
                Case 1 ' tipo numérico.
                    Col.DataType = System.Type.GetType("System.Decimal")
                Case 2 ' Texto
                    Col.DataType = System.Type.GetType("System.String")
                Case 3 ' boleano
                    Col.DataType = System.Type.GetType("system.Boolean")
            End Select

            ' Adiciona a coluna a tabela em memória.
            Table.Columns.Add(Col)

            _Return = True

        Catch ex As Exception

            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        Return _Return

    End Function


    ''' <summary>
    ''' Appends one row to ds.Tables(0) by position, with the name at index 0 and the code at index
    ''' 1. Its local Row variable hides the form's Row field, so the grid position is not touched.
    ''' Errors are swallowed, and a failed row is simply left out.
    ''' </summary>
    Private Sub AdicionaLinhaDataSet(ByVal Pagamento As String, ByVal Codigo As String)

        Try

            ' Função para a inserção de linhas no DataSet, responsável pela carga da tabela em memória
            Dim Row As DataRow = ds.Tables(0).NewRow

            ' Insere valores no campo de acordo com o tipo.
            Row(0) = Pagamento
            Row(1) = Codigo

            ' Adiciona a linha a tabela em memória.
            ds.Tables(0).Rows.Add(Row)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter jumps straight to plan 2.
    ''' </summary>
    Private Sub cbContaDeposito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbContaDeposito.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

                txtPlanoContas2.Focus()

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter becomes Tab, moving to the next control in tab order. Handled=True keeps the combo
    ''' from acting on the Enter itself.
    ''' </summary>
    Private Sub cbPagamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPagamento.KeyPress

        Try

            If e.KeyChar = ChrW(13) Then ' Enter
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears plan 2 whenever plan 1 changes, unless LimpaPlano2 was False, then sets the flag back
    ''' to True. Code that sets it False before changing plan 1 therefore keeps plan 2 for that one
    ''' change only.
    ''' </summary>
    Private Sub txtPlanoContas1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanoContas1.TextChanged

        Try

            If FuncoesDados.LimpaPlano2 Then
                txtPlanoContas2.Text = FuncoesDados.Nullo
            End If

            FuncoesDados.LimpaPlano2 = True

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The toolbar close goes through FechaTela, so the same insert-mode and confirmation rules
    ''' apply.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Like the PageDown key, navigation is refused in insert mode.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            If VariavelGravacao = True Then Exit Sub

            ProximoRegistro()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try

            If VariavelGravacao = True Then Exit Sub

            AnteriorRegistro()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The same button starts insert mode and then saves the new record, as handled in
    ''' BotaoInserir.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            BotaoInserir()

        Catch ex As Exception
        End Try

    End Sub

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick

        Try

            BotaoCancela()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing useful while insert mode is active, because BotaoGravar returns when txtCodigo
    ''' is blank.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick_1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try

            BotaoGravar()


        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick

        Try

            BotaoExcluir()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Focuses the quick-search box through LimpaeFoco with False; TrocaCriterioBusca calls it with
    ''' True.
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try

            FuncoesDados.LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
        End Try
    End Sub

End Class
