' Maintains the list of football team names for the current store: a grid lists the teams, the
' edit fields show one of them, and stored procedures insert, rename or delete a team by its name.
' Load runs PageLoad, which fills the grid through ModoCarregamentoGrade and shows the selected
' row through SelecionaRegistro. The toolbar and Enter key go through the Botao* methods, then the
' *Registro methods, then, when Licenca_Multilojas is True, the Replicar* loops that repeat the
' same command for every store returned. VariavelGravacao separates insert mode from browse/edit
' mode, and nomeTimeSelecionado keeps the name last loaded, which is the key for updates and
' deletes. When Config.TemWEB is set, the grid is not filled at startup and is emptied after each
' write, so teams are reached only through the quick search.
Imports RenroNex
Imports RenroNex.FilterDataGrid
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Reflection
Imports System.Data.SqlClient
Imports System.Convert
Imports System.ComponentModel
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes

''' <summary>
''' Most handlers wrap their work in Try, so an exception is either reported through MontaMsgErro
''' and MontaInsertErro or dropped silently, and never reaches the caller.
''' </summary>
Public Class FRM_Cadastro_TimesFutebol
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variável de Ambiente"

    ''' <summary>
    ''' True between the first and second click of the Novo button; while True, grid selection,
    ''' next/previous navigation and closing the screen are blocked, and Enter in the name field
    ''' inserts instead of updating.
    ''' </summary>
    Private VariavelGravacao As Boolean = False 'Passar true quando estiver inserindo
    ''' <summary>
    ''' Grid row handle kept as a Double; ModoCarregamentoGrade uses it to restore focus after a
    ''' reload, and BotaoExcluir uses it to choose the row shown after a delete.
    ''' </summary>
    Private Row As Double
    ''' <summary>
    ''' True only until the first Paint, so the initial focus choice in the Paint handler runs once.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' Name as it was loaded or just inserted, used as the old-name key by UpdateRegistro and
    ''' DeleteRegistro and in the delete confirmation; LimpaCampos does not reset it.
    ''' </summary>
    Private nomeTimeSelecionado As String

#End Region

#Region "Método Construtor"

    Public Sub New()
        'Chama o designer do cadastro
        InitializeComponent()
        'Adiciona quaisquer inicializações após a chamada de inicialização de componente.

    End Sub

#End Region

#Region "Cadastro - Carregamento da Página"

    ''' <summary>
    ''' PageLoad catches its own errors and returns False on any exception, so a failed start closes
    ''' the form after the error has been reported.
    ''' </summary>
    Private Sub FRM_Cadastro_TimesFutebol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '#Chamada p/pintar componentes do formulário da tabela de skin do PaintStyle.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            If (PageLoad() = False) Then

                Me.Close()
                Return

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every step finishes; the result starts as False, so an exception or a
    ''' failed grid load leaves it False and makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        'Variável de Ambiente
        PageLoad = False

        Try

            '#Nomeia o Formulário e exe para o controle de tratamento de erros 
            '#(isso é necessário antes de chamar as funções de tratamento de erro vb) 
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Times de Futebol"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            '#Limpando e desabilitando campos de cadastro e setando variáveis
            LimpaCampos()

            '#A variável de gravação do cadastro deixa de estar ativada
            VariavelGravacao = False

            ' If this changes the index, cBoxPesquisa_SelectedIndexChanged runs and resets the
            ' quick-search box before anything is loaded.
            cBoxPesquisa.SelectedIndex = 0 'Nome Time

            ' In web mode the grid stays empty and no record or insert mode is selected at start;
            ' btRestaurar is made visible only on this path.
            If Not ClassesMisterChefNet.Configuracoes.Config.TemWEB Then


                btRestaurar.Visible = True


                If Not ModoCarregamentoGrade() Then

                    PageLoad = False
                    Exit Function

                End If


                ' With rows, the first selected row is shown in the edit fields; with an empty
                ' grid the screen starts straight in insert mode so the first team can be typed.
                If (GridView2.DataRowCount > 0) Then

                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "NomeTime"))

                Else

                    IniciaGravacao(True)

                End If

            End If

            PageLoad = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    'ModoCarregamentoGrade: Métodos q exibem os dados dos times na datagrid
    Private Function ModoCarregamentoGrade() As Boolean

        ' Returns True when the grid was loaded or the filter was applied; only a failed load or
        ' an exception leaves it False.
        ModoCarregamentoGrade = False

        Try

            ' With text in the quick-search box, a refresh reapplies that filter instead of
            ' loading every team, so refreshes after a save keep the user's search; FiltraGrade
            ' shows its own messages, so this path always reports success.
            If (txtBuscaRapida.Text <> "") Then

                FiltraGrade()

                ModoCarregamentoGrade = True
                Return ModoCarregamentoGrade

            End If

            ' Loads every team for the store in ConfigLoja; the store number passes through
            ' Util.Numero.banco before it is placed into the command text.
            Dim strSelect As String = String.Format("Execute TimesFutebol_CarregaGrade {0}, ''", _
                                                     Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False))

            If (Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                                      GridControl2, strSelect, ClassesMisterChefNet.Configuracoes.Config.TemWEB)) Then

                ModoCarregamentoGrade = False
                Return ModoCarregamentoGrade

            End If

            ModoCarregamentoGrade = True

            ' An empty result still counts as success; the Return leaves before the focus-restore
            ' block below, so Row is not applied to an empty grid.
            If (GridView2.RowCount = 0) Then

                txtBuscaRapida.Focus()
                Return ModoCarregamentoGrade

            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        ' Kept in its own Try so an out-of-range Row cannot turn a successful load into a failure;
        ' the Double is converted implicitly to the integer row handle.
        Try

            'seta o foco pra linha selecionado
            GridView2.FocusedRowHandle = Row

        Catch ex As Exception

        End Try

    End Function

#End Region

#Region "Cadastro - Ações de Inserir, Atualizar e Excluir Registro"

#Region "Funções Uteis"

    ''' <summary>
    ''' Sets the toolbar for insert mode: Novo becomes the save action, Cancel gets F4, and Gravar
    ''' and Excluir lose both their enabled state and their shortcuts so F5 and F6 do nothing.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()

        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New BarShortcut(Keys.F4)

            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New BarShortcut(Keys.None)

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New BarShortcut(Keys.None)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Reverse of DesabilitaBotoesToolBar for browse/edit mode: Cancel is off, Gravar gets F5 and
    ''' Excluir gets F6.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New BarShortcut(Keys.None)

            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New BarShortcut(Keys.F5)

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New BarShortcut(Keys.F6)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Enters insert mode: it sets the flag first so grid clicks stop loading records, then
    ''' switches the toolbar and empties the fields; an exception here is dropped without a message.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            LimpaCampos()

            txtNomeTime.Focus()

        Catch ex As Exception

            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert and tries to leave the new team focused in the
    ''' grid.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()

            ' Taken before any reload so a later update or delete in the same session targets the
            ' name just inserted.
            nomeTimeSelecionado = txtNomeTime.Text

            ' Web mode never reloads the list; it empties the grid and stops here.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then

                GridControl2.DataSource = Nothing

                Return FinalizaGravacao

            End If


            If Not ModoCarregamentoGrade() Then

                FinalizaGravacao = False

                Return FinalizaGravacao

            End If

            ' Linear scan for the first row whose displayed name equals the typed name; for
            ' example, with rows A, B, C and the typed name B, focus goes to handle 1.
            If (GridView2.RowCount <> 0) Then

                Dim cont As Integer
                For cont = 0 To GridView2.RowCount - 1

                    If (GridView2.GetRowCellDisplayText(cont, "NomeTime") = txtNomeTime.Text) Then

                        GridView2.FocusedRowHandle = cont
                        Exit For

                    End If

                Next

            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    'Métodos de Inserção, Atualização e exclusão de Registro
    Private Function InserirRegistro(ByVal numeroLoja As String) As Boolean

        ' The store number is a parameter so the same insert runs for the current store and for
        ' each replicated store; the result is True only when InserirAtualizaRegistro reports
        ' success, and an exception is reported and leaves it False.
        InserirRegistro = False

        Try

            ' The name comes from the text box at call time, today's date is the update date and
            ' the configured user name is the operator, each passed through the Util formatters.
            Dim strInsert As String = String.Format("EXECUTE TimesFutebol_Inserir {0}, {1}, {2}, {3}", _
                                                     Util.Texto.banco(txtNomeTime.Text, 0, False), _
                                                     Util.Numero.banco(numeroLoja, False), _
                                                     Util.Data.banco(Date.Today, False), _
                                                     Util.Texto.banco(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, 0, False))


            If (Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strInsert, Config.TemWEB)) Then

                InserirRegistro = False
                Return InserirRegistro

            End If

            InserirRegistro = True

            Return InserirRegistro

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    Private Function UpdateRegistro(ByVal numeroLoja As String) As Boolean

        ' Renames rather than rewriting: the old name from nomeTimeSelecionado finds the row and
        ' the text-box value becomes the new name, so nomeTimeSelecionado must already hold the
        ' loaded name.
        UpdateRegistro = False

        Try

            Dim strUpdate As String = String.Format("EXECUTE TimesFutebol_Atualizar {0}, {1}, {2}, {3}, {4}", _
                                            Util.Texto.banco(nomeTimeSelecionado, 0, False), _
                                            Util.Texto.banco(txtNomeTime.Text, 0, False), _
                                            Util.Numero.banco(numeroLoja, False), _
                                            Util.Data.banco(Date.Today, False), _
                                            Util.Texto.banco(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome, 0, False))


            If (Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strUpdate, Config.TemWEB)) Then

                UpdateRegistro = False
                Return UpdateRegistro

            End If

            UpdateRegistro = True

            Return UpdateRegistro

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function


    Private Function DeleteRegistro(ByVal numeroLoja As String) As Boolean

        ' Goes through ComCLS.DeletaRegistro instead of InserirAtualizaRegistro; True only when
        ' that call reports success.
        DeleteRegistro = False

        Try

            ' Deletes by the name as it was loaded (nomeTimeSelecionado), not by the text box.
            Dim strDelete As String = String.Format("Execute TimesFutebol_Excluir {0}, {1}", _
                                                    Util.Texto.banco(nomeTimeSelecionado, 0, False), _
                                                    Util.Numero.banco(numeroLoja, False))

            If (Not ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, strDelete, Config.TemWEB)) Then

                DeleteRegistro = False

                Return DeleteRegistro

            End If

            DeleteRegistro = True

            Return DeleteRegistro

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

#End Region

    Private Function SelecionaRegistro(ByVal nomeTime As String) As Boolean

        ' The wait cursor is always restored in the Finally block, including on error.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False

        Try

            ' The fields are cleared first, so any column that comes back as DBNull, or a lookup
            ' that finds nothing, leaves that field blank.
            LimpaCampos()

            Dim strSelect As String = String.Format("EXECUTE TimesFutebol_Selecionar {0}, {1}", _
                           Util.Texto.banco(nomeTime, 0, False), _
                           Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False))

            ' Reads through FuncoesDados.ConexaoFuncoesDados, while the grid and the writes use
            ' Config.ConexaoDados.
            Dim dataset As DataSet = ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, strSelect, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)

            If (dataset.Tables(0).Rows.Count > 0) Then

                If (Not (IsDBNull(dataset.Tables(0).Rows(0)("Operador")))) Then

                    txtOperador.Text = Convert.ToString(dataset.Tables(0).Rows(0)("Operador"))

                End If


                If (Not (IsDBNull(dataset.Tables(0).Rows(0)("DataAtualizacao")))) Then

                    ' A stored value equal to the date 01/01/1900 is shown as an empty update
                    ' date; the comparison relies on an implicit conversion between the field and
                    ' the string.
                    If (dataset.Tables(0).Rows(0)("DataAtualizacao") = "01/01/1900") Then

                        txtDataAtualizacao.Text = ""

                    Else

                        ' ToShortDateString follows the current culture; Mid keeps at most the
                        ' first 11 characters and Trim removes surrounding spaces.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dataset.Tables(0).Rows(0)("DataAtualizacao")).ToShortDateString(), 1, 11))

                    End If

                End If

                If (Not (IsDBNull(dataset.Tables(0).Rows(0)("NomeTime")))) Then

                    txtNomeTime.Text = Convert.ToString(dataset.Tables(0).Rows(0)("NomeTime"))

                End If


                ' Copied from the text box, so a DBNull NomeTime gives an empty key; when no row
                ' is found this line is skipped and the previous key stays.
                nomeTimeSelecionado = txtNomeTime.Text

            End If

            ' True means only that the query ran, not that a team was found.
            SelecionaRegistro = True

            Return SelecionaRegistro

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

            Return (False)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Function

#End Region

#Region "Cadastro - Botões de Ação no Cadastro"

    '#Procedimento de LimpaCampos
    Private Sub LimpaCampos()

        ' Clears only the three edit fields; VariavelGravacao and nomeTimeSelecionado keep their
        ' values.
        Try
            'Limpar dados cadastrais
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtNomeTime.Text = ""

        Catch ex As Exception

            Exit Sub

        End Try

    End Sub

    Private Function VerificaCamposObrigatorio() As Boolean

        ' Runs the blank check before the duplicate check; an exception is reported and leaves the
        ' result False.
        VerificaCamposObrigatorio = False

        Try

            'Valida o campo nome do time
            If (Trim(txtNomeTime.Text) = "") Then

                MsgBox("Formato inválido: Nome do Time em branco!", vbExclamation + vbOKOnly, Config.paf_nome)

                txtNomeTime.Focus()

                VerificaCamposObrigatorio = False

                Return VerificaCamposObrigatorio

            End If
            'Valida duplicidade do time

            Dim strSelect = String.Format("Execute TimesFutebol_FiltraGrade {0}, {1}, {2}", _
                                          Util.Numero.banco(1, False), _
                                          Util.Texto.banco(txtNomeTime.Text, 0, False), _
                                          Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False))

            ' The lookup calls the grid filter procedure with criterion 1 instead of the combo
            ' index; any row it returns counts as a duplicate, which blocks both a new insert and
            ' an update from BotaoGravar.
            Dim dataTable As DataTable = ComCLS.GetDataTable(Config.ConexaoDados, strSelect, True)

            If (dataTable.Rows.Count) > 0 Then

                MsgBox("Time de Futebol já cadastrado!", vbExclamation + vbOKOnly, Config.paf_nome)

                LimpaeFoco(txtNomeTime, True)

                VerificaCamposObrigatorio = False

                Return VerificaCamposObrigatorio

            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Two-step button: outside insert mode it only calls IniciaGravacao, and in insert mode it
    ''' validates and saves the typed team.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try

            If (VariavelGravacao = True) Then

                If (Not VerificaCamposObrigatorio()) Then

                    BotaoInserir = False

                    Return BotaoInserir

                End If


                If (Not InserirRegistro(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)) Then

                    BotaoInserir = False

                    Return BotaoInserir

                End If

                ' Replication reads txtNomeTime, so it must run here, before LimpaCampos or
                ' FinalizaGravacao below change the fields.
                If (Licenca_Multilojas = True) Then

                    ' Inserir os Registros no Banco de Dados.
                    ReplicarInsertPorLojas()

                End If

                ' Lets the screen repaint before the modal question appears.
                Application.DoEvents()

                ' Yes keeps VariavelGravacao True, so the user stays in insert mode with empty
                ' fields and a refreshed list, ready for the next team.
                If MontaMsgBox("Deseja cadastrar mais fichas?", vbYesNo, Config.paf_nome) = vbYes Then

                    LimpaCampos()

                    'EFETUAR A MESMA ROTINA DO GRIDCONTROL RECARREGANDO
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtNomeTime.Focus()

                    Return BotaoInserir

                End If

                ' On No, FinalizaGravacao reads the still-filled txtNomeTime to set
                ' nomeTimeSelecionado and focus the new row, which is why the fields are not
                ' cleared before it.
                FinalizaGravacao()

                txtBuscaRapida.Focus()

                Return BotaoInserir

            End If

            IniciaGravacao(False)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Leaves insert mode without saving and shows the selected grid row again, so the edit fields
    ''' match the grid.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            If (GridView2.RowCount <> 0) Then

                ' Uses the selected row, not the focused handle, to pick the record shown after
                ' cancelling.
                Row = GridView2.GetSelectedRows()(0)
                Dim nomeTime = GridView2.GetRowCellDisplayText(Row, "NomeTime")

                SelecionaRegistro(nomeTime)

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Saves an edit to the loaded team: it checks for a name, validates, asks for confirmation,
    ''' updates the current store, replicates, then refreshes.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            'Verifica se os campos cadastrais estão vazios
            If (txtNomeTime.Text = "") Then

                MsgBox("Selecione algum registro!", vbExclamation + vbOKOnly, Config.paf_nome)

                Return BotaoGravar

            End If

            'Verifica se os campos obrigatórios estão ok
            If Not VerificaCamposObrigatorio() Then

                BotaoGravar = False

                Return BotaoGravar

            End If

            If (MsgBox("Gravar esta ficha?", vbQuestion + vbYesNo + vbDefaultButton1, Config.paf_nome) = vbNo) Then

                BotaoGravar = False

                Return BotaoGravar

            End If

            If (Not UpdateRegistro(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)) Then

                BotaoGravar = False

                Return BotaoGravar

            End If

            If (Licenca_Multilojas = True) Then

                ' Atualizar os Registros no Banco de Dados.
                ReplicarUpdatePorLojas()

            End If


            ' In desktop mode the list is reloaded or refiltered and the edit fields keep the
            ' values just saved; in web mode both are emptied.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Deletes the loaded team after confirmation, then shows a neighbouring team.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try

            'Verifica se tentou excluir sem selecionar registro
            If (txtNomeTime.Text = "") Then

                MsgBox("Selecione algum registro!", vbExclamation + vbOKOnly, Config.paf_nome)

                Return BotaoExcluir

            End If

            'Pergunta se deseja mesmo excluir o registro
            If MontaMsgBox("Deseja excluir o time: " & nomeTimeSelecionado & "?", vbYesNo, Config.paf_nome) = vbNo Then

                BotaoExcluir = False

                Return BotaoExcluir

            End If

            ' The confirmation shows nomeTimeSelecionado, the same key that DeleteRegistro sends,
            ' so the user confirms the name actually deleted.
            If (Not DeleteRegistro(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)) Then

                BotaoExcluir = False

                Return BotaoExcluir

            End If

            ' Replication must run before the grid reload below. DeleteRegistro takes the name
            ' from nomeTimeSelecionado, and SelecionaRegistro overwrites it afterwards.
            If (Licenca_Multilojas = True) Then

                ' Excluir os Registros no Banco de Dados.
                ReplicarDeletePorLojas()

            End If

            ' After the reload, the old Row handle is tried first; if it now shows no name, the
            ' last row is used instead. For example, with 3 rows and handle 2 deleted, 2 rows
            ' remain, handle 2 is empty and Row becomes 1.
            If (Not Config.TemWEB) Then

                ModoCarregamentoGrade()

                If (GridView2.RowCount <> 0) Then

                    Dim nome_tempo As String
                    nome_tempo = GridView2.GetRowCellDisplayText(Row, "NomeTime")

                    If (nome_tempo = "") Then

                        Row = GridView2.RowCount - 1
                        nome_tempo = GridView2.GetRowCellDisplayText(Row, "NomeTime")
                        GridView2.FocusedRowHandle = Row

                    End If

                    SelecionaRegistro(nome_tempo)

                Else

                    ' When the last team was deleted, nothing is left to show, so the fields are
                    ' cleared.
                    LimpaCampos()

                End If

            Else

                GridControl2.DataSource = Nothing

                LimpaCampos()

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Function

    ''' <summary>
    ''' Closing is refused while VariavelGravacao is True; otherwise the user must confirm, and
    ''' answering No leaves the screen open.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If VariavelGravacao = False Then

                Application.DoEvents()

                If MontaMsgBox("Deseja encerrar a tela?", vbYesNo, Config.paf_nome) = vbYes Then
                    Me.Close()
                Else
                    Exit Sub
                End If

            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Moves to the next grid row based on the first selected row and loads it into the edit fields
    ''' before moving grid focus.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try

            If (GridView2.RowCount = 0) Then

                Exit Sub

            End If

            ' At the last row nothing happens; for example, with RowCount 5 and the selected index
            ' at 4, 4 + 1 equals 5 and the method exits.
            If (GridView2.GetSelectedRows()(0) + 1) = GridView2.RowCount Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows()(0)
            Dim nomeTime = GridView2.GetRowCellDisplayText(Row + 1, "NomeTime")

            ' A next row whose displayed name is empty is not loaded.
            If (nomeTime = "") Then

                Exit Sub

            End If

            SelecionaRegistro(nomeTime)

            ' Only grid focus advances; Row keeps the index of the row left behind.
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro going back one row; it stops at index 0 and does not check for an
    ''' empty name.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If (GridView2.RowCount = 0) Then

                Exit Sub

            End If

            If (GridView2.GetSelectedRows()(0) = 0) Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "NomeTime"))
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Uses the focused handle, not the selection, and also stores it in Row for later reloads.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try

            Row = GridView2.FocusedRowHandle

            ' Negative handles, which DevExpress uses for group rows and for no focused row, load
            ' nothing.
            If (Row < 0) Then

                Exit Sub

            End If

            Dim nomeTime As String = GridView2.GetRowCellDisplayText(Row, "NomeTime").ToString()

            SelecionaRegistro(nomeTime)

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

#Region "Métodos Replicar Alterações Multilojas"

#Region "Métodos Alteradores "

    ''' <summary>
    ''' Repeats the rename for every store returned by ValidacoesMultilojasRetornaLojas; the store
    ''' list is late-bound, and an empty or missing list skips replication.
    ''' </summary>
    Private Sub ReplicarUpdatePorLojas()

        Try

            Dim dtsLojas As Object = _
                FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)

            If dtsLojas Is Nothing OrElse _
               dtsLojas.Tables(0).Rows.Count = 0 Then Exit Sub


            Dim cont As Integer = 0

            'Processa as alterações em cada loja.
            For cont = 0 To (dtsLojas.Tables(0).Rows.Count - 1)

                ' The result of each UpdateRegistro call is ignored; that method reports its own
                ' failures, so one failing store does not stop the loop.
                Me.UpdateRegistro(dtsLojas.Tables(0).Rows(cont)("Código Loja"))

            Next

        Catch Erro As Exception

            MsgBox(Erro.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Repeats the insert for every store returned, still using the name currently in txtNomeTime,
    ''' so it must run before the fields are cleared.
    ''' </summary>
    Private Sub ReplicarInsertPorLojas()

        Try

            Dim dtsLojas As Object = _
                FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)

            If dtsLojas Is Nothing OrElse _
               dtsLojas.Tables(0).Rows.Count = 0 Then Exit Sub

            Dim cont As Integer = 0

            'Processa as alterações em cada loja.
            For cont = 0 To (dtsLojas.Tables(0).Rows.Count - 1)

                ' Enviando o Row(cont) de DtsLojas
                ' para cada loja.
                Me.InserirRegistro(dtsLojas.Tables(0).Rows(cont)("Código Loja"))

            Next

        Catch Erro As Exception

            MsgBox(Erro.Message)

        End Try

    End Sub


    ' Apaga o registro em cada loja.
    Public Sub ReplicarDeletePorLojas()

        ' Public, unlike the other two replication methods; it works the same way, deleting
        ' nomeTimeSelecionado in each returned store.
        Try

            Dim dtsLojas As Object = _
                FuncoesDados.ValidacoesMultilojasRetornaLojas(Me, False)

            If dtsLojas Is Nothing OrElse _
               dtsLojas.Tables(0).Rows.Count = 0 Then Exit Sub

            Dim cont As Integer = 0

            'Processa as alterações em cada loja.
            For cont = 0 To (dtsLojas.Tables(0).Rows.Count - 1)

                ' Enviando o Row(cont) de DtsLojas
                ' para cada loja.
                Me.DeleteRegistro(dtsLojas.Tables(0).Rows(cont)("Código Loja"))

            Next

        Catch Erro As Exception

            MsgBox(Erro.Message)

        End Try

    End Sub

#End Region

#End Region

#End Region

#Region "Cadastro - Funções Utilizadas na Datagrid"

    ''' <summary>
    ''' Enter runs the filter; Handled stays False, so the key is not marked as consumed.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try

            If (e.KeyCode = Keys.Enter) Then

                FiltraGrade()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The search text is cleared first, because ModoCarregamentoGrade would otherwise reapply the
    ''' filter instead of loading the full list.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            txtBuscaRapida.Text = ""

            If Not ModoCarregamentoGrade() Then

                MsgBox("Erro no carregamento da lista, tente novamente!!!", vbCritical + vbOKOnly, Config.paf_nome)

                Exit Sub

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the grid contents with the rows matching the search text, using the combo index as
    ''' the criterion and the current store; the edit fields are left unchanged.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            ' An empty search is refused with a message and sends no query.
            If (txtBuscaRapida.Text = "") Then

                FuncoesDados.MontaMsgBox("Use algum critério!", 2, Config.paf_nome)

                txtBuscaRapida.Focus()

                Return

            End If

            Dim strSelect As String = String.Format("Execute TimesFutebol_FiltraGrade {0}, {1}, {2}", _
                                                        Util.Numero.banco(cBoxPesquisa.SelectedIndex, False), _
                                                        Util.Texto.banco(txtBuscaRapida.Text, 0, False), _
                                                        Util.Numero.banco(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja, False))

            If Not FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, _
                                                         GridControl2, strSelect, ClassesMisterChefNet.Configuracoes.Config.TemWEB) Then

                FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)

                Return

            End If

            ' An empty result is reported but still leaves the empty grid in place.
            If (GridView2.RowCount = 0) Then

                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)

                Me.txtBuscaRapida.Focus()

                Return

            End If

        Catch ex As Exception

            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click

        Try

            FiltraGrade()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each change of criterion empties the search text and resets it to unformatted input of at
    ''' most 50 characters.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try

            txtBuscaRapida.Text = ""

            txtBuscaRapida.Visible = True
            txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
            txtBuscaRapida.MaxLength = 50

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Ignored in insert mode so the fields being typed are not overwritten; KeyUp runs after the
    ''' grid has moved its focus, so SelecionaLinhaGrid reads the row the keys landed on.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If Not VariavelGravacao Then

                If (e.KeyCode = Keys.Enter) Then

                    SelecionaLinhaGrid()
                    ' Enter also moves the cursor to the name field so the loaded team can be
                    ' edited at once.
                    txtNomeTime.Focus()
                    e.Handled = False
                    Exit Sub

                ElseIf (e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or _
                        e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior) Then

                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub

                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' A click loads the focused row only outside insert mode, for the same reason as the key
    ''' handler.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            If Not VariavelGravacao Then

                SelecionaLinhaGrid()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every group is expanded after the user groups the grid, so no row stays hidden inside a
    ''' collapsed group.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Page Down and Page Up navigate only outside insert mode, while Escape always reaches
    ''' FechaTela, which itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_TimesFutebol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If Not VariavelGravacao Then

                If (e.KeyCode = Keys.Next) Then

                    ProximoRegistro()
                    e.Handled = False

                    Exit Sub

                ElseIf (e.KeyCode = Keys.Prior) Then

                    AnteriorRegistro()
                    e.Handled = False

                    Exit Sub
                End If

            End If

            If (e.KeyCode = Keys.Escape) Then

                FechaTela()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same Enter-to-filter behaviour as txtBuscaRapida_KeyDown.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Try

            If (e.KeyCode = Keys.Enter) Then

                FiltraGrade()
                e.Handled = False

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

    Private Sub FRM_Cadastro_TimesFutebol_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try
            ' The focus is chosen once: the search box in web mode or when the grid has rows, and
            ' otherwise the name field, because PageLoad has already started insert mode for an
            ' empty list.
            If AberturaTela = True Then
                'Verifica se roda versão web pra setar o foco corretamente
                If Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeTime.Focus()
                    End If
                End If
            End If
            ' Set outside the If so that every later Paint skips the block.
            AberturaTela = False
        Catch ex As Exception
        End Try

    End Sub

#Region "Eventos Cadastro - Botões Toolbar"

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            ' Navigation from the toolbar has the same insert-mode guard as the keyboard
            ' shortcuts.
            If (VariavelGravacao = False) Then

                ProximoRegistro()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick

        Try

            If (VariavelGravacao = False) Then

                AnteriorRegistro()

            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick

        Try

            ' BotaoInserir decides from VariavelGravacao whether this click starts an insert or
            ' saves it.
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

    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick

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

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Enter saves from the name field: it inserts while in insert mode and updates otherwise;
    ''' there is no Try here because both methods catch their own errors.
    ''' </summary>
    Private Sub txtNomeTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeTime.KeyDown
        If (e.KeyCode = Keys.Enter) Then

            If (VariavelGravacao = True) Then

                BotaoInserir()

            Else

                BotaoGravar()

            End If

            e.Handled = False
            Exit Sub
        End If
    End Sub
End Class
