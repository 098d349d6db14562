' Maintains a database list of terminal codes paired with IP addresses through a DevExpress form:
' a grid shows the list, text boxes hold one record, and stored-procedure commands insert, update,
' delete and search. On load, PageLoad clears the fields and, outside web mode, fills the grid
' through ModoCarregamentoGrade and shows the selected row through SelecionaRegistro. The
' VariavelGravacao flag marks insert mode. IniciaGravacao sets it; FinalizaGravacao and
' BotaoCancela clear it; navigation, grid clicks, Enter in the IP box and closing all check it.
' The Row field carries the current grid row handle between navigation, cancel, delete and each
' grid reload. When the user confirms closing, AtualizarArquivoTCPIP writes the full list to an
' INI file and copies it to the Windows system directory.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System.IO

Public Class FRM_Cadastro_IPS_Gradual
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIÁVEIS DA CLASSE"
    ''' <summary>
    ''' Permission read only by IniciaGravacao; as a Boolean field it starts False, so starting a
    ''' new record is refused unless it is set to True before use.
    ''' </summary>
    Public Inserir As Boolean
    ''' <summary>
    ''' Permission read by BotaoGravar before an update; False by default, which makes saving an
    ''' existing record show the access-denied message.
    ''' </summary>
    Public Gravar As Boolean
    ''' <summary>
    ''' Permission read by BotaoExcluir before a delete; False by default, so deletion is refused
    ''' unless it is set.
    ''' </summary>
    Public Excluir As Boolean
    ''' <summary>
    ''' True only while a new record is being typed; while set, navigation and grid selection are
    ''' blocked, Enter in the IP box inserts instead of updating, and closing is refused.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the record last taken from the grid; ModoCarregamentoGrade refocuses it
    ''' after every reload, and BotaoExcluir reuses it to choose the row to show after a delete.
    ''' </summary>
    Private Row As Double
    Private GuidRegistro As String
#End Region

#Region "FUNÇÕES E PROCEDIMENTOS PRINCIPAIS DA TELA"

    ''' <summary>
    ''' PROCEDIMENTO DE CARGA DOS DADOS DA TELA
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the assembly that holds the custom skin with the DevExpress skin manager, so
        ' that skin can be used by this form's controls.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' PageLoad returns False when the grid load fails or an exception is caught, and the
            ' form then closes at once instead of showing an empty screen.
            If (PageLoad() = False) Then
                Me.Close()
            End If

        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FUNÇÃO COM A LÓGICA DE CARREGAMENTO DOS DADOS DA TELA
    ''' </summary>
    Private Function PageLoad() As Boolean
        ' The result stays False unless every step below completes; a caught exception leaves it
        ' False, so the Load handler closes the form.
        PageLoad = False
        'ABERTURA DA TELA DE ACORDO COM PARAMETROS E ESTIPULACOES
        Try
            'MUDANÇA NO RODAPE DO MSGERRO
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de IPs"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            'OBJETOS PARA CONTROLE DE GRAVAÇÃO
            LimpaCampos()
            ' Starts outside insert mode, so the toolbar, navigation and grid handlers work
            ' normally until IniciaGravacao is called.
            VariavelGravacao = False
            'CRITERIO DE BUSCA PADRÃO
            cBoxPesquisa.SelectedIndex = 1

            'QUANDO JÁ ESTIVER COM A BASE MARCADA COMO WEB, NÃO CARREGA A GRADE AQUI
            If Config.TemWEB = False Then
                ' The restore button is shown only when the grid can be reloaded here, which is
                ' outside web mode.
                btRestaurar.Visible = True
                If (ModoCarregamentoGrade() = False) Then
                    Return False
                Else
                    ' After the load, the first selected row becomes Row and its terminal code is
                    ' read back from the database so the text boxes match the grid.
                    If GridView2.RowCount <> 0 Then
                        Row = GridView2.GetSelectedRows(0)
                        SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Terminal"), False)
                    End If
                    ' With no rows at all, the form goes straight into insert mode; passing True
                    ' keeps IniciaGravacao silent if the Inserir permission is missing.
                    If GridView2.DataRowCount = 0 Then
                        IniciaGravacao(True)
                    End If
                End If
            End If
            'tudo certo, tela carregada
            PageLoad = True
        Catch exc As Exception
            ' Errors are both shown to the user and recorded through MontaInsertErro; the result
            ' stays False.
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNÇÃO LÓGICA DE CARREGAMENTO DA GRADE NO FORMULÁRIO
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ' Returns False on a failed full-list load or a caught exception, and True once the grid
        ' has been filled.
        ModoCarregamentoGrade = False
        Try
            ' When the quick-search box has text, a reload repeats that filter instead of fetching
            ' everything, so saves and deletes keep the user's filtered view.
            If txtBuscaRapida.Text <> "" Then
                'CONSULTA FILTRADA
                Call FiltraGrade()
                ' FiltraGrade shows its own messages and returns nothing, so this path reports
                ' True whatever the filter found.
                ModoCarregamentoGrade = True
                Exit Function
            Else
                'CONSULTA APENAS CARREGANDO TUDO
                If (gradeCarrega(Config.ConexaoDados, GridControl2, "Execute Terminal_IP_Carrega_Grade", Config.TemWEB) = False) Then
                    ' Return skips the focus restore in the second Try below, leaving the grid as
                    ' gradeCarrega left it.
                    Return False
                End If
                ModoCarregamentoGrade = True
                ' An empty grid leaves focus in the search box; Exit Function also skips restoring
                ' the row focus.
                If GridView2.RowCount = 0 Then
                    txtBuscaRapida.Focus()
                    Exit Function
                Else
                    ' The grid is made visible and focused only when it has rows to show.
                    GridControl2.Visible = True
                    GridControl2.Focus()
                End If
            End If
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
        ' Restores focus to the row handle kept in Row; it sits in its own Try with an empty
        ' Catch, so any failure here cannot change the result already set.
        Try
            GridView2.FocusedRowHandle = Row
        Catch exc As Exception
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO PARA DESABILITAR BOTOES DA TOOLBAR PRINCIPAL
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()
        ' Toolbar layout for insert mode: the Novo button becomes the save-new action, Cancel gets
        ' F4, and Gravar and Excluir lose both their enabled state and shortcuts so an update or
        ' delete cannot run while a new record is being typed.
        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)

        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO PARA HABILITAR OS BOTOES DA TOOLBAR PRINCIPAL
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try

            ' Reverses the insert-mode layout: Novo starts a new record again, Cancel and its
            ' shortcut are off, Gravar answers F5 and Excluir answers F6.
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Shortcut.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Shortcut.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Shortcut.F6)

        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO E INICIALIZAÇÃO DE PROCEDIMENTOS PARA INICIAÇÃO DE INSERT DE REGISTROS
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' The permission check comes first; the Load flag separates the automatic call from
            ' PageLoad, which stays silent, from a user action, which gets the access-denied
            ' message.
            If Me.Inserir = False Then
                If Load = False Then
                    MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                End If
                Exit Sub
            End If

            ' The flag is set before the toolbar switch and the field clearing, so any handler
            ' reached meanwhile already sees insert mode; the terminal code is editable only here
            ' and is locked again by FinalizaGravacao and BotaoCancela.
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.ReadOnly = False
            txtCodigo.Focus()

        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO QUE SERVE PARA FINALIZAR UM PROCESSO DE INSERT OU UPDATE
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        ' Leaves insert mode, locks the code field and reloads the just-inserted record by its
        ' code, so operator and update date show what the database stored.
        FinalizaGravacao = False

        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            txtCodigo.ReadOnly = True
            SelecionaRegistro(txtCodigo.Text, True)

            'QUANDO JÁ ESTIVER COM A BASE MARCADA COMO WEB, NÃO CARREGA A GRADE AQUI
            If Config.TemWEB = True Then
                ' In web mode the grid is emptied rather than reloaded.
                GridControl2.DataSource = Nothing
            Else
                'FUNÇÃO DE CARREGAMENTO DA GRADE
                If (ModoCarregamentoGrade() = False) Then
                    Return False
                Else
                    ' Scans the reloaded grid for the row whose terminal equals the saved code and
                    ' focuses the first match; if the current filter hides it, focus stays where
                    ' ModoCarregamentoGrade left it.
                    If GridView2.RowCount <> 0 Then
                        Dim Aux As Int16 = 0
                        For Aux = 0 To GridView2.RowCount - 1
                            If GridView2.GetRowCellDisplayText(Aux, "Terminal") = txtCodigo.Text Then
                                GridView2.FocusedRowHandle = Aux
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If

        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO DE INSERCAO DE REGISTROS
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        ' Builds the insert command with the IP first, then the terminal code, the user name and
        ' the current timestamp; each text value is formatted by Util.Texto.banco before being
        ' joined with commas.
        InserirRegistro = False
        Try
            Dim strInsert As String = String.Empty
            strInsert = strInsert & "Execute Terminal_IP_Inserir_Registro "
            strInsert = strInsert & Util.Texto.banco(txtNome.Text, 0, False)
            strInsert = strInsert & "," & Util.Texto.banco(txtCodigo.Text, 0, False)
            strInsert = strInsert & "," & Util.Texto.banco(Config.ConfigUsuarioNome, 0, False)
            strInsert = strInsert & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(CStr(Now))

            ' Runs the select-by-code procedure first; when that code already exists, the code box
            ' is handed to LimpaeFoco and the function returns False without inserting, so
            ' BotaoInserir stops there.
            If (ComCLS.VerificaCodigoRepetido(Config.ConexaoDados, "Terminal", "Execute Terminal_IP_Seleciona_Registro " & Util.Texto.banco(txtCodigo.Text, 0, False))) Then
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If

            ' The same helper runs inserts and updates; a False result is passed up unchanged.
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strInsert, Config.TemWEB) = False Then
                Return False
            End If
            InserirRegistro = True
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO DE UPDATE DE REGISTROS
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim strUpdate As String = String.Empty
            ' The update command takes the code first, then IP, timestamp and user, an order
            ' different from the insert command; the code box is read-only outside insert mode, so
            ' it always names the record that was loaded.
            strUpdate = strUpdate & "Execute Terminal_IP_Update_Registro "
            strUpdate = strUpdate & Util.Texto.banco(txtCodigo.Text, 0, False)
            strUpdate = strUpdate & "," & Util.Texto.banco(txtNome.Text, 0, False)
            strUpdate = strUpdate & "," & Util.Conversoes.Converters.Formata_DataHora_Dados_ST(CStr(Now))
            strUpdate = strUpdate & "," & Util.Texto.banco(Config.ConfigUsuarioNome, 0, False)

            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, strUpdate, Config.TemWEB) = False Then
                Return False
            End If
            UpdateRegistro = True
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO PARA SELECAO DE UM REGISTRO, RECEBE COMO PARAMETRO O TERMINAL
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' The wait cursor is restored by the Finally block on every path, including a caught
        ' exception.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            ' Fields are cleared first, so a code that returns no rows leaves them blank instead
            ' of showing the previous record.
            LimpaCampos()
            Dim strSelect As String = "Execute Terminal_IP_Seleciona_Registro " & Util.Texto.banco(Codigo, 0, False)
            Dim dsRegistro As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, strSelect, Config.TemWEB, True)
            ' Each pass reads row 0, so with one or more rows the fields end up holding the first
            ' row's values, and with zero rows the loop body never runs.
            For II As Int16 = 0 To dsRegistro.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsRegistro.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = dsRegistro.Tables(0).Rows(0).Item("Operador")
                End If
                If Not IsDBNull(dsRegistro.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' The specific placeholder date compared here is displayed as an empty update
                    ' date.
                    If dsRegistro.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The value is converted with CDate, formatted as a short date, and cut to
                        ' at most 11 characters and trimmed; a ten-character short date passes
                        ' through unchanged.
                        txtDataAtualizacao.Text = Trim(Mid(CDate(dsRegistro.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsRegistro.Tables(0).Rows(0).Item("Terminal")) Then
                    ' The Terminal column fills the code box and the IP column fills txtNome, so
                    ' the field called Nome holds the IP address.
                    txtCodigo.Text = dsRegistro.Tables(0).Rows(0).Item("Terminal")
                End If
                If Not IsDBNull(dsRegistro.Tables(0).Rows(0).Item("IP")) Then
                    txtNome.Text = dsRegistro.Tables(0).Rows(0).Item("IP")
                End If
            Next
            SelecionaRegistro = True
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO PARA LIMPAR OS CAMPOS DO FORMULÁRIO
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            ' Only the four record fields are cleared; the grid, search box and insert-mode flag
            ' are left as they are.
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNome.Text = ""
        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO DE VERIFICA CAMPOS OBRIGATORIOS QUANDO FOR GRAVAR OS DADOS DO FORM
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            ' Checks run in order, code blank, IP blank, IP numeric, IP containing a dot, and the
            ' first failure shows its message, focuses the field and returns False.
            If txtCodigo.Text = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If
            If txtNome.Text = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            ' IsNumeric tests whether the text converts to a number under the current culture; the
            ' next check also requires a dot, so for example "10" passes here but is rejected
            ' below.
            If IsNumeric(txtNome.Text) = False Then
                MsgBox("Formato inválido: IP deve ser numérico!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            If InStr(txtNome.Text, ".") = 0 Then
                MsgBox("Formato inválido: IP deve ser numérico!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function
#End Region

#Region "AREA RELATIVA A BOTOES DE ACAO"
    ''' <summary>
    ''' FUNCAO E PROCEDIMENTOS LIGADAS AO CLICK DO BOTAO INSERIR
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        ' One entry point for both halves of an insert: outside insert mode it starts one through
        ' IniciaGravacao, and inside insert mode it validates and inserts the typed record.
        BotaoInserir = False
        Try
            If VariavelGravacao = True Then

                ' Validation runs before InserirRegistro, so a blank or malformed IP never reaches
                ' the duplicate check or the database.
                If Not VerificaCamposObrigatorio() Then Return False

                If Not InserirRegistro() Then Return False

                ' DoEvents lets pending paint and input messages run before the modal question
                ' appears.
                System.Windows.Forms.Application.DoEvents()
                ' Yes keeps insert mode on: fields are cleared, the grid is refreshed or emptied
                ' in web mode, and the code box gets focus for the next record; No ends insert
                ' mode through FinalizaGravacao.
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                    'QUANDO JÁ ESTIVER COM A BASE MARCADA COMO WEB, NÃO CARREGA A GRADE AQUI
                    If Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCodigo.Focus()
                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If
            Else
                IniciaGravacao(False)
            End If
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO E PROCEDIMENTOS LIGADAS AO CLICK DO BOTAO CANCELAR
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            ' Cancel leaves insert mode, restores the normal toolbar, clears and locks the code
            ' box, then reloads the record of the grid's selected row so the fields again match
            ' the grid.
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.ReadOnly = True
            If GridView2.RowCount <> 0 Then
                ' Row is updated here, so the next grid reload refocuses this same row.
                Row = GridView2.GetSelectedRows(0)
                Dim Key As String = GridView2.GetRowCellDisplayText(Row, "Terminal")
                SelecionaRegistro(Key, False)
            End If
            txtBuscaRapida.Focus()
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO DO BOTAO DE GRAVAR DADOS DO REGISTRO ATUAL
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try

            ' An empty code means no record is loaded, so there is nothing to update.
            If txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            ' The record check comes before the permission check, so with nothing loaded the user
            ' sees the selection message rather than access denied.
            If Gravar = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                Return False
            End If

            ' Confirmation is asked only after validation passes, so the user is never asked to
            ' save data that would be rejected.
            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            If UpdateRegistro() = False Then
                Return False
            End If

            'QUANDO JÁ ESTIVER COM A BASE MARCADA COMO WEB, NÃO CARREGA A GRADE AQUI
            If Config.TemWEB = False Then
                'FUNÇÃO DE CARREGAMENTO DA GRADE
                ModoCarregamentoGrade()
            Else
                ' In web mode both the fields and the grid are emptied after a save; outside it
                ' only the grid is reloaded and the fields keep the saved values.
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO DO BOTAO QUE DELETA UMA FICHA
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try

            ' Same record check as BotaoGravar: an empty code box means nothing to delete.
            If txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If

            If MsgBox("Deseja excluir o terminal: " & txtCodigo.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                Return False
            End If

            ' The record is deleted by its terminal code, which is read-only outside insert mode
            ' and so always names the loaded record.
            Dim strDelete As String = "Execute Terminal_IP_Deleta_Registro " & Util.Texto.banco(txtCodigo.Text, 0, False)
            If ComCLS.DeletaRegistro(Config.ConexaoDados, strDelete, Config.TemWEB) Then

                'QUANDO JÁ ESTIVER COM A BASE MARCADA COMO WEB, NÃO CARREGA A GRADE AQUI
                If Config.TemWEB = False Then
                    'FUNÇÃO DE CARREGAMENTO DA GRADE
                    ModoCarregamentoGrade()
                    ' After the reload, Row still holds the deleted record's old position; the
                    ' code reads whichever row now sits there and treats empty text as a position
                    ' past the end, falling back to the last row. Example: with five rows and
                    ' handle 4 deleted, four remain, handle 4 yields empty text, so Row becomes 3.
                    If GridView2.RowCount <> 0 Then
                        Dim _retorno2 As Object = GridView2.GetRowCellDisplayText(Row, "Terminal")

                        If (_retorno2 = "") Then
                            Row = GridView2.RowCount - 1
                            _retorno2 = GridView2.GetRowCellDisplayText(Row, "Terminal")
                            GridView2.FocusedRowHandle = Row
                        End If

                        ' The chosen row's record is loaded so the fields show a record that still
                        ' exists.
                        SelecionaRegistro(_retorno2, False)
                    Else
                        LimpaCampos()
                    End If
                Else
                    GridControl2.DataSource = Nothing
                    LimpaCampos()
                End If
                txtBuscaRapida.Focus()
            Else
                ' When DeletaRegistro returns False, the fields and grid are left untouched.
                Exit Function
            End If

        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' FUNCAO QUE ENCERRA A TELA
    ''' </summary>
    Private Sub FechaTela()
        ' Closing is refused during insert mode; after confirmation the INI file is regenerated
        ' before the form closes, so the file matches the list the user just edited.
        Try
            If VariavelGravacao = False Then
                System.Windows.Forms.Application.DoEvents()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.Yes Then
                    AtualizarArquivoTCPIP()
                    Me.Close()
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub
#End Region

#Region "AREA RELATIVA A BOTOES DE NAVEGAÇÃO"
    ''' <summary>
    ''' FUNCAO RELATIVA AO BOTAO PROXIMO
    ''' </summary>
    Private Sub ProximoRegistro()
        ' Moves from the first selected row to the next one: nothing happens on an empty grid or
        ' on the last row, for example with three rows and handle 2 selected, 2 + 1 = 3 equals
        ' RowCount; with handle 0 selected, the record at handle 1 is loaded and then focused.
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            Else
                Row = GridView2.GetSelectedRows(0)
                Dim Key As String = GridView2.GetRowCellDisplayText(Row + 1, "Terminal")
                ' An empty terminal text for the next handle stops the move, so the fields are not
                ' cleared by a lookup of an empty code.
                If Key = "" Then
                    Exit Sub
                End If
                SelecionaRegistro(Key, False)
                GridView2.FocusedRowHandle = Row + 1
            End If
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO RELATIVA AO BOTAO ANTERIOR
    ''' </summary>
    Private Sub AnteriorRegistro()
        ' Mirror of ProximoRegistro: nothing happens on an empty grid or when the first row
        ' (handle 0) is selected; otherwise the row above is loaded and focused.
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            Else
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Terminal"), False)
                GridView2.FocusedRowHandle = Row - 1
            End If
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO PARA AUXILIAR SELECIONAR UM REGISTRO DA GRADE QUANDO O USUARIO APERTAR ENTER, OU SELECIONAR OU AS SETAS PARA CIMA E PARA BAIXO
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        ' Uses the focused row rather than the selection; negative handles, such as a DevExpress
        ' group row or no focused row, are skipped without loading anything.
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If
            Dim Key As String = GridView2.GetRowCellDisplayText(Row, "Terminal")
            SelecionaRegistro(Key, False)
        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub
#End Region

#Region "AREA RELATIVA AOS BOTOES DE NAVEGAÇÃO"
    ''' <summary>
    ''' FUNCAO QUE DERIVA AO BOTAO DE ANTERIOR
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "AREA RELATIVA AOS BOTOES DE BUSCA"
    ''' <summary>
    ''' FUNCAO RELATIVA A BUSCA RAPIDA
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        ' Enter in the quick-search box runs the same filter as the filter button.
        Try
            If e.KeyCode = Keys.Enter Then
                Call FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch exc As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO RELATIVA AO BOTAO DE RESTAURAR DADOS NA GRADE
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        ' Clearing the search text first makes ModoCarregamentoGrade take its full-list branch
        ' instead of repeating the filter.
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
            Else
                txtBuscaRapida.Focus()
            End If
        Catch exc As Exception

        End Try
    End Sub
    ''' <summary>
    ''' FUNCAO PARA CARREGAR A GRADE BASEADA NOS FILTROS UTILIZADOS NA BUSCA
    ''' </summary>
    Private Sub FiltraGrade()
        ' Refuses an empty search; otherwise it passes the combo's displayed text as the criterion
        ' and the typed value to the filter procedure, replacing the grid's rows with the result.
        Dim FillFiltraGrade As String
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' The code search sends the value as typed; the name search wraps it in percent signs
            ' for a contains match, so typing 12 sends %12%.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    'CODIGO
                    FillFiltraGrade = "Execute Terminal_Filtra_Grade " & Util.Texto.banco(cBoxPesquisa.Text, 0, False) & "," & Util.Texto.banco(txtBuscaRapida.Text, 0, False)
                Case 1
                    'NOME
                    FillFiltraGrade = "Execute Terminal_Filtra_Grade " & Util.Texto.banco(cBoxPesquisa.Text, 0, False) & "," & Util.Texto.banco("%" & txtBuscaRapida.Text & "%", 0, False)
            End Select

            ' A failed load and an empty result each show their own message; focus is not restored
            ' to a row here, unlike ModoCarregamentoGrade.
            If (gradeCarrega(Config.ConexaoDados, GridControl2, FillFiltraGrade, Config.TemWEB) = False) Then
                MsgBox("Erro ao carregar a lista!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            Else
                If GridView2.RowCount = 0 Then
                    MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If

        Catch exc As Exception
            ClasseFuncoesGerais.MontaMsgErro(exc.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO RELATIVA AO BOTAO QUE EXECUTA A BUSCA
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call FiltraGrade()
        Catch exc As Exception

        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO QUE SELECIONA O CRITERIO DE PESQUISA
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        ' Changing the criterion goes through EscolheCriterio, which also empties the search box.
        Try
            Call EscolheCriterio()
        Catch exc As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' FUNÇÃO QUE DEFINE COMO A BUSCA IRÁ SER EXECUTADA
    ''' </summary>
    Private Sub EscolheCriterio()

        Try

            ' The old search text is cleared so text typed for one criterion is not sent under
            ' another.
            txtBuscaRapida.Text = ""

            ' Both criteria set the same text formatting and a 50-character limit; any other
            ' index, such as -1 with nothing selected, leaves the box settings unchanged.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    'CODIGO
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case 1
                    'NOME
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    Exit Sub
            End Select

        Catch exc As System.Exception
        End Try

    End Sub

    ''' <summary>
    ''' FUNCAO QUE CONTROLA A ENTRADA DE TEXTO NA BUSCA RAPIDA
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        ' The Left arrow in the criterion combo moves focus back to the quick-search box.
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch exc As System.Exception
        End Try
    End Sub
#End Region

#Region "AREA RELATIVA AOS ACONTECIMENTOS NA GRADE"

    ''' <summary>
    ''' FUNCAO DA GRADE PARA NAVEGAR PELA MESMA ATRAVES DAS SETAS
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        ' Works only outside insert mode, so arrow keys in the grid cannot overwrite a record
        ' being typed. It runs on KeyUp, after the grid has already moved its focused row, so
        ' SelecionaLinhaGrid reads the new row.
        Try
            If VariavelGravacao = False Then
                ' Enter loads the focused row and moves focus to the code box.
                If e.KeyCode = Keys.Enter Then
                    'Procedimento que seleciona o registro
                    SelecionaLinhaGrid()
                    txtCodigo.Focus()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch exc As System.Exception
        End Try
    End Sub

    'INCLUIDO EM 19/02/2011
    ''' <summary>
    ''' FUNÇÃO RELATIVA AO CLIQUE NA GRADE
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.Click
        ' A grid click loads the clicked row only outside insert mode; during an insert the user
        ' gets a warning instead and the typed fields are kept.
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' FUNCAO DE PROCEDIMENTOS DA GRADE APÓS UM AGRUPAMENTO
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.EndGrouping
        ' After the user groups the grid, every group is expanded so all rows stay visible and
        ' reachable by the arrow keys.
        Try
            GridView2.ExpandAllGroups()
        Catch exc As Exception
        End Try
    End Sub
#End Region

#Region "AREA DO BARBAR"
    ''' <summary>
    ''' PROCEDIMENTO QUE INICIA UMA GRAVACAO
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' BotaoInserir decides between starting and completing an insert from
            ' VariavelGravacao, so one button serves both steps.
            BotaoInserir()
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 24/02/2011
    ''' <summary>
    ''' FUNÇÃO PARA FINALIZAR UMA GRAVACAO
    ''' </summary>
    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoGravar()
        Catch exc As System.Exception
        End Try
    End Sub

    'INCLUIDO EM 25/02/2011
    ''' <summary>
    ''' PROCEDIMENTO PARA EXCLUIR UM TERMINAL REGISTRADO
    ''' </summary>
    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoExcluir()
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 25/02/2011
    ''' <summary>
    ''' FUNCAO PARA CANCELAR UM PROCESSO DE INSERCAO
    ''' </summary>
    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoCancela()
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 20/08/2012
    ''' <summary>
    ''' FUNCAO PARA ENCERRAR A TELA ATRAVES DE TECLAS
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' PageDown and PageUp navigate records only outside insert mode; Escape is always passed
        ' to FechaTela, which itself refuses to close during an insert.
        Try

            If VariavelGravacao = False Then
                'PROXIMO REGISTRO
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                'REGISTRO ANTERIOR
                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch exc As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                ' Same Enter behaviour as the quick-search box handler: it runs FiltraGrade.
                Call FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch exc As System.Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Runs the filter only when the third criterion, index 2, is selected.
            If cBoxPesquisa.SelectedIndex = 2 Then
                Call FiltraGrade()
            Else
                Exit Sub
            End If
        Catch exc As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the IP box, the last field, acts as submit: in insert mode it goes to BotaoInserir
    ''' for validation and insert, otherwise to BotaoGravar, which asks before updating.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown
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
        Catch exc As System.Exception

        End Try
    End Sub

    'INCLUIDO EM 04/02/2013
    ''' <summary>
    ''' FUNCAO RELATIVA AO BOTAO DE QUANDO O USUARIO PEDE PARA IR PARA O CAMPO DE PESQUISA
    ''' </summary>
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            txtBuscaRapida.Focus()
        Catch exc As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' True until the first Paint event; the Paint handler uses it to place the initial focus once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#Region "FUNCIONALIDADES OPCIONAIS PARA A TELA"

    ''' <summary>
    ''' FUNCAO PARA COLOCAR EM ALGUM OBJETO O FOCO
    ''' </summary>
    Private Sub FRM_Cadastro_IPS_Gradual_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Initial focus goes to the search box in web mode or when the grid has rows, and to the
        ' code box when the grid is empty, which is when PageLoad has started insert mode.
        Try
            If AberturaTela = True Then
                If Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If
            End If
            ' Cleared after the first paint, so later repaints never move the user's focus.
            AberturaTela = False
        Catch exc As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Public, so it can also be called from outside the form; it skips all file work when the
    ''' full-list reload fails.
    ''' </summary>
    Public Sub AtualizarArquivoTCPIP()
        ' In web mode the grid is never loaded here, so the existing file is kept as it is.
        If Config.TemWEB Then Exit Sub
        ' The full list is reloaded first, so a quick search filter does not limit the entries.
        txtBuscaRapida.Text = ""
        If ModoCarregamentoGrade() = False Then Exit Sub
        ' Numterm in the Config section receives the row count, which equals the number of
        ' Terminais entries written below.
        ComCLS.EscreveDadoArquivoIni("Config", "Numterm", CStr(GridView2.RowCount), "c:\ms\misterchefnet\Uteis\Terminais\TCP\485IP.INI")
        Dim I As Int32 = 0
        Dim IP As String
        Dim Terminal As String
        ' Entries come from the grid as it is shown now, in its current sort order (ascending by
        ' Terminal unless the user re-sorted). The grid holds the full list reloaded above.
        For I = 0 To GridView2.RowCount - 1
            Terminal = GridView2.GetRowCellDisplayText(I, "Terminal")
            IP = GridView2.GetRowCellDisplayText(I, "IP")
            ' Each entry's key is the row index from 0 upward, and its value is the terminal
            ' formatted by Formata_Numero_Fixo with 2 and 0, then " - ", then the IP.
            ComCLS.EscreveDadoArquivoIni("Terminais", CStr(I), Util.Conversoes.Converters.Formata_Numero_Fixo(Terminal, 2, 0) & " - " & IP, "c:\ms\misterchefnet\Uteis\Terminais\TCP\485IP.INI")
        Next
        ' The existing copy is deleted first because File.Copy without the overwrite argument
        ' throws when the destination file already exists.
        If File.Exists(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI") Then
            File.Delete(ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")
        End If
        File.Copy("c:\ms\misterchefnet\Uteis\Terminais\TCP\485IP.INI", ClasseFuncoesGerais.ConfigDiretorioSistemaWindows & "485IP.INI")
    End Sub

#Region "Procedimentos DevExpress"

    ''' <summary>
    ''' Toolbar Novo button; its caption and meaning switch with insert mode, and BotaoInserir reads
    ''' VariavelGravacao to choose the action.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            'PROCEDIMENTO QUE INICIA UMA GRAVACAO
            Call BotaoInserir()
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancel on the toolbar; it is enabled only in insert mode by DesabilitaBotoesToolBar.
    ''' </summary>
    Private Sub PbMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            Call BotaoCancela()
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Save on the toolbar; it is disabled during insert mode, so it only updates existing records.
    ''' </summary>
    Private Sub PbMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            Call BotaoGravar()
        Catch exc As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delete on the toolbar; it is also disabled during insert mode.
    ''' </summary>
    Private Sub PbMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            Call BotaoExcluir()
        Catch exc As Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 03/02/2013
    'FUNCAO RELATIVA AO BOTAO ANTERIOR
    Private Sub BarButtonItem1_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        ' The insert-mode check is made here because AnteriorRegistro itself does not look at
        ' VariavelGravacao.
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 03/02/2013
    'FUNCAO RELATIVA AO BOTAO PROXIMO
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Same guard for the next button, since ProximoRegistro does not check insert mode
            ' either.
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch exc As Exception
        End Try
    End Sub

    'INCLUIDO EM 03/02/2013
    'FUNCAO QUE ENCERRA A TELA
    Private Sub BarButtonItem1_ItemClick_2(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        ' The end button goes through FechaTela, so it gets the same insert-mode refusal,
        ' confirmation and INI update as Escape.
        Try
            Call FechaTela()
        Catch exc As Exception
        End Try
    End Sub

#End Region

End Class
