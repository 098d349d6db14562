' Maintains the payment methods of the cash book for the current store (ConfigLoja), each with a
' name, a deposit account, two chart-of-accounts texts and the operator who saved it. On load the
' form clears its fields, fills the payment combo from fixed entries plus the store's tickets and
' credit cards, and fills both deposit-account combos. Outside web mode (TemWEB False) it also
' loads the grid and shows the first selected row, or starts insert mode if the grid is empty. The
' shared VariavelGravacao flag marks insert mode and drives the toolbar and validation. Row keeps
' the chosen grid row between calls. BotaoInserir starts and commits inserts, BotaoGravar updates
' the shown record, and BotaoCancela leaves insert mode.
Imports FuncoesDados.UsarCLS
Imports FuncoesDados.UsarCLS.ConsultaDados

Partial Public Class FRM_Cadastro_Livro_Caixa_Formas_Pgto
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Controle de Carregamento"

    ''' <summary>
    ''' Closes the form as soon as PageLoadFRM reports False; any exception raised here is
    ''' swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Cartoes_Credito_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            If PageLoadFRM() = False Then : Me.Close() : Exit Sub : End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function PageLoadFRM() As Boolean

        PageLoadFRM = False
        ' Each routine sets RotinaErro on entry, before any call that can reach its Catch, so
        ' MontaMsgErro and MontaInsertErro run with the current routine's name set.
        RotinaErro = "PageLoadFRM"

        Try

            FormularioProgramaErro = "Cadastro de Formas de Pagamento"
            ExeProgramaErro = "Mister Chef Principal"

            LimpaTxtTela()

            ' Preselects the third entry of the search combo.
            cBoxPesquisa.SelectedIndex = 2

            If CarregaPagamento() = False Then Exit Function
            ' Both account combos use the same query, shown by "Nome Conta" with "Código Conta" as
            ' value, so SelectedValue is the account code later sent by inserts and updates.
            If PreencheComboBox(cbContaDeposito, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(ConfigLoja), "Nome Conta", "Código Conta") = False Then Exit Function
            If PreencheComboBox(txtBuscaRapida2, "Execute Seleciona_Contas_Deposito " & Formata_Numerico_Dados(ConfigLoja), "Nome Conta", "Código Conta") = False Then Exit Function

            If TemWEB = False Then

                If ModoCarregamentoGrade() = False Then Exit Function

                ' An empty grid goes straight into insert mode; Load=True keeps a denied
                ' permission silent during loading.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                Else
                    ' Stores the first selected row in Row, which ModoCarregamentoGrade uses to
                    ' restore focus after reloads.
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)
                End If

            End If

            PageLoadFRM = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Métodos de Carregamento de Tela"

    ''' <summary>
    ''' Builds the payment combo's list in memory, replacing the shared ds and dt fields. The Codigo
    ''' column groups entries: 0 for the blank row, 1 for the four fixed methods, 2 for tickets and
    ''' 3 for credit cards. A ticket named X therefore appears as ("X", 2).
    ''' </summary>
    Private Function CarregaPagamento() As Boolean
        CarregaPagamento = False

        Try

            ds = New DataSet
            dt = New DataTable

            AdicionaColunaDataSet("Forma de Pagamento", 2, dt)
            AdicionaColunaDataSet("Codigo", 1, dt)

            ds.Tables.Add(dt)

            ' The blank first row lets the combo show no choice.
            AdicionaLinhaDataSet("", 0)
            AdicionaLinhaDataSet("ASSINADA", 1)
            AdicionaLinhaDataSet("CHEQUE", 1)
            AdicionaLinhaDataSet("CORTESIA", 1)
            AdicionaLinhaDataSet("DINHEIRO", 1)

            Dim dsTicket As New DataSet
            ' Asks for the store's tickets, with an empty text as second argument; rows with a
            ' DBNull "Nome Ticket" are skipped.
            dsTicket = RetornaDataSet(ConexaoDados, "Execute Pagamento_Seleciona_Tickets " & Formata_Numerico_Dados(ConfigLoja) & ",''", False)

            For i As Integer = 0 To dsTicket.Tables(0).Rows.Count - 1

                If IsDBNull(dsTicket.Tables(0).Rows(i).Item("Nome Ticket")) = False Then
                    AdicionaLinhaDataSet(dsTicket.Tables(0).Rows(i).Item("Nome Ticket"), 2)
                End If

            Next

            Dim dsCartao As New DataSet
            dsCartao = RetornaDataSet(ConexaoDados, "Execute Pagamento_Seleciona_Cartoes_Credito " & Formata_Numerico_Dados(ConfigLoja) & ",''", False)

            For i As Integer = 0 To dsCartao.Tables(0).Rows.Count - 1

                If IsDBNull(dsCartao.Tables(0).Rows(i).Item("Nome Cartão")) = False Then
                    AdicionaLinhaDataSet(dsCartao.Tables(0).Rows(i).Item("Nome Cartão"), 3)
                End If

            Next

            ' The value member is only the group code; saves send cbPagamento.Text, so the
            ' method's name is what is stored.
            Me.cbPagamento.DataSource = ds.Tables(0)
            Me.cbPagamento.DisplayMember = "Forma de Pagamento"
            Me.cbPagamento.ValueMember = "Codigo"

            CarregaPagamento = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Refreshes the grid. When quick-search text is present, FiltraGrade runs instead of a full
    ''' reload and the function returns True at once, skipping the focus handling below.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        RotinaErro = "ModoCarregamentoGrade1"

        Try

            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            If CarregaGridTotalLocal(ConexaoDados, Me.GridControl2, "Execute Formas_Pagamento_Carrega_Grade " & Formata_Numerico_Dados(ConfigLoja), TemWEB) = False Then Exit Function

            ModoCarregamentoGrade = True

            ' An empty grid sends focus to the search box. Otherwise the grid gets focus and Row
            ' is reapplied; an out-of-range handle is ignored by the inner Try.
            If Me.GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
            Else
                Me.GridControl2.Focus()
                Try
                    Me.GridView2.FocusedRowHandle = Row
                Catch ex As Exception
                End Try
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Métodos de Limpeza"

    ''' <summary>
    ''' Clears the code, name, account, deposit account and operator fields.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try

            Me.txtCodigo.Text = ""

            ' The combo is cleared through Text because Text, not the selected value, is what gets
            ' saved.
            Me.cbPagamento.Text = ""
            Me.txtPlanoContas1.Text = ""
            Me.txtPlanoContas2.Text = ""

            Me.cbContaDeposito.SelectedIndex = -1
            Me.txtOperador.Text = ""

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Métodos de Controle"

    ''' <summary>
    ''' Insert-mode toolbar: the New button becomes the commit button and Cancel (F4) is enabled.
    ''' Save and Delete lose both their enabled state and their shortcuts, so only the insert can be
    ''' finished or abandoned.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        RotinaErro = "DesabilitaBotoesToolBar"

        Try

            Me.PbMenuNovo.Text = "Gravar Nova Ficha"
            Me.PbMenuCancelar.Enabled = True
            Me.PbMenuCancelar.Shortcut = Shortcut.F4

            Me.PbMenuGravar.Enabled = False
            Me.PbMenuGravar.Shortcut = Shortcut.None

            Me.PbMenuExcluir.Enabled = False
            Me.PbMenuExcluir.Shortcut = Shortcut.None


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Browse-mode toolbar, the reverse of DesabilitaBotoesToolBar: Save on F5, Delete on F6, and
    ''' Cancel disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        RotinaErro = "HabilitaBotoesToolBar"

        Try

            Me.PbMenuNovo.Text = "Inserir Nova Ficha"

            Me.PbMenuCancelar.Enabled = False
            ' Nothing converts to the enum's zero value, the same as Shortcut.None.
            Me.PbMenuCancelar.Shortcut = Nothing

            Me.PbMenuGravar.Enabled = True
            Me.PbMenuGravar.Shortcut = Shortcut.F5

            Me.PbMenuExcluir.Enabled = True
            Me.PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Métodos de Transação"

    ''' <summary>
    ''' Enters insert mode only with the Inserir permission. Load is False when the user pressed the
    ''' button, so only then is "access denied" shown.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, paf_nome)
                End If
                Exit Sub
            End If

            ' The flag is set before the toolbar and fields change, so validation treats the next
            ' save as an insert.
            VariavelGravacao = True

            DesabilitaBotoesToolBar()
            LimpaTxtTela()

            Me.cbPagamento.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and fills the fields from the Maximo query's record. In web mode the grid
    ''' is only emptied. Otherwise the grid is reloaded and the row whose code equals txtCodigo gets
    ''' focus.
    ''' </summary>
    Private Sub FinalizaGravacao()

        RotinaErro = "FinalizaGravacao"

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()
            SelecionaRegistro("", True)

            If TemWEB = True Then
                LimpaGridControl(Me.GridControl2)
                Exit Sub
            End If

            ' If the grid fails to load, focus goes to the search box and the row search is
            ' skipped.
            If ModoCarregamentoGrade() = False Then Me.txtBuscaRapida.Focus() : Exit Sub

            If Me.GridView2.RowCount <> 0 Then

                For i As Integer = 0 To Me.GridView2.RowCount - 1

                    If Me.GridView2.GetRowCellDisplayText(i, "Código Forma Pagamento") = Me.txtCodigo.Text Then
                        Me.GridView2.FocusedRowHandle = i
                        Exit For
                    End If

                Next

            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "Métodos de Banco de Dados"

    ''' <summary>
    ''' Sends the insert as one Execute text. The argument order is name, deposit account, plan 1,
    ''' plan 2, user, store, and it must match the procedure's parameters.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False

        Dim Inserir As String

        RotinaErro = "InserirRegistro1"

        Try

            'Seta comando SQL.

            Inserir &= "Execute Formas_Pagamento_Inserir "
            Inserir &= Formata_Texto_Dados(Me.cbPagamento.Text)
            Inserir &= "," & Formata_Numerico_Dados(CType(Me.cbContaDeposito.SelectedValue, String))
            Inserir &= "," & Formata_Texto_Dados(Me.txtPlanoContas1.Text)
            Inserir &= "," & Formata_Texto_Dados(Me.txtPlanoContas2.Text)
            Inserir &= "," & Formata_Texto_Dados(ConfigUsuarioNome)
            Inserir &= "," & Formata_Numerico_Dados(ConfigLoja)

            If InserirAtualizaRegistro(ConexaoFuncoesDados, Inserir, TemWEB) = False Then Exit Function

            InserirRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the update with the record code first and then the store. Unlike the insert, it ends
    ''' with the current date and time after the user name.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False

        Dim Update As String
        RotinaErro = "UpdateRegistro1"

        Try

            Update &= "Execute Formas_Pagamento_Update "
            Update &= Formata_Numerico_Dados(Me.txtCodigo.Text)
            Update &= "," & Formata_Numerico_Dados(ConfigLoja)
            Update &= "," & Formata_Texto_Dados(Me.cbPagamento.Text)
            Update &= "," & Formata_Numerico_Dados(CType(Me.cbContaDeposito.SelectedValue, String))
            Update &= "," & Formata_Texto_Dados(Me.txtPlanoContas1.Text)
            Update &= "," & Formata_Texto_Dados(Me.txtPlanoContas2.Text)
            Update &= "," & Formata_Texto_Dados(ConfigUsuarioNome)
            Update &= "," & Formata_DataHora_Dados_ST(Now)

            If InserirAtualizaRegistro(ConexaoFuncoesDados, Update, TemWEB) = False Then Exit Function

            UpdateRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads one record into the fields. When Maximo is True, Codigo is ignored and the store-wide
    ''' Maximo query is used instead. Fields are cleared first, so a missing record or a DBNull
    ''' column leaves them blank.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        SelecionaRegistro = False

        RotinaErro = "SelecionaRegistro1"

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try

            LimpaTxtTela()

            Dim Consulta As String

            If Maximo = True Then
                Consulta = "Execute Formas_Pagamento_Seleciona_Registro_Maximo " & Formata_Numerico_Dados(ConfigLoja)
            Else
                Consulta = "Execute Formas_Pagamento_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(ConfigLoja)
            End If

            Dim objDataSet As DataSet

            objDataSet = RetornaDataSet(ConexaoFuncoesDados, Consulta, TemWEB)

            'Jogando nas textbox.
            For i As Integer = 0 To objDataSet.Tables(0).Rows.Count - 1

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Código Forma Pagamento")) = False Then
                    Me.txtCodigo.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Código Forma Pagamento"))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Operador")) = False Then
                    Me.txtOperador.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Operador"))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Nome Forma Pagamento")) = False Then
                    Me.cbPagamento.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Nome Forma Pagamento"))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Conta p/ Depósito")) = False Then
                    ' Selects the account by its code as text, matching the combo's "Código Conta"
                    ' value member.
                    Me.cbContaDeposito.SelectedValue = (Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Conta p/ Depósito")))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 1")) = False Then
                    Me.txtPlanoContas1.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 1"))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 1")) = False Then
                    Me.txtPlanoContas1.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 1"))
                End If

                If IsDBNull(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 2")) = False Then
                    Me.txtPlanoContas2.Text = Convert.ToString(objDataSet.Tables(0).Rows(0).Item("Plano de Contas 2"))
                End If

            Next

            SelecionaRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' The wait cursor is reset in Finally, so a failing query does not leave it showing.
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try


    End Function

#End Region

#Region "Métodos de Validação"

    ''' <summary>
    ''' Requires a payment name. The duplicate-name check runs only in insert mode, so an update can
    ''' keep its own existing name.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        RotinaErro = "VerificaCamposObrigatorio1"

        Try

            If Me.cbPagamento.Text = "" Then
                MsgBox("Formato inválido: Forma de Pagamento em branco!", MsgBoxStyle.Exclamation, paf_nome)
                Me.cbPagamento.Focus()
                Exit Function
            End If

            If VariavelGravacao = True Then

                Dim ProcuraNumSerieImpressora As String = "Execute Formas_Pagamento_Verifica_Cadastrada " & Formata_Texto_Dados(Me.cbPagamento.Text) & "," & Formata_Numerico_Dados(ConfigLoja)

                If ProcuraCampoBD("Nome Forma Pagamento", "", ConexaoFuncoesDados, ProcuraNumSerieImpressora, TemWEB) = False Then Exit Function

                ' Retorno1 is read after ProcuraCampoBD; a non-empty value is taken as an existing
                ' method with the same name and blocks the save.
                If Retorno1 <> "" Then
                    MsgBox("Formato inválido: Já existe outra forma de pagamento cadastrada com esse nome!", MsgBoxStyle.Exclamation, paf_nome)
                    Me.cbPagamento.Focus()
                    Exit Function
                End If

            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Métodos dos Botões"

    ''' <summary>
    ''' The first press (not in insert mode) only calls IniciaGravacao. A press in insert mode
    ''' validates, inserts and then asks whether to add more. Only a result of 6 stays in insert
    ''' mode, since VariavelGravacao remains True, and returns True. Any other answer calls
    ''' FinalizaGravacao and returns False.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        RotinaErro = "BotaoInserir"

        Try

            If VariavelGravacao = True Then

                If VerificaCamposObrigatorio() = False Then Exit Function

                If InserirRegistro() = False Then Exit Function

                ' Processes pending window messages before the prompt is shown.
                Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, paf_nome) = 6 Then
                    LimpaTxtTela()

                    ' Outside web mode the grid is refreshed so the new record shows; in web mode
                    ' it is emptied.
                    If TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        LimpaGridControl(Me.GridControl2)
                    End If

                    Me.cbPagamento.Focus()
                    BotaoInserir = True
                    Exit Function
                Else
                    FinalizaGravacao()
                    Me.txtBuscaRapida.Focus()
                    Exit Function
                End If

            Else

                IniciaGravacao(False)

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Abandons insert mode and, if the grid has rows, reloads the record of its first selected row
    ''' into the fields.
    ''' </summary>
    Private Sub BotaoCancela()

        RotinaErro = "BotaoCancela1"

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()
            LimpaTxtTela()

            If Me.GridView2.RowCount <> 0 Then
                Row = Me.GridView2.GetSelectedRows()(0)
                SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(Row, "Código Forma Pagamento"), False)
            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Updates the record that is shown. It requires a loaded code, the Gravar permission, valid
    ''' fields and confirmation. 36 is a Yes/No question box, and 6 is its Yes. Answering No still
    ''' returns True.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        RotinaErro = "BotaoGravar1"

        Try

            If Me.txtCodigo.Text = "" Then
                Exit Function
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then Exit Function

            If MsgBox("Gravar esta ficha?", 36, paf_nome) = 6 Then

                If UpdateRegistro() = False Then Exit Function

                If TemWEB = False Then
                    ' Outside web mode the saved record is read back before the grid is refreshed;
                    ' in web mode the fields and the grid are cleared instead.
                    SelecionaRegistro(Me.txtCodigo.Text, False)
                    ModoCarregamentoGrade()
                Else
                    LimpaTxtTela()
                    LimpaGridControl(Me.GridControl2)
                End If

            End If

            BotaoGravar = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

End Class
