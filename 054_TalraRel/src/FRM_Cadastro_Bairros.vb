' A Windows Forms screen for maintaining neighbourhood records, each with a name and a serving
' store, on top of a DevExpress grid and a set of stored procedures. The grid is loaded, or
' filtered by code, name, store or operator, and each grid selection is read back into the edit
' fields through SelecionaRegistro. Toolbar buttons and key presses drive two modes kept in
' VariavelGravacao: browsing, where the shown record can be updated or deleted, and inserting,
' where navigation and closing are blocked until the new record is saved or cancelled. The shared
' field Row carries the current grid row between loading, navigation, deletion and reload. When
' Configuracoes.Config.TemWEB is set, the grid is not loaded at start and is emptied after each
' write, so records are reached only by filtering.
Imports System.Windows.Forms
Imports System.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports System.Drawing.Drawing2D
Imports System

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports RenroNex 
''' <summary>
''' VariavelGravacao is False while browsing and True between IniciaGravacao and either
''' FinalizaGravacao or BotaoCancela; the grid click, key and navigation handlers and FechaTela
''' check it. CodigoGUID holds the key made for the last insert, and AberturaTela makes the
''' first-paint focus logic run once.
''' </summary>
Public Class FRM_Cadastro_Bairros

#Region " Variaveis Locais "

    'Variável de permissao de acesso dos botões.
    Public Inserir As Boolean
    ''' <summary>
    ''' Gravar is checked by BotaoGravar and Excluir by BotaoExcluir, as Inserir is by
    ''' IniciaGravacao. All three are public and default to False, so each action answers with an
    ''' access-denied message unless it is granted from outside.
    ''' </summary>
    Public Gravar As Boolean
    Public Excluir As Boolean

    'Variável de controle de gravação da grade. 
    Private VariavelGravacao As Boolean = False


    'Criado para fazer controle para carregar o registro corretamente
    Private Row As Double

    'String utilizada para ler o GUID
    Private CodigoGUID As String

    'Variável de controle de abertura da tela
    Private AberturaTela As Boolean = True

#End Region

    ''' <summary>
    ''' Any exception from PageLoad is swallowed here, and a False result closes the form before it
    ''' is shown.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The custom skin assembly is registered before PageLoad runs, so the controls are set up
        ' with it in place.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)


        Try
            ' PageLoad gives False on a failed combo fill, a failed grid load or any exception, so
            ' each of these closes the screen.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch Ex As Exception

        End Try


    End Sub

#Region " Rotinas Locais "

    ''' <summary>
    ''' Prepares the screen in a fixed order: error context, cleared fields, browse mode, search
    ''' type, both store combos, then the grid and the first record unless TemWEB is set. It returns
    ''' True only when every step gets through.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' These shared values name the screen and program, and MontaMsgErro and
            ' MontaInsertErro use them when they report errors from here.
            FormularioProgramaErro = "Cadastro de Bairros"
            ExeProgramaErro = "Mister Chef Principal"

            'Limpa os campos da tela
            LimpaCampos()

            'Informa que nao está no modo de gravação
            VariavelGravacao = False

            'Seleciona o tipo de pesquisa por bairro
            cBoxPesquisa.SelectedIndex = 1

            ' The edit combo is filled with store names shown and store codes as values;
            ' SelectedValue is later sent as the store code in inserts and updates.
            If Not FuncoesDados.PreencheComboBox(cbNomeLojaAtendente, "Execute Bairros_Seleciona_Lojas", "Nome Loja", "Código Loja") Then
                Return False
                Exit Function
            End If



            ' The search combo is filled from the same procedure. Search type 1 is already set,
            ' and txtBuscaRapida2_SelectedIndexChanged filters only for type 2, so a selection
            ' change raised while filling does not run a search.
            If Not FuncoesDados.PreencheComboBox(txtBuscaRapida2, "Execute Bairros_Seleciona_Lojas", "Nome Loja", "Código Loja") Then
                Return False
                Exit Function
            End If

            ' In web mode the grid stays empty and the restore button stays hidden, so the user
            ' must filter to see records.
            If Not Configuracoes.Config.TemWEB Then

                btRestaurar.Visible = True

                ' A failed grid load leaves PageLoad at False, which closes the form.
                If Not ModoCarregamentoGrade() Then
                    Exit Function
                End If

                'Seleciona a primeira linha da grade
                If GridView2.DataRowCount > 0 Then
                    ' The first selected row is taken as the starting Row, and its code loads the
                    ' edit fields by number, not by GUID.
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Bairro"), False)
                Else
                    ' With no records, the screen opens straight into insert mode; the True
                    ' argument suppresses the access-denied message if inserting is not allowed.
                    IniciaGravacao(True)
                End If

            End If


            Return True

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try


    End Function

    ''' <summary>
    ''' Reloads the grid. When search text is present it reruns FiltraGrade instead, so saves and
    ''' deletes keep the user's current filter. It returns True even if that filter finds nothing,
    ''' because FiltraGrade reports its own errors.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False
        Try

            ' Only txtBuscaRapida is checked. In store search mode that box is cleared and hidden,
            ' so a store filter is replaced by a full load here.
            If txtBuscaRapida.Text <> "" Then
                ' verifica se existe algo a verificar ex por nome
                Call FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            ' funçao que carrega toda a grade
            If Not FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, "Execute Bairros_Carrega_Grade", Configuracoes.Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' se carregar com sucesso e a grade estiver vazia deixa pronto para pesquisar.

            ModoCarregamentoGrade = True

            ' With an empty grid the function leaves here, so the row restore below is skipped and
            ' the search box gets focus.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Restores focus to the row index kept in Row, so after a reload the user stays on the
        ' same position. A stale or out-of-range index raises an error that this block absorbs.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try


    End Function

    ''' <summary>
    ''' Switches the toolbar to insert mode: the New button's caption changes to say it will save,
    ''' Cancel gets F4, and Save and Delete lose both their enabled state and their F5 and F6
    ''' shortcuts so they cannot act on the cleared fields.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.F4))
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.None))
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.None))

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Cancel is disabled without a shortcut, and
    ''' Save and Delete regain F5 and F6.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.None))
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.F5))
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut((Global.System.Windows.Forms.Keys.F6))

        Catch Ex As Exception
            MontaMsgErro(Ex.Message, True)
            MontaInsertErro(Ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters insert mode when the Inserir permission allows it. Load is True only from PageLoad,
    ''' where a refusal stays silent; button clicks pass False so the user is told access is denied.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try

            'Caso seja inserir
            If Inserir = False Then
                ' Without permission the mode never changes, so the screen stays in browse mode.
                If Load = False Then
                    FuncoesDados.MontaMsgBox("Acesso negado!", RenroNex.MsgTipo.Critico, Configuracoes.Config.paf_nome)
                End If
                Exit Sub
            End If

            ' The flag is set before the fields are cleared, so from here on grid clicks and
            ' navigation keys no longer overwrite the fields being typed.
            VariavelGravacao = True

            'Desabilita os botoes
            DesabilitaBotoesToolBar()

            'Limpa os campos da tela.
            LimpaCampos()

            'Seta o foco
            txtBairro.Focus()


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after a completed insert. The new record is read back by its GUID to
    ''' learn its code, then the grid is reloaded and the row with that code is focused.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try

            VariavelGravacao = False

            'Habilita os botoes da toolbar
            HabilitaBotoesToolBar()
            ' seleciona o ultimo registro inserido

            SelecionaRegistro(CodigoGUID, True)

            ' In web mode the grid is emptied instead of reloaded, and the new record stays in the
            ' edit fields.
            If Configuracoes.Config.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                'Carrega o grid para exibir os itens cadastrados
                If Not ModoCarregamentoGrade() Then
                    Exit Function
                End If

                ' Scans the reloaded grid for the code that SelecionaRegistro just put in
                ' lblCodigoBairro. For example, a new code 57 at row 12 moves focus there and
                ' overrides the old Row that ModoCarregamentoGrade restored.
                If GridView2.RowCount <> 0 Then
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Bairro") = lblCodigoBairro.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
            End If


        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the new neighbourhood to Bairros_Inserir_Registro as name, store code, user name and a
    ''' new GUID. It returns True only when the call succeeds.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            ' The insert returns only success or failure, so this GUID is kept in CodigoGUID and
            ' FinalizaGravacao uses it to find the stored record and its code.
            CodigoGUID = Guid.NewGuid().ToString()

            Dim condicao As String = ""
            condicao = condicao & "Execute Bairros_Inserir_Registro "

            condicao = condicao & FuncoesDados.Formata_Texto_Dados(Me.txtBairro.Text)
            ' The store code comes from the edit combo's SelectedValue, which PageLoad filled with
            ' store codes.
            condicao = condicao & "," & FuncoesDados.Formata_Numerico_Dados(CStr(Me.cbNomeLojaAtendente.SelectedValue))
            condicao = condicao & "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            condicao = condicao & "," & FuncoesDados.Formata_Texto_Dados(CodigoGUID)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, condicao, Configuracoes.Config.TemWEB) Then
                Return False
                Exit Function
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Updates the record whose code is shown in lblCodigoBairro, sending name, store code, the
    ''' current time as the update date and the user name. It returns True only when the call
    ''' succeeds.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try

            Dim condicao As String = ""
            condicao = condicao & "Execute Bairros_Update_Registro "

            condicao = condicao & FuncoesDados.Formata_Texto_Dados(Me.txtBairro.Text)
            condicao = condicao & "," & FuncoesDados.Formata_Numerico_Dados(CStr(Me.cbNomeLojaAtendente.SelectedValue))
            ' Now is turned to text and given to the shared date formatter, so the stored update
            ' time is the client machine's clock.
            condicao = condicao & "," & FuncoesDados.Formata_Data_Dados_ST(CStr(Now), "-", False)
            condicao = condicao & "," & FuncoesDados.Formata_Texto_Dados(Configuracoes.Config.ConfigUsuarioNome)
            ' The record key is the code label, so updating needs a record already loaded;
            ' BotaoGravar checks for that first.
            condicao = condicao & "," & FuncoesDados.Formata_Numerico_Dados(lblCodigoBairro.Text)

            If Not ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, condicao, Configuracoes.Config.TemWEB) Then
                Exit Function
            End If

            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads one record into the edit fields, found by numeric code or, when TemGUID is True, by
    ''' the GUID given at insert. It returns True once the query returns, even when no row matched,
    ''' and the wait cursor is reset in the Finally block on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False

        Try

            Dim dsSelect As DataSet
            Dim Procedure As String


            Try

                ' The fields are cleared first, so a code with no match leaves them blank and
                ' lblCodigoBairro empty, and BotaoGravar and BotaoExcluir then refuse to act.
                LimpaCampos()

                'Caso o Codigo conste na tabela, trata-se de um UPDATE, entao, carrega 
                'o registro para ser alterado.
                'Preenche os campos com dados
                If TemGUID Then
                    ' The GUID lookup is used right after an insert, when the new numeric code is
                    ' not yet known on the screen.
                    Procedure = "Execute Bairros_Seleciona_Registro_GUID " & FuncoesDados.Formata_Texto_Dados(Codigo)
                Else
                    Procedure = "Execute Bairros_Seleciona_Registro " & FuncoesDados.Formata_Numerico_Dados(Codigo)
                End If
                ' RetornaDataSet is given the shared data connection and the TemWEB flag, the same
                ' values InserirRegistro and UpdateRegistro pass on.
                dsSelect = FuncoesDados.ComCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, Procedure, Configuracoes.Config.TemWEB, True)

                Dim i As Integer
                ' Each pass reads only the first row, so with several matches the fields show that
                ' row, and with none the loop body never runs.
                For i = 0 To dsSelect.Tables(0).Rows.Count - 1

                    '   Preenche o campo Código Bairro
                    If Not IsDBNull(dsSelect.Tables(0).Rows(0).Item("Código Bairro")) Then
                        lblCodigoBairro.Text = Convert.ToString(dsSelect.Tables(0).Rows(0).Item("Código Bairro"))
                    End If

                    '   Preenche o campo Operador
                    If Not IsDBNull(dsSelect.Tables(0).Rows(0).Item("Operador")) Then
                        txtOperador.Text = Convert.ToString(dsSelect.Tables(0).Rows(0).Item("Operador"))
                    End If

                    If Not IsDBNull(dsSelect.Tables(0).Rows(0).Item("Data Atualização")) Then

                        ' A value equal to 01/01/1900 is shown as an empty date rather than a real
                        ' date.
                        If dsSelect.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            ' The date is cut to its short date form and at most 11 characters, so
                            ' any time part is dropped from the display.
                            txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dsSelect.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString(), 1, 11))
                        End If
                    End If

                    ' carrega o nome do bairro
                    If Not IsDBNull(dsSelect.Tables(0).Rows(0).Item("Bairro")) Then
                        txtBairro.Text = Convert.ToString(dsSelect.Tables(0).Rows(0).Item("Bairro"))
                    End If

                    If Not IsDBNull(dsSelect.Tables(0).Rows(0).Item("Código Loja")) Then
                        ' The store code is put back as the combo's SelectedValue, which selects
                        ' the matching store name.
                        cbNomeLojaAtendente.SelectedValue = Convert.ToString(dsSelect.Tables(0).Rows(0).Item("Código Loja"))
                    End If


                Next i

                Return True

            Catch Ex As Exception

                MontaMsgErro(Ex.Message, True)
                MontaInsertErro(Ex.Message)
                Exit Function
            End Try

        Finally

            Cursor.Current = Cursors.Default

        End Try


    End Function

    ''' <summary>
    ''' Clears the code, operator, date and name fields. The store combo is not reset, so a new
    ''' record starts with the last store selected.
    ''' </summary>
    Private Sub LimpaCampos()
        Try

            lblCodigoBairro.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtBairro.Text = ""


        Catch exception As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Checks the only required field, the neighbourhood name. A name made only of spaces counts as
    ''' empty because it is trimmed before the check.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try

            'Verificando se o campo descrição esta em branco
            If Trim(Me.txtBairro.Text) = "" Then

                MsgBox("Formato inválido: Nome do Bairro em branco!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Me.txtBairro.Focus()
                Exit Function
            End If
            Return True

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Function

    'Mark - BOTÕES DA TOOLBAR

    'BotaoInserir
    Private Function BotaoInserir() As Boolean
        ' Works in two steps: in browse mode it only calls IniciaGravacao, and in insert mode it
        ' validates and stores the typed record. The Enter key on the store combo comes here while
        ' inserting.
        BotaoInserir = False

        Try

            'Caso seja uma gravacao
            If VariavelGravacao Then

                'Verifica os campos obrigatórios
                If Not VerificaCamposObrigatorio() Then
                    Exit Function
                End If

                'Caso o procedimento gravar nao execute
                If Not InserirRegistro() Then
                    Exit Function
                End If

                ' Pending window messages are processed before the question is shown, so the
                ' screen is redrawn after the insert.
                Application.DoEvents()

                ' When the reply equals 6, the screen stays in insert mode with cleared fields for
                ' the next record; any other reply ends insert mode through FinalizaGravacao.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", RenroNex.MsgTipo.PerguntaSimNao, Configuracoes.Config.paf_nome) = 6 Then

                    LimpaCampos()

                    ' The grid is refreshed so the new record shows while insert mode continues;
                    ' in web mode it is emptied instead.
                    If Not Configuracoes.Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtBairro.Focus()

                Else
                    'Finaliza as condicoes de inserções.
                    FinalizaGravacao()

                    'Seta o foco no campo de pesquisa
                    txtBuscaRapida.Focus()
                End If
                Exit Function
            End If


            ' Reached only in browse mode; it enters insert mode, or shows access denied if
            ' inserting is not allowed.
            IniciaGravacao(False)

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try
    End Function

    'BotaoCancela
    Private Sub BotaoCancela()
        Try

            'Impossibilita que a gravação prossiga
            VariavelGravacao = False

            'Realiza as operações referentes ao botão
            'Habilita os botoes da toolbar
            HabilitaBotoesToolBar()

            LimpaCampos()

            ' After cancelling, the fields are filled again from the selected grid row; with an
            ' empty grid they stay blank.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                Dim Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                SelecionaRegistro(Codigo, False)
            End If
            txtBuscaRapida.Focus()

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try
    End Sub

    'BotaoGravar
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Try

            ' An empty code label means no record is loaded, so there is nothing to update.
            If lblCodigoBairro.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not Gravar Then
                FuncoesDados.MontaMsgBox("Acesso negado!", RenroNex.MsgTipo.Critico, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                Exit Function
            End If

            ' The checks run in order: record loaded, permission, required name, then the user's
            ' confirmation, and only then is the update sent.
            If MsgBox("Gravar esta ficha?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                Exit Function
            End If

            If Not UpdateRegistro() Then
                Exit Function
            End If


            ' After a successful update the grid is reloaded with the current filter and Row is
            ' restored; in web mode the fields and grid are cleared instead.
            If Not Configuracoes.Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Function

    'BotaoExcluir
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        Try

            If lblCodigoBairro.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Configuracoes.Config.paf_nome)
                Exit Function
            End If


            If Not Excluir Then
                FuncoesDados.MontaMsgBox("Acesso negado!", RenroNex.MsgTipo.Critico, Configuracoes.Config.paf_nome)
                Exit Function
            End If

            ' A reply of 7 to the delete question cancels; any other reply goes ahead with the
            ' delete.
            If FuncoesDados.MontaMsgBox("Deseja excluir o bairro:" + Me.txtBairro.Text + "?", RenroNex.MsgTipo.PerguntaSimNao, Configuracoes.Config.paf_nome) = 7 Then
                Exit Function
            End If

            ' excluir do registro
            Dim condicao As String = "Execute Bairros_Delete_Registro " & FuncoesDados.Formata_Numerico_Dados(lblCodigoBairro.Text)

            ' Deletion goes through DeletaRegistro with the record's numeric code, and a failure
            ' leaves the grid and fields as they were.
            If Not FuncoesDados.ComCLS.DeletaRegistro(Configuracoes.Config.ConexaoDados, condicao, Configuracoes.Config.TemWEB) Then
                Return False
                Exit Function
            End If


            If Not Configuracoes.Config.TemWEB Then

                ' The reload keeps the current filter and then tries to focus the old Row index,
                ' which now points at the row after the deleted one.
                ModoCarregamentoGrade()

                If GridView2.RowCount <> 0 Then
                    ' Reads the code now at the deleted row's old position. An empty value is
                    ' taken to mean the position is past the end: for example, deleting the last
                    ' of 5 rows (Row 4) leaves 4 rows, so Row becomes 3 and the new last row is
                    ' shown.
                    Dim Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                    If Codigo = "" Then
                        Row = GridView2.RowCount - 1
                        Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(Codigo, False)

                Else
                    LimpaCampos()
                End If

            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            Me.txtBuscaRapida.Focus()

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Function

    'BotaoEncerra
    Private Sub FechaTela()
        Try

            ' Closing is refused while an insert is in progress, so the typed data is never
            ' dropped without a Save or Cancel.
            If Not VariavelGravacao Then

                Application.DoEvents()

                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", RenroNex.MsgTipo.PerguntaSimNao, Configuracoes.Config.paf_nome) = 6 Then
                    Me.Close()
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", RenroNex.MsgTipo.Exclamacao, Configuracoes.Config.paf_nome)
            End If


        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Sub

    ' MARK - PESQUISA REGISTROS.

    Private Sub ProximoRegistro()

        Try

            ' Moves to the next grid row and loads its record. An empty grid, the last row or a
            ' row with no code stops it without changes.
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            'Verificando se a linha selecionada ja é a ultima da grid
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            ' The grid's selected row, not the stored Row, is the starting point, so a click
            ' elsewhere in the grid is respected.
            Row = GridView2.GetSelectedRows()(0)

            ' se houver mais um registro pega o código da proxima linhha 
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "Código Bairro")

            If Codigo = "" Then
                Exit Sub
            End If

            SelecionaRegistro(Codigo, False)

            ' adiciona 1 a linha de selecao
            Row = Row + 1
            ' Row is moved forward before focusing, so a later reload returns to the record just
            ' shown.
            GridView2.FocusedRowHandle = Row

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Sub

    Private Sub AnteriorRegistro()

        Try

            ' Moves to the previous row and loads its record, stopping at the first row or on an
            ' empty grid.
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            'Verificando se a linha selecionada ja é a primeira da grid
            If GridView2.GetSelectedRows()(0) = 0 Then
                Exit Sub
            End If

            ' Row keeps the starting index here, while the focus and the loaded record move one
            ' row up.
            Row = GridView2.GetSelectedRows()(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Bairro"), False)

            ' subtrai 1 para selecionar a linha anterior

            GridView2.FocusedRowHandle = Row - 1


        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try

    End Sub

    ' quando é selecionada a linha da grid faz o carrega o registro
    Private Sub SelecionaLinhaGrid()

        Try

            ' The focused handle becomes the shared Row that reloads, deletes and Cancel use.
            Row = GridView2.FocusedRowHandle

            ' Negative handles, which DevExpress uses for group rows and for no focused row, carry
            ' no record and are skipped.
            If Row < 0 Then
                Exit Sub
            End If

            ' The display text is turned into an Integer, so a row with no number raises an error
            ' that the Catch below reports.
            Dim Codigo As Integer = GridView2.GetRowCellDisplayText(Row, "Código Bairro")

            SelecionaRegistro(Codigo, False)

        Catch exception As Exception
            MontaMsgErro(exception.Message, True)
            MontaInsertErro(exception.Message)
        End Try
    End Sub


#End Region

#Region " Eventos / Métodos "


    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            ' Enter in the text search box runs the filter for the chosen search type.
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then

                Call FiltraGrade()

                e.Handled = False

                Exit Sub

            End If

        Catch

        End Try

    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            ' The search text is cleared first so that ModoCarregamentoGrade does a full load
            ' instead of rerunning the filter.
            txtBuscaRapida.Text = ""

            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            txtBuscaRapida.Focus()

        Catch

        End Try

    End Sub

    Private Sub FiltraGrade()

        Try

            Dim Procedure As String
            Dim Opção As Integer = cBoxPesquisa.SelectedIndex

            ' Index 2 searches by store and reads the store combo; every other index needs text in
            ' the search box.
            If Opção = 2 Then ' loja
                If txtBuscaRapida2.Text = "" Then
                    FuncoesDados.MontaMsgBox("Nenhuma loja selecionada!", RenroNex.MsgTipo.Exclamacao, Configuracoes.Config.paf_nome)
                    Exit Sub
                End If
            Else

                If txtBuscaRapida.Text = "" Then
                    FuncoesDados.MontaMsgBox("Use algum critério!", RenroNex.MsgTipo.Exclamacao, Configuracoes.Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If

            End If


            ' Index 0 and 2 use the numeric filter procedure and indexes 1 and 3 the text one. In
            ' each case the combo's visible text is the first argument.
            Select Case cBoxPesquisa.SelectedIndex

            Case 0  ' codigo do bairro numerico = int
                ' The typed search text is sent as a number; cBoxPesquisa_SelectedIndexChanged
                ' limits it to 4 characters for this type.
                Procedure = "Execute Bairros_Filtra_Grade_Numerico " & FuncoesDados.Formata_Texto_Dados((Me.cBoxPesquisa.Text)) & "," & FuncoesDados.Formata_Numerico_Dados(Me.txtBuscaRapida.Text)
            Case 2  ' codigo da loja atendente numerico = int
                Procedure = "Execute Bairros_Filtra_Grade_Numerico " & FuncoesDados.Formata_Texto_Dados((Me.cBoxPesquisa.Text)) & "," & FuncoesDados.Formata_Numerico_Dados(CStr(Me.txtBuscaRapida2.SelectedValue))
            Case 1, 3   'bairro e operador
                ' The text is wrapped in percent signs, so searching for Centro sends %Centro% and
                ' matches the text anywhere in the field.
                Procedure = "Execute Bairros_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados((Me.cBoxPesquisa.Text)) & "," & FuncoesDados.Formata_Texto_Dados("%" & Me.txtBuscaRapida.Text & "%")

            End Select

            If Not FuncoesDados.CarregaGridTotalLocal(Configuracoes.Config.ConexaoDados, GridControl2, Procedure, Configuracoes.Config.TemWEB) Then
                FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", RenroNex.MsgTipo.Critico, Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' A search with no results leaves the empty grid in place and returns focus to the
            ' search box for another try.
            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", RenroNex.MsgTipo.Atencao, Configuracoes.Config.paf_nome)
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
            Call FiltraGrade()
        Catch

        End Try
    End Sub

    ' escolhe a opção e foca o text box
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try

            ' Changing the search type clears the old text, so a name typed before is not sent as
            ' a code or the reverse.
            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex

            Case 1, 3
                txtBuscaRapida.Visible = True
                txtBuscaRapida2.Visible = False
                ' Name and operator searches accept up to 50 characters in the text box.
                txtBuscaRapida.Formatacao = 0
                txtBuscaRapida.MaxLength = 50

            Case 2
                txtBuscaRapida.Visible = False
                txtBuscaRapida2.Visible = True

            Case 0
                txtBuscaRapida.Visible = True
                txtBuscaRapida2.Visible = False

                ' Code searches use the text box with Formatacao 8 and at most 4 characters; store
                ' search swaps in the store combo instead.
                txtBuscaRapida.Formatacao = 8
                txtBuscaRapida.MaxLength = 4

            End Select

            txtBuscaRapida.Focus()

        Catch

        End Try

    End Sub

    ' ao clikar na grid ou dar enter carrega o registro do item.
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            ' Ignored while inserting, so moving through the grid cannot overwrite the record
            ' being typed.
            If Not VariavelGravacao Then

                ' se apertar enter na grid carrega.
                If e.KeyCode = Keys.Enter Then

                    ' carrega o registro
                    Call SelecionaLinhaGrid()

                    ' manda o campo para descrição
                    txtBairro.Focus()

                    e.Handled = False


                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown _
                Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then


                    ' Handled on key-up, after the grid has moved its focus, so SelecionaLinhaGrid
                    ' reads the row the user moved to.
                    Call SelecionaLinhaGrid()

                    e.Handled = False

                End If

            End If

        Catch

        End Try

    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            If Not VariavelGravacao Then

                'Seleciona a linha
                Call SelecionaLinhaGrid()

            End If

        Catch

        End Try

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try
            ' Every group is expanded after the user groups by a column, so all records stay
            ' visible.
            GridView2.ExpandAllGroups()

        Catch

        End Try
    End Sub

    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Not VariavelGravacao Then

                ' Keys.Next and Keys.Prior are Page Down and Page Up; in browse mode they step
                ' through the grid one record at a time.
                If e.KeyCode = Keys.Next Then
                    Call ProximoRegistro()
                    e.Handled = False

                ElseIf e.KeyCode = Keys.Prior Then
                    Call AnteriorRegistro()
                    e.Handled = False

                End If

            End If

            ' Escape is checked outside the mode test, but FechaTela itself refuses to close
            ' during an insert.
            If e.KeyCode = Keys.Escape Then
                Call FechaTela()
                e.Handled = False

            End If


        Catch

        End Try

    End Sub

    Private Sub cbNomeLojaAtendente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbNomeLojaAtendente.KeyDown

        Try

            ' Enter on the store combo, the last edit field, saves the form: it inserts while in
            ' insert mode and otherwise updates the loaded record.
            If e.KeyCode = Keys.Enter Then

                If VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()

                End If

                e.Handled = False
            End If

        Catch

        End Try


    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida2.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then

                Call FiltraGrade()

                e.Handled = False

                Exit Sub

            End If

        Catch

        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtBuscaRapida2.SelectedIndexChanged
        Try


            ' Choosing a store filters at once, but only while the search type is store; selection
            ' changes in other modes are ignored.
            If Me.cBoxPesquisa.SelectedIndex = 2 Then

                Call FiltraGrade()

            End If

        Catch

        End Try
    End Sub

    Private Sub FRM_Cadastro_Bairros_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint

        Try
            ' Focus is set once, on the first paint, when the controls are shown: the search box
            ' if there are records or in web mode, otherwise the name field for the insert mode
            ' PageLoad started.
            If AberturaTela Then

                If Configuracoes.Config.TemWEB Then

                    txtBuscaRapida.Focus()
                Else

                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBairro.Focus()
                    End If

                End If

            End If

            ' The flag is cleared after the first paint, so later repaints never move the focus.
            AberturaTela = False
        Catch

        End Try
    End Sub

#End Region

#Region " Toolbar / Tela "

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            ' Toolbar navigation is ignored while inserting, as the Page Up and Page Down keys
            ' are.
            If Not VariavelGravacao Then
                Call ProximoRegistro()
            End If
        Catch

        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try

            If Not VariavelGravacao Then
                Call AnteriorRegistro()
            End If

        Catch

        End Try
    End Sub

    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try

            Call BotaoInserir()
        Catch

        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try

            Call BotaoCancela()
        Catch

        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try

            Call BotaoGravar()
        Catch

        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try

            Call BotaoExcluir()
        Catch

        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try

            txtBuscaRapida.Focus()
        Catch

        End Try
    End Sub

#End Region
End Class
