' Provides the ticket registration screen, where each ticket has a name, a number of days, an
' operator discount, a deposit weekday and a bank fee, all stored per store (UsarCLS.ConfigLoja).
' On load, and again after saves in local (non-web) mode, the grid is filled by the
' Tickets_Carrega_Grade procedure, and the chosen row is read back into the edit fields by
' SelecionaRegistro. The form-level flag VariavelGravacao separates the two modes: False means
' browsing or editing an existing record, and True means a new record is being typed. BotaoInserir
' therefore starts an insert on its first press and validates and saves on its second, while
' BotaoGravar updates the selected record. The form-level Row holds a grid row handle that the
' load and cancel routines set and that ModoCarregamentoGrade refocuses after a reload.
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Partial Public Class FRM_Cadastro_Tickets
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If PageLoad reports failure, the form closes at once; any exception is swallowed, so opening
    ''' the form never raises.
    ''' </summary>
    Private Sub FRM_Cadastro_Tickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "CARREGA TELA"
    '--------------------------------------------------------------------------------------------------
    'CARREGA TELA
    '--------------------------------------------------------------------------------------------------
    Private Function PageLoad() As Boolean
        ' The result starts as False, so an exception caught below leaves it False and the Load
        ' handler closes the form.
        PageLoad = False
        ' RotinaErro and the two program/form names are set before any work so that MontaMsgErro
        ' and MontaInsertErro, called in the Catch blocks, can report where the error happened.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Tickets"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            'LIMPA VARIAVEIS USADAS PARA INSERT/UPDATE DE DADOS
            LimpaCampos()

            ' The form starts in browse/edit mode; BotaoInserir reads this flag to decide between
            ' starting an insert and saving one.
            VariavelGravacao = False

            ' The search combo starts on its second item and the deposit weekday combo on its
            ' first.
            cBoxPesquisa.SelectedIndex = 1
            cbDiaSemanaDeposito.SelectedIndex = 0

            ' The grid load and the initial selection happen only in local mode; in web mode the
            ' form opens with just the cleared fields.
            If UsarCLS.TemWEB = False Then 'Roda apenas se for pdv

                'BOTÃO APENAS PARA O LOCAL, NA WEB OUTRO BOTÃO ANIMADO DO STIMULSOFT
                btRestaurar.Visible = True
                'MODO DE CARREGAMENTO DA GRADE
                If ModoCarregamentoGrade() = False Then
                    ' A failed grid load makes PageLoad return False, so the form is closed.
                    PageLoad = False
                    Exit Function
                End If

                ' The empty If branch means there is nothing to select when the grid has no rows.
                If GridView2.RowCount = 0 Then
                Else
                    'Quando abrir o formulário, na grade, deve selecionar o primeiro registro do SQLADO
                    Row = GridView2.GetSelectedRows(0)
                    ' Row is stored at form level so ModoCarregamentoGrade can refocus it later;
                    ' the displayed code is passed with TemGUID False, so the lookup is by numeric
                    ' ticket code.
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Ticket"), False)
                End If

                'SE O BANCO NÃO TIVER INFORMAÇÃO PARA CARREGAR, CHAMA FUNÇÃO PARA INICIAR GRAVAÇÃO
                If GridView2.DataRowCount = 0 Then
                    ' With Load set to True, IniciaGravacao stays silent if the user lacks insert
                    ' permission, so an empty table without permission just leaves the form in
                    ' browse mode.
                    IniciaGravacao(True)
                End If

            End If

            ' This is reached only when no exception occurred and the grid load did not fail.
            PageLoad = True
        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Returns False only when the grid load call fails or an exception occurs; a filtered load or
    ''' an empty grid still returns True.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        'RETORNO SERVE PARA SABER SE DEU ERRO DURANTE A CARGA
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            ' When the quick search box has text, FiltraGrade is used instead of a full load, and
            ' Exit Function skips the row refocus block at the end.
            If txtBuscaRapida.Text <> "" Then 'VAI FILTRAR NO LOADING DO USUARIO
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            Else
                'PARA PDV O CARREGAMENTO É TOTAL
                If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Tickets_Carrega_Grade " & Formata_Numerico_Dados(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then
                    ModoCarregamentoGrade = False
                    Exit Function
                End If

                ' Success is set before the row check, so an empty result is not treated as an
                ' error.
                ModoCarregamentoGrade = True

                ' With no rows, focus goes to the search box, and the early exit skips showing the
                ' grid and refocusing Row.
                If GridView2.RowCount = 0 Then
                    txtBuscaRapida.Focus()
                    Exit Function
                End If

                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        'LINHA PARA CASO UPDATE, MANTENHA SELECIONADA NA GRADE A LINHA EM QUE O USUARIO ESTAVA
        Try
            ' Row may hold a handle from an earlier grid load; an error while setting focus is
            ' ignored so it cannot affect the result.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try
    End Function

#End Region

#Region "INICIA GRAVAÇÃO"
    '--------------------------------------------------------------------------------------------------
    'INICIA GRAVAÇÃO
    '--------------------------------------------------------------------------------------------------
    Private Function DesabilitaBotoesToolBar()
        ' Switches the toolbar to insert mode: the Novo button's caption changes to "Gravar Nova
        ' Ficha", because its next press saves; only Cancel (F4) stays active, and Save and Delete
        ' lose their shortcuts so they cannot fire while a new record is being typed.
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Restores browse mode: Novo offers a new record again, Save (F5) and Delete (F6) are enabled,
    ''' and Cancel is disabled with no shortcut.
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
    ''' <summary>
    ''' Load is True when called automatically from PageLoad, which suppresses the access-denied
    ''' message; a manual press without the Inserir permission shows it.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If

            ' Order matters: the flag is set and the toolbar switched before the fields are
            ' cleared, so the next Novo press is treated as a save.
            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            txtNomeTicket.Focus()

            LimpaCampos()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Runs after a successful insert when the user declines to add more: it returns to browse
    ''' mode, reloads the new record by its GUID and focuses it in the grid.
    ''' </summary>
    Private Sub FinalizaGravacao()
        UsarCLS.RotinaErro = "FinalizaGravacao"
        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            'SELECIONA O REGISTRO COM O GUID
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is emptied rather than reloaded.
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing

            Else
                'MODO DE CARREGAMENTO DA GRADE
                If ModoCarregamentoGrade() = False Then
                    ' If the grid reload fails, the search for the new row is skipped.
                    Exit Sub
                End If

                If GridView2.RowCount = 0 Then
                Else
                    ' A linear scan compares each row's displayed code with the code
                    ' SelecionaRegistro just placed in lblCodigoTicket, and the first match gets
                    ' focus.
                    For Contador As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(Contador, "Código Ticket") = lblCodigoTicket.Text Then
                            'Selecionando a linha 
                            GridView2.FocusedRowHandle = Contador
                            Exit For
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "INSERIR REGISTRO"
    '--------------------------------------------------------------------------------------------------
    'INSERIR REGISTRO
    '--------------------------------------------------------------------------------------------------
    Private Function InserirRegistro() As Boolean
        ' The result stays False on failure; the caller then stays in insert mode with the typed
        ' values intact.
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"
        Dim Insert As String = ""

        Try

            ' A new GUID is stored at form level and sent with the insert, because a new record
            ' has no ticket code on screen yet, and FinalizaGravacao uses the GUID to find it.
            GUID = System.Guid.NewGuid.ToString

            ' The parameter order must match the procedure: name, user, days, discount, weekday
            ' text, bank fee, store, GUID; text values go through Formata_Texto_Dados and numeric
            ' ones through Formata_Numerico_Dados.
            Insert &= "Execute Tickets_Inserir_Registro "
            Insert &= Formata_Texto_Dados(txtNomeTicket.Text)
            Insert &= "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Insert &= "," & Formata_Numerico_Dados(txtNDias.Text)
            Insert &= "," & Formata_Numerico_Dados(txtDescontoOperadora.Text)
            Insert &= "," & Formata_Texto_Dados(cbDiaSemanaDeposito.Text)
            Insert &= "," & Formata_Numerico_Dados(txtTaxaBancaria.Text)
            Insert &= "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Insert &= "," & Formata_Texto_Dados(GUID)

            ' A False return from the shared insert/update call makes this function return False
            ' without any message of its own.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Insert, UsarCLS.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "UPDATE REGISTRO"
    '--------------------------------------------------------------------------------------------------
    'UPDATE REGISTRO
    '--------------------------------------------------------------------------------------------------
    Private Function UpdateRegistro() As Boolean
        ' Sends the same editable fields as the insert, plus the current time and the user as last
        ' updater; the record is identified by the ticket code in the label together with the
        ' store.
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Dim Update As String = ""
        Try

            Update &= "Execute Tickets_Update_Registro "
            Update &= Formata_Texto_Dados(txtNomeTicket.Text)
            ' The update timestamp comes from the client clock through Formata_Data_Dados_ST.
            Update &= "," & Formata_Data_Dados_ST(Now)
            Update &= "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Update &= "," & Formata_Numerico_Dados(txtNDias.Text)
            Update &= "," & Formata_Numerico_Dados(txtDescontoOperadora.Text)
            Update &= "," & Formata_Texto_Dados(cbDiaSemanaDeposito.Text)
            Update &= "," & Formata_Numerico_Dados(txtTaxaBancaria.Text)
            ' The ticket code is taken from the label; BotaoGravar refuses to run when the label
            ' is empty.
            Update &= "," & Formata_Numerico_Dados(lblCodigoTicket.Text)
            Update &= "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)

            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, Update, UsarCLS.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            End If

            UpdateRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "SELECIONA REGISTRO"
    '--------------------------------------------------------------------------------------------------
    'SELECIONA REGISTRO
    '--------------------------------------------------------------------------------------------------
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' The wait cursor is restored in the Finally block, whether or not the lookup succeeds.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        Dim Select_Registro_Sql As String
        Try

            'LIMPA OS CAMPOS
            LimpaCampos()

            ' TemGUID picks the procedure: the GUID is sent as text after an insert, and the
            ' numeric ticket code is sent otherwise.
            If TemGUID = True Then
                Select_Registro_Sql = "Execute Tickets_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Else
                Select_Registro_Sql = "Execute Tickets_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            End If

            Dim SelectDataSet As DataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Select_Registro_Sql, UsarCLS.TemWEB)

            ' Values are read from the first row of the first table; when no row comes back the
            ' loop body never runs, and the fields keep the defaults set by LimpaCampos.
            For Contador As Integer = 0 To SelectDataSet.Tables(0).Rows.Count - 1
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Código Ticket")) Then
                    lblCodigoTicket.Text = Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Código Ticket"))
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Operador"))
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored update date equal to 01/01/1900 is shown as an empty field instead
                    ' of a date.
                    If SelectDataSet.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date string is cut to at most 11 characters and trimmed, so a
                        ' normal 10-character short date passes through unchanged.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(SelectDataSet.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, _
                                                                                             1, 11))
                    End If
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Nome Ticket")) Then
                    txtNomeTicket.Text = Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Nome Ticket"))
                End If

                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("No Dias")) Then
                    txtNDias.Text = Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("No Dias"))
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Desconto")) Then
                    ' The value is turned into text and then formatted with two decimals, so a
                    ' stored 3.5 shows as 3.50 using the current culture's separators.
                    txtDescontoOperadora.Text = FormatNumber(Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Desconto")), 2)
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Dia da Semana")) Then
                    cbDiaSemanaDeposito.Text = Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Dia da Semana"))
                End If
                If Not IsDBNull(SelectDataSet.Tables(0).Rows(0).Item("Taxa Bancária")) Then
                    txtTaxaBancaria.Text = FormatNumber(Convert.ToString(SelectDataSet.Tables(0).Rows(0).Item("Taxa Bancária")), 2)
                End If

            Next

            SelecionaRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' This runs in every case, so an exception cannot leave the wait cursor showing.
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

#Region "LIMPA TELA"
    '--------------------------------------------------------------------------------------------------
    'LIMPA TELA
    '--------------------------------------------------------------------------------------------------
    Private Sub LimpaCampos()
        ' Resets the fields to their defaults: no ticket code, the current user as operator, days
        ' as a formatted zero, and discount and bank fee as zero with two decimals; the deposit
        ' weekday combo is not reset and keeps its last value.
        Try
            lblCodigoTicket.Text = ""
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtNomeTicket.Text = ""
            txtNDias.Text = FormatNumber(0, 0)
            txtDescontoOperadora.Text = FormatNumber(0, 2)
            txtTaxaBancaria.Text = FormatNumber(0, 2)
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "VERIFICA CAMPOS OBRIGATÓRIOS"
    '--------------------------------------------------------------------------------------------------
    'VERIFICA CAMPOS OBRIGATÓRIOS
    '--------------------------------------------------------------------------------------------------
    Private Function VerificaCamposObrigatorio() As Boolean
        ' Checks only for blank text, in screen order; the first blank field shows a message,
        ' takes focus and ends the check, so formatted zeros from LimpaCampos pass and a fresh
        ' form fails only on the name.
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            If txtNomeTicket.Text = "" Then
                MsgBox("Formato inválido: Nome do Ticket em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtNomeTicket.Focus()
                Exit Function
            End If
            If txtNDias.Text = "" Then
                MsgBox("Formato inválido: Nº de Dias em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtNDias.Focus()
                Exit Function
            End If
            If txtDescontoOperadora.Text = "" Then
                MsgBox("Formato inválido: Desconto em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtDescontoOperadora.Focus()
                Exit Function
            End If
            If cbDiaSemanaDeposito.Text = "" Then
                MsgBox("Formato inválido: Dia da Semana p/ Depósito em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                cbDiaSemanaDeposito.Focus()
                Exit Function
            End If
            If txtTaxaBancaria.Text = "" Then
                MsgBox("Formato inválido: Taxa Bancária em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtTaxaBancaria.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "BOTÃO INSERIR"
    '-----------------------------------------------------------------------------------------------------------------------
    ' BOTÃO INSERIR
    '-----------------------------------------------------------------------------------------------------------------------
    Private Function BotaoInserir() As Boolean

        ' Has two roles, chosen by VariavelGravacao: outside insert mode it starts one, and inside
        ' insert mode it validates and inserts.
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"

        Try
            'SE FOR NOVO < VAR = FALSE >.. SE FOR GRAVAÇÃO < VAR = TRUE >
            If VariavelGravacao = True Then 'GRAVAÇÃO
                'VERIFICA SE HÁ CAMPOS OBRIGATÓRIOS VAZIOS
                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' The discount text is normalised by FormataPreco and converted by C_dblCampo
                ' before it is compared; exactly 100 is accepted, and 100.01 is rejected and the
                ' field cleared.
                If C_dblCampo(FormataPreco(Me.txtDescontoOperadora.Text)) > C_dblCampo("100") Then
                    MsgBox("O valor do desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(txtDescontoOperadora, False)
                    Exit Function
                End If

                ' A failed insert leaves insert mode and the typed values unchanged, so the user
                ' can try again.
                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Lets the form repaint before the modal question appears.
                Application.DoEvents()

                ' Answering Yes keeps insert mode (the flag stays True), clears the fields and
                ' refreshes the grid; answering No leaves insert mode through FinalizaGravacao and
                ' selects the new record.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = vbYes Then
                    'LIMPA OS CAMPOS
                    LimpaCampos()

                    'MODO DE CARREGAMENTO DA GRADE
                    If UsarCLS.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtNomeTicket.Focus()
                    Exit Function
                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If

            Else
                ' Outside insert mode the first press only starts insert mode, with a permission
                ' message if the user lacks it.
                IniciaGravacao(False)

            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' The cursor is reset here in case SelecionaRegistro or a grid reload changed it.
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

#Region "BOTÃO CANCELA"
    '-----------------------------------------------------------------------------------------------------------------------
    ' BOTÃO CANCELA
    '-----------------------------------------------------------------------------------------------------------------------
    Private Sub BotaoCancela()
        ' Leaves insert mode without saving and reloads the selected grid row into the fields, as
        ' PageLoad does.
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            ' The empty If branch leaves the fields cleared when the grid has no rows.
            If GridView2.RowCount = 0 Then
            Else
                'Quando abrir o formulário, na grade, deve selecionar o primeiro registro do SQLADO
                Row = GridView2.GetSelectedRows(0)
                Dim Codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Ticket")
                SelecionaRegistro(Codigo, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "BOTÃO GRAVAR"
    '-----------------------------------------------------------------------------------------------------------------------
    ' BOTÃO GRAVAR
    '-----------------------------------------------------------------------------------------------------------------------
    Private Function BotaoGravar() As Boolean
        ' The checks run in this order: a record must be selected, the user needs the Gravar
        ' permission, required fields must be filled, the discount must not exceed 100, and the
        ' user must confirm; only then is the update sent.
        BotaoGravar = False
        UsarCLS.RotinaErro = "BotaoGravar1"

        Try

            ' An empty code label means no existing record is loaded, for example while in insert
            ' mode or when the grid was empty.
            If lblCodigoTicket.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            'VERIFICA SE HÁ CAMPOS OBRIGATÓRIOS VAZIOS
            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If

            'VARIFICA SE O DESCONTO É MAIOR QUE 100 %
            If C_dblCampo(FormataPreco(Me.txtDescontoOperadora.Text)) > C_dblCampo("100") Then
                MsgBox("O valor do desconto não pode ser maior que 100% !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtDescontoOperadora, False)
                Exit Function
            End If

            ' Answering No cancels without changing anything.
            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = vbNo Then
                BotaoGravar = False
                Exit Function
            End If

            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If

            ' After the update, local mode reloads the grid, and ModoCarregamentoGrade refocuses
            ' Row; web mode clears both the fields and the grid instead.
            If UsarCLS.TemWEB = False Then
                'MODO DE CARREGAMENTO DA GRADE
                ModoCarregamentoGrade()
                txtBuscaRapida.Focus()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

End Class
