' Maintains the financial accounts of the current store (ConfigLoja) through one form. A grid
' (GridControl2/GridView2) lists the accounts, and the text boxes show the selected one. Every
' read and write is a stored-procedure call named Contas_Financeiras_*, built as a string with the
' Formata_* helpers. VariavelGravacao is the shared mode flag: while it is True the form is
' entering a new record, the toolbar changes labels and shortcuts, and navigation, grid clicks and
' closing are blocked. Loading starts at PageLoad and selection flows through SelecionaRegistro.
' Inserts, updates and deletes end by reloading the grid and reselecting a row, except under
' TemWEB, where the grid is emptied and only filtered searches fill it.
Imports FuncoesDados.UsarCLS
Imports FuncoesDados
Public Class FRM_Cadastro_Contas_Financeiras

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
    End Sub

#Region "Declarações"
    ''' <summary>
    ''' Permission flags for inserting, saving and deleting. They start False and nothing in this
    ''' class sets them, so IniciaGravacao, BotaoGravar and BotaoExcluir deny access unless they are
    ''' set to True from outside before those actions run.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    ''' <summary>
    ''' True only between IniciaGravacao and FinalizaGravacao or BotaoCancela. BotaoInserir, the
    ''' Enter handlers on chkContaCaixa and txtLimite, navigation and closing all read it to tell
    ''' new-record mode from browse mode.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the last selected row, kept between calls: ModoCarregamentoGrade
    ''' refocuses it after a reload, and BotaoExcluir reuses it to pick the row that follows a
    ''' delete.
    ''' </summary>
    Private Row As Double
    Private CodigoNovo, GUID As String
    ''' <summary>
    ''' Lets the Paint handler set the starting focus only on the first paint.
    ''' </summary>
    Private AberturaTela As Boolean = True
#End Region

#Region "Eventos do Formulário"

    ''' <summary>
    ''' Closes the form when PageLoad reports failure, such as a failed grid load or a caught
    ''' exception.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
            End If
        Catch tr As Exception

        End Try
    End Sub

#End Region

#Region "Carrega Registro"

    ''' <summary>
    ''' Prepares the form in order: clears the fields, sets the default search criterion, loads the
    ''' grid and fills the fields from the selected row. It returns False only when the grid load
    ''' fails or an exception is caught.
    ''' </summary>
    Private Function PageLoad() As Boolean
        ' The result starts False so that any early exit or caught exception reports failure; the
        ' other Boolean routines here follow the same pattern.
        PageLoad = False
        ' Each routine stores its name in UsarCLS.RotinaErro before working, and its Catch passes
        ' the exception message to MontaMsgErro and MontaInsertErro.
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Cadastro Contas Financeiras"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            ' Clears the detail fields before anything is loaded. If the criterion set below
            ' actually changes the index, SelectedIndexChanged runs SelecionaCriterio. That clears
            ' the search box, and because index 5 falls into its Case Else, it allows plain text
            ' of up to 50 characters.
            LimpaCampos()

            'Variavel para controle de gravação
            VariavelGravacao = False

            'Criterio padrão do combo
            cBoxPesquisa.SelectedIndex = 5

            'Verifica se está lendo o banco em terminais Citrix/WEB ?
            If TemWEB = True Then
                ' Under TemWEB the grid is not loaded at open, so the form starts empty and a
                ' filtered search must fill it.
                Return True
            Else
                ' The restore button, which clears the search and reloads the full list, is shown
                ' only outside TemWEB.
                btRestaurar.Visible = True
            End If

            ' EXIBE GRADE COM DADOS
            If ModoCarregamentoGrade() = False Then
                Return False
            End If

            '**********************************
            'Seleciona 1 registro para carregar 
            'os campos com algum registro
            '**********************************
            If Not GridView2.RowCount = 0 Then

                'Pega a linha selecionada (Onde a segunda linha começa com 0 na posição [0,0])
                Row = GridView2.GetSelectedRows()(0)
                'Carrega campos de acordo com a linha
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Conta"), False)

            End If


            '***********************************************
            'AUTOMATICAMENTE INICIA GRAVAÇÃO NOVO REGISTRO
            '***********************************************
            If GridView2.DataRowCount = 0 Then
                ' With an empty grid the form goes straight into new-record mode. Passing True
                ' keeps IniciaGravacao silent when Inserir is False, so a user without insert
                ' permission just sees an empty form.
                IniciaGravacao(True)
            End If

            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the grid. If the quick-search box has text, it reapplies that filter through
    ''' FiltraGrade and reports success whatever the filter found; otherwise it loads all accounts
    ''' with Contas_Financeiras_Carrega_Grade. After a load it focuses the search box when the grid
    ''' is empty, or shows and focuses the grid, and finally tries to refocus the handle stored in
    ''' Row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            '***********************************************************
            'EXIBE GRADE DE ACORDO COM O CRITÉRIO PASSADO
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ' Keeps the user's filter in place after inserts, saves and deletes instead of
                ' replacing it with the full list.
                Return True
            End If

            If CarregaGridTotalLocal(ConexaoDados, GridControl2, "Execute Contas_Financeiras_Carrega_Grade " & Formata_Numerico_Dados(ConfigLoja), TemWEB) = False Then
                Return False
            Else
                ModoCarregamentoGrade = True
            End If

            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                ' Exit Function here also skips the refocus of Row below, since an empty grid has
                ' no row to land on; the result is already True.
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Runs in its own Try so that any failure setting a stale Row handle is ignored rather
        ' than reported.
        Try
            GridView2.FocusedRowHandle = Row
        Catch tr As Exception

        End Try

    End Function

#End Region

#Region "Rotinas para manipulação de campos e gravação de flag"
    ''' <summary>
    ''' Resets every detail field to its empty state. The limit becomes 0 with two decimal places,
    ''' matching how SelecionaRegistro formats a loaded limit.
    ''' </summary>
    Private Sub LimpaCampos()
        UsarCLS.RotinaErro = "LimpaCampos"
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigoConta.Text = ""
            txtNomeConta.Text = ""
            txtContaCorrente.Text = ""
            txtCodAgencia.Text = ""
            txtNomeAgencia.Text = ""
            txtLimite.Text = FormatNumber(0, 2)
            chkContaCaixa.Checked = False
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Puts the toolbar in new-record mode: the New button becomes the save-new action and Cancel
    ''' is enabled on F4. Save and Delete are disabled and their F5 and F6 shortcuts are removed.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: F5 and F6 go back to Save and Delete, and
    ''' F4 is taken from Cancel.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Métodos para gravação"
    ''' <summary>
    ''' Enters new-record mode when Inserir allows it. Load is True when called from PageLoad, which
    ''' suppresses the access-denied message. It clears the fields and unlocks the code box so the
    ''' user can type the new account code. Exceptions are swallowed without a report.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Inserir = False Then
                If Load = False Then MontaMsgBox("Acesso negado!", TipoIcone.Erro, paf_nome)
                Exit Sub
            End If

            VariavelGravacao = True

            'Desabilita botões
            DesabilitaBotoesToolBar()
            LimpaCampos()

            txtCodigoConta.ReadOnly = False
            txtCodigoConta.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves new-record mode when the user stops adding records. It restores the toolbar, locks
    ''' the code box again and loads a record through SelecionaRegistro with Maximo True. Outside
    ''' TemWEB it then reloads the grid and focuses the row whose code matches the code box.
    ''' </summary>
    Private Sub FinalizaGravacao()
        UsarCLS.RotinaErro = "FinalizaGravacao1"
        Try
            VariavelGravacao = False
            'Habilita botões
            HabilitaBotoesToolBar()

            txtCodigoConta.ReadOnly = True

            ' Maximo True is forwarded to Contas_Financeiras_Seleciona_Registro as its third
            ' argument, with GUID as the code.
            SelecionaRegistro(GUID, True)

            If TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Sub
            Else
                If ModoCarregamentoGrade() = False Then
                    Exit Sub
                End If
                If Not GridView2.RowCount = 0 Then

                    ' Linear scan by displayed code: with rows coded 3, 7 and 9 and 7 in the code
                    ' box, focus lands on handle 1. If nothing matches, the focus set by
                    ' ModoCarregamentoGrade stays.
                    For I As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(I, "Código Conta") = txtCodigoConta.Text Then
                            GridView2.FocusedRowHandle = I
                            Exit For
                        End If
                    Next

                End If
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Inserir Registro"
    ''' <summary>
    ''' Builds the insert call with its arguments in this order: name, operator, current date and
    ''' time, store, limit, agency name, agency code, account number, cash-account flag and, last,
    ''' the account code. The code is checked for a duplicate before executing. A duplicate clears
    ''' and focuses the code box and returns False, so BotaoInserir stays in new-record mode.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try

            Dim Sql As String

            Sql += ""
            Sql += "Execute Contas_Financeiras_Inserir_Registro "
            Sql += Formata_Texto_Dados(txtNomeConta.Text)
            Sql += "," & Formata_Texto_Dados(ConfigUsuarioNome)
            Sql += "," & Formata_DataHora_Dados_ST(Now())
            Sql += "," & Formata_Numerico_Dados(ConfigLoja)
            ' The limit and the code are sent as numbers, the other fields as text, and the
            ' checkbox through Formata_Booelano_Dados.
            Sql += "," & Formata_Numerico_Dados(txtLimite.Text)
            Sql += "," & Formata_Texto_Dados(txtNomeAgencia.Text)
            Sql += "," & Formata_Texto_Dados(txtCodAgencia.Text)
            Sql += "," & Formata_Texto_Dados(txtContaCorrente.Text)
            Sql += "," & Formata_Booelano_Dados(chkContaCaixa.Checked)
            Sql += "," & Formata_Numerico_Dados(txtCodigoConta.Text)

            'VERIFICA DADO REPETIDO
            If VerificaCodigoRepetido(ConexaoDados, "Código Conta", "Execute Contas_Financeiras_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoConta.Text) & "," & Formata_Numerico_Dados(ConfigLoja)) = True Then
                LimpaeFoco(txtCodigoConta, False)
                Exit Function
            End If

            ' Runs on ConexaoDados, the same connection used by the duplicate check and by the
            ' delete.
            If InserirAtualizaRegistro(ConexaoDados, Sql, TemWEB) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "UpdateRegistro"

    ''' <summary>
    ''' Builds the update call with the account code and store first, followed by name, operator,
    ''' current date and time, limit, agency name, agency code, account number and cash flag. It
    ''' runs on ConexaoFuncoesDados.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Try

            Dim Sql As String

            Sql += ""
            Sql += "Execute Contas_Financeiras_Update_Registro "
            Sql += Formata_Texto_Dados(txtCodigoConta.Text)
            Sql += "," & Formata_Numerico_Dados(ConfigLoja)
            Sql += "," & Formata_Texto_Dados(txtNomeConta.Text)
            Sql += "," & Formata_Texto_Dados(ConfigUsuarioNome)
            Sql += "," & Formata_DataHora_Dados_ST(Now())
            Sql += "," & Formata_Numerico_Dados(txtLimite.Text)
            Sql += "," & Formata_Texto_Dados(txtNomeAgencia.Text)
            Sql += "," & Formata_Texto_Dados(txtCodAgencia.Text)
            Sql += "," & Formata_Texto_Dados(txtContaCorrente.Text)
            Sql += "," & Formata_Booelano_Dados(chkContaCaixa.Checked)

            If InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, TemWEB) = False Then
                Return False
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "Seleciona Registro"

    ''' <summary>
    ''' Loads one account into the detail fields from Contas_Financeiras_Seleciona_Registro, passing
    ''' the code, the store and Maximo. The fields are cleared first, then filled from the first row
    ''' of the first table, each only when its column is not DBNull. An empty result leaves a blank
    ''' form while still returning True. The wait cursor is restored in Finally even on error.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        SelecionaRegistro = False
        Cursor.Current = Cursors.WaitCursor
        Try
            UsarCLS.RotinaErro = "SelecionaRegistro1"

            LimpaCampos()

            Dim dataSet As DataSet
            Dim I As Integer
            Dim Sql As String

            Sql = "Execute Contas_Financeiras_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(ConfigLoja) & "," & Formata_Booelano_Dados(Maximo)

            dataSet = RetornaDataSet(ConexaoFuncoesDados, Sql, TemWEB)

            For I = 0 To dataSet.Tables(0).Rows.Count - 1
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Operador"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' The date 01/01/1900 is treated as no date and shown blank. Other dates are
                    ' shown in short date form, trimmed to at most 11 characters.
                    If dataSet.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dataSet.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString(), 1, 11))
                    End If
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Código Conta")) Then
                    txtCodigoConta.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Código Conta"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Nome Conta")) Then
                    txtNomeConta.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Nome Conta"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Conta Corrente")) Then
                    txtContaCorrente.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Conta Corrente"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Agencia")) Then
                    txtCodAgencia.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Agencia"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Nome Agencia")) Then
                    txtNomeAgencia.Text = Convert.ToString(dataSet.Tables(0).Rows(0).Item("Nome Agencia"))
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Limite")) Then
                    ' The limit is shown with two decimals, so 1500 becomes 1,500.00 in a culture
                    ' that groups thousands with commas.
                    txtLimite.Text = FormatNumber(Convert.ToString(dataSet.Tables(0).Rows(0).Item("Limite")), 2)
                End If
                If Not IsDBNull(dataSet.Tables(0).Rows(0).Item("Conta Caixa")) Then
                    chkContaCaixa.Checked = CBoolMister(Convert.ToString(dataSet.Tables(0).Rows(0).Item("Conta Caixa")))
                End If
            Next

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

#End Region

#Region "Altera Situação Cadastro"

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Serves both states of the New button. In browse mode it starts a new record. In new-record
    ''' mode it validates, inserts and asks whether to add more: Yes clears the fields and refreshes
    ''' the grid (or empties it under TemWEB) while staying in new-record mode, and No ends the mode
    ''' through FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"
        Try

            If VariavelGravacao = True Then

                'VERIFICA CAMPOS OBRIGATÓRIOS ANTES DE INICIAR GRAVAÇÃO
                If VerificaCamposObrigatorio() = False Then Return False
                If InserirRegistro() = False Then Return False

                ' Lets pending UI messages run before the modal question, so the form repaints
                ' after the insert.
                Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", TipoIcone.Pergunta, paf_nome) = vbYes Then
                    LimpaCampos()
                    If TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCodigoConta.Focus()
                    Return True
                Else
                    FinalizaGravacao()
                    Return True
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
    ''' Checks the fields in order and stops at the first failure, showing its message and focusing
    ''' that field. The code must be non-blank, must not convert to zero through CDblMister (for
    ''' example 0), and the name must be non-blank.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try

            If Trim(txtCodigoConta.Text) = "" Then
                MontaMsgBox("Formato inválido: Código em branco!", TipoIcone.Exclamacao, paf_nome)
                txtCodigoConta.Focus()
                Exit Function
            End If

            If CDblMister(txtCodigoConta.Text) = 0 Then
                MontaMsgBox("Formato inválido: Código não pode ser zero!", TipoIcone.Exclamacao, paf_nome)
                txtCodigoConta.Focus()
                Exit Function
            End If

            If Trim(txtNomeConta.Text) = "" Then
                MontaMsgBox("Formato inválido: Nome em branco!", TipoIcone.Exclamacao, paf_nome)
                txtNomeConta.Focus()
                Exit Function
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Abandons new-record mode without saving. It restores the toolbar, locks the code box and
    ''' reloads the record of the grid's selected row, or leaves blank fields when the grid is
    ''' empty.
    ''' </summary>
    Private Sub BotaoCancela()
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False
            'Habilita botões
            HabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigoConta.ReadOnly = True

            'Pega a linha selecionada
            If GridView2.RowCount <> 0 Then
                ' GetSelectedRows()(0) takes the first selected handle; the grid was just checked
                ' to have rows.
                Row = GridView2.GetSelectedRows()(0)
                Dim Codigo As Object
                Codigo = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                SelecionaRegistro(Codigo, False)
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves changes to the shown record. A code must be present, Gravar must allow saving, the
    ''' required fields must pass and the user must confirm; any failure returns False without
    ''' writing.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        UsarCLS.RotinaErro = "BotaoGravar1"
        Try

            If txtCodigoConta.Text = "" Then
                MontaMsgBox("Selecione algum registro!", TipoIcone.Exclamacao, paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", TipoIcone.Erro, paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then Return False

            If MontaMsgBox("Gravar esta ficha?", TipoIcone.Pergunta, paf_nome) = vbNo Then
                Return False
            End If

            If UpdateRegistro() = False Then Return False

            'VERIFICA SE ESTÁ WEB
            If TemWEB = False Then
                SelecionaRegistro(txtCodigoConta.Text, False)
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            Return True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the shown account of the store after checking that a code is present, that Excluir
    ''' allows it, and that the user confirms. Outside TemWEB it reloads the grid and selects the
    ''' record now at the old position, or clears the fields if the grid became empty. Under TemWEB
    ''' it empties the grid and the form.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        UsarCLS.RotinaErro = "BotaoExcluir1"
        Try
            If txtCodigoConta.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado!", TipoIcone.Exclamacao, paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                MontaMsgBox("Acesso negado!", TipoIcone.Erro, paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir a Conta: " & txtNomeConta.Text & "?", TipoIcone.PerguntaNao, paf_nome) = vbNo Then
                Return False
            End If

            Dim Sql As String
            Sql = "Execute Contas_Financeiras_Delete_Registro " & Formata_Numerico_Dados(txtCodigoConta.Text) & "," & Formata_Numerico_Dados(ConfigLoja)

            If InserirAtualizaRegistro(ConexaoDados, Sql, TemWEB) = False Then
                Return False
            End If

            If TemWEB = False Then
                If ModoCarregamentoGrade() = False Then
                    Return False
                End If

                If Not GridView2.RowCount = 0 Then
                    Dim CodigoSelecionado As Object
                    CodigoSelecionado = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                    ' An empty code means the old position is past the end because the last row
                    ' was deleted, so the new last row is chosen: deleting handle 2 of 3 rows
                    ' leaves 2 rows and selects handle 1.
                    If CodigoSelecionado = "" Then
                        'Caso seja a ultima linha, então seleciona o anterior
                        Row = GridView2.RowCount - 1
                        CodigoSelecionado = GridView2.GetRowCellDisplayText(Row, "Código Conta")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(CodigoSelecionado, False)
                Else
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Fecha Tela"
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation before closing, and refuses while a new record is being entered. The
    ''' result 6 is the Yes value of the message box.
    ''' </summary>
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Try

            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", TipoIcone.Pergunta, UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                Else
                    Exit Sub
                End If
                Exit Sub
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", TipoIcone.Exclamacao, UsarCLS.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Navegação"
    ''' <summary>
    ''' Navigation is ignored in new-record mode so that a loaded record does not overwrite the
    ''' fields being typed.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
                Exit Sub
            Else
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
                Exit Sub
            Else
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

#End Region

#Region "Busca Rápida"
    ''' <summary>
    ''' Enter in the search box applies the filter, the same as btFiltrar.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clearing the search first makes ModoCarregamentoGrade load the full list instead of
    ''' reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        UsarCLS.RotinaErro = "btRestaurar_Click"
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Refills the grid from the quick search. Blank text is rejected, and under TemWEB fewer than
    ''' 3 characters are rejected too. The visible text of the criterion combo and the store go to
    ''' the procedure along with the search value.
    ''' </summary>
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Try
            Dim Sql As String

            'VERIFICA CAMPO EM BRANCO
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", TipoIcone.Exclamacao, paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            'VERIFICA SE ESTA NA WEB
            If TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                MontaMsgBox("Só serão aceitos acima de 2 caracteres!", TipoIcone.Exclamacao, paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Indexes 1 and 3 send the text as a number, 4 and 5 wrap it in % for a contains
            ' match, and 0 and 2 send it as typed. For example, index 4 with ban sends %ban%,
            ' while index 0 sends ban unchanged.
            Select Case cBoxPesquisa.SelectedIndex
                'VERIFICA CÓDIGO + LOJA
                Case 1, 3
                    'Filtra Grade de acordo com o Código
                    Sql = "Execute Contas_Financeiras_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(ConfigLoja)

                    'Filtro por Like + LOJA
                Case 4, 5
                    'Filtra Grade de acordo com o Nome
                    Sql = "Execute Contas_Financeiras_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(ConfigLoja)

                    'FILTRO POR IGUAL + LOJA
                Case 0, 2
                    'Filtra Grade de acordo com o Nome
                    Sql = "Execute Contas_Financeiras_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(ConfigLoja)
            End Select

            If CarregaGridTotalLocal(ConexaoDados, GridControl2, Sql, TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", TipoIcone.Exclamacao, paf_nome)
                Exit Sub
            End If

            ' An empty result is reported, and the grid is left empty with focus back in the
            ' search box.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", TipoIcone.Informacao, paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch tr As Exception

        End Try
    End Sub
#End Region

#Region "Seleciona Critério"
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            SelecionaCriterio()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box whenever the criterion changes and sets its input format. Index 1 uses
    ''' the Codigo_Loja format and index 3 the decimal format, both up to 8 characters; every other
    ''' index accepts plain text up to 50.
    ''' </summary>
    Private Sub SelecionaCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Codigo_Loja
                    txtBuscaRapida.MaxLength = 8
                Case 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.FormatoDecimal
                    txtBuscaRapida.MaxLength = 8
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch tr As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            ' Left arrow in the criterion combo moves back to the search box.
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

#End Region

#Region "Leitura de dados da Grade"
    ''' <summary>
    ''' Moves to the next grid row and loads its record. It stops on an empty grid or at the last
    ''' row: with 5 rows and handle 4 selected, 4 + 1 equals 5. It also stops if the next handle
    ''' shows an empty code. The record is loaded before the focus moves, and Row keeps the old
    ''' handle.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try

            'VERIFICA SE NÃO ESTÁ NA ULTIMA LINHA
            If Not GridView2.RowCount = 0 Then
                If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows()(0)
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Conta")

            If Codigo = "" Then
                Exit Sub
            End If

            SelecionaRegistro(Codigo, False)

            GridView2.FocusedRowHandle = Row + 1


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro for the previous row; it stops at handle 0 or on an empty grid.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try

            'VERIFICA SE NÃO ESTÁ NA PRIMEIRA LINHA
            If Not GridView2.RowCount = 0 Then
                If GridView2.GetSelectedRows()(0) = 0 Then
                    Exit Sub
                End If
            Else
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Conta"), False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record of the focused row; a negative handle is skipped because no code is read
    ''' for it.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then
                Exit Sub
            End If

            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row, "Código Conta")

            SelecionaRegistro(Codigo, False)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A click on the grid loads the clicked record only in browse mode.
    ''' </summary>
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs on KeyUp so the grid has already moved its focus when the record is read, and only in
    ''' browse mode. Enter loads the record and moves to the code box in both modes. Only outside
    ''' TemWEB do the arrow and page keys also load the record, so under TemWEB a record is fetched
    ''' only on Enter.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                'VERIFICA SE ESTÁ WEB
                If TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtCodigoConta.Focus()
                        e.Handled = False
                        Exit Sub
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        SelecionaLinhaGrid()
                        txtCodigoConta.Focus()
                        e.Handled = False
                        Exit Sub
                    End If
                    If e.KeyCode = Keys.Down Or _
                        e.KeyCode = Keys.PageDown Or _
                        e.KeyCode = Keys.Up Or _
                        e.KeyCode = Keys.PageUp Then
                        SelecionaLinhaGrid()
                        e.Handled = False
                        Exit Sub
                    End If
                End If
                Exit Sub
            Else
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Form-level keys in browse mode: PageDown and PageUp step through the grid, and Escape asks
    ''' to close.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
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

            If e.KeyCode = Keys.Escape And VariavelGravacao = False Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

#End Region

    Private Sub chkMalaDireta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Turns Enter into Tab so the focus moves to the next control.
            If e.KeyChar = ChrW(13) Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on this last field commits the form: insert in new-record mode, update otherwise.
    ''' </summary>
    Private Sub chkContaCaixa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkContaCaixa.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch tr As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the starting focus once: the search box under TemWEB or when the grid has data,
    ''' otherwise the code box for typing the first account.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Financeiras_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try

            If AberturaTela = True Then
                If TemWEB = True Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigoConta.Focus()
                    End If
                End If
            End If
            AberturaTela = False

        Catch tr As Exception

        End Try
    End Sub

    Private Sub chkContaCaixa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkContaCaixa.CheckedChanged

    End Sub

    Private Sub txtLimite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLimite.TextChanged

    End Sub

    ''' <summary>
    ''' Same Enter behavior as the cash-account checkbox: insert in new-record mode, update
    ''' otherwise.
    ''' </summary>
    Private Sub txtLimite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLimite.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
                Exit Sub
            End If
        Catch tr As Exception

        End Try
    End Sub
End Class
