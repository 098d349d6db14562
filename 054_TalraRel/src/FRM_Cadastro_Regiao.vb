' Maintains the region table through a DevExpress form: a grid lists regions, selecting a row
' loads one record into the edit fields, and toolbar buttons insert, update or delete it through
' stored procedures run by the shared data helpers. The flag VariavelGravacao splits the form into
' browse mode and insert mode. IniciaGravacao turns it on, and FinalizaGravacao or BotaoCancela
' turn it off. While it is on, grid navigation, closing through FechaTela and the Gravar and
' Excluir buttons are blocked. After each successful write, the grid is reloaded by
' ModoCarregamentoGrade, which reapplies the quick-search filter if one is typed, and the shared
' field Row keeps the grid position so focus can be restored. When the configuration flag TemWEB
' is set, the grid is not loaded at startup and is emptied after each write instead of reloaded.
Imports System.Data.SqlClient
Imports Stimulsoft.Controls
Imports ClassesDraveDex

Public Class FRM_Cadastro_Regiao
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Declarações e Procedimentos Locais"

    ''' <summary>
    ''' Permission flags, False by default as for any Boolean, so the insert, update and delete
    ''' paths each refuse with an access-denied message unless the flag is set to True.
    ''' </summary>
    Public Inserir As Boolean          'Variável com a permissão de Inserir registro na tabela
    Public Gravar As Boolean           'Variável com a permissão de Alterar registro na tabela
    Public Excluir As Boolean         'Variável com a permissão de Excluir registro na tabela

    Private VariavelGravacao As Boolean = False 'Variável que indica estado de Gravação ou não do registro
    ''' <summary>
    ''' Held as a Double and converted with CInt wherever it is used as a row handle; set from the
    ''' grid's selection or focus, and reused by ModoCarregamentoGrade and BotaoExcluir to restore
    ''' the position after a reload.
    ''' </summary>
    Private Row As Double                       'Recebe o número da linha caso esteja na grade a selecionar o registro
    Private GUID As String                      'Recebe chave primária do registro

    Private AberturaTela As Boolean = True      'Variável que indica se o foco inicial ainda deve ser setado no método FRM_Cadastro_CFOP_Paint

#End Region

#Region " Rotinas de Carregamento de Página "

    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the custom skin assembly with the DevExpress skin manager on each load, ahead
        ' of any data work.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        ' PageLoad returns False both when the grid load fails and when it throws, because its
        ' result starts as False and is set True only at its end; either way the form closes.
        Try

            'Chama Rotina de abertura de página
            If Not PageLoad() Then

                'Se o carregamento não foi OK, encerra página
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Function PageLoad() As Boolean
        Dim bResultado As Boolean = False
        Try

            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Região"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()
            VariavelGravacao = False
            ' Setting the index raises cBoxPesquisa_SelectedIndexChanged when it differs from the
            ' current one, and EscolheCriterio then clears the quick-search box. With that box
            ' empty, ModoCarregamentoGrade loads the full list instead of a filtered one.
            cBoxPesquisa.SelectedIndex = 1
            ' Only outside web mode is the restore button shown and the full list loaded; in web
            ' mode the grid stays empty until the user filters.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                btRestaurar.Visible = True

                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If
                ' With rows present, the code of the first selected row is loaded into the fields,
                ' so the form opens showing a record.
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row), "CODIGO_REGIAO"), False)
                End If
                'Se o grid esta vazio, prepara para receber registro caso possua autorização
                If GridView2.DataRowCount = 0 Then
                    ' True suppresses the access-denied message, so a user without insert
                    ' permission just sees the form in browse mode.
                    IniciaGravacao(True)
                End If
            End If

            PageLoad = True

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

#End Region

#Region " Rotinas de Cadastro "

    '------------------------------------------------------------------------------------
    'Carrega Grid Principal com todos os registros da tabela de Regiões
    '------------------------------------------------------------------------------------
    Private Function ModoCarregamentoGrade() As Boolean

        ' When quick-search text is present, the grid is refilled with the filtered query instead
        ' of the full list, so reloads after a save or delete keep the user's filter. The result
        ' is then True even if the filter finds nothing, since FiltraGrade reports its own
        ' problems.
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            'Chama função para carregar grade pesquisando todos os registros da tabela
            If Not FuncoesDados.CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, GridControl2, "Execute Regiao_Carrega_Grade", ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            'Este Row Count é só linha reservada
            If GridView2.RowCount = 0 Then
                ' An empty grid sends focus to the search box and skips the position restore
                ' below; a non-empty one is made visible and focused.
                txtBuscaRapida.Focus()
                Exit Function
            End If
            GridControl2.Visible = True
            GridControl2.Focus()
        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try

        ' Restoring the stored position sits in its own Try so an out-of-range Row never turns a
        ' successful load into an error message; it runs only when the method reaches its end,
        ' that is after a non-empty load or after an exception above.
        Try
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Switches the toolbar to insert mode. The Novo button now saves the new record and Cancelar
    ''' gets F4. Gravar and Excluir lose both their enabled state and their shortcuts, so no update
    ''' or delete can start during an insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar() ' Desabilita as ações padrões da tela.
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browse mode: Novo starts an insert again, Gravar takes
    ''' F5, Excluir takes F6, and Cancelar is disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar() ' Habilita as ações padrões da tela.
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Load is True only from PageLoad. There, a missing insert permission leaves the form silently
    ''' in browse mode, while from the Novo button the user is told that access is denied.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        'Função que inicia o processo de gravação
        Try

            If Not Inserir Then
                If Not Load Then
                    MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                End If
                Exit Sub
            End If

            ' Setting the flag first makes BotaoInserir, the Enter key on txtDesc and the grid
            ' handlers treat later actions as part of the insert.
            VariavelGravacao = True
            DesabilitaBotoesToolBar() ' Desabilita as ações padrões da tela.
            ' Fields are cleared after the toolbar switch so the new record starts blank,
            ' including txtCodigo, which the insert call does not receive.
            LimpaCampos()
            txtNome.ReadOnly = False
            txtNome.Focus()

        Catch ex As Exception


        End Try
    End Sub


    ''' <summary>
    ''' Called after a successful insert to leave insert mode, reload the grid and bring the new
    ''' record back into the fields.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        'Função que finaliza o processo de gravação 
        FinalizaGravacao = False
        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar() ' Habilita as ações padrões da tela.
            txtNome.ReadOnly = True
            ' In web mode the grid is emptied and the method stops, so the row search below only
            ' runs when the list was actually reloaded.
            If ClassesDraveDex.Configuracoes.Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            Else
                'Chama procedimento de preparação para o carregamento do Grid
                If Not ModoCarregamentoGrade() Then
                    FinalizaGravacao = False
                    Exit Function
                End If
            End If

            ' Finds the inserted record by name, since its code is not known on the form; txtNome
            ' still holds the saved name because nothing cleared it after the insert. The first
            ' row whose displayed name matches is focused, stored in Row and reloaded. For
            ' example, if the reload puts a new region Norte at row 3, row 3 is focused and that
            ' row's code is loaded.
            If GridView2.RowCount <> 0 Then
                Dim linha As Integer
                For linha = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(linha, "NOME_REGIAO") = txtNome.Text Then
                        GridView2.FocusedRowHandle = linha
                        Row = linha
                        SelecionaRegistro(GridView2.GetRowCellDisplayText(linha, "CODIGO_REGIAO"), False)
                        Exit For
                    End If
                Next
            End If


        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Builds the insert call with name, description and current user name, each passed through
    ''' Formata_Texto_Dados, then checks Regiao_Seleciona_NOME for the same name before running it.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim strSQL As String
        InserirRegistro = False ' Valor de retorno negativo
        Try

            strSQL = strSQL & "Execute Regiao_Cadastro_Inserir "

            strSQL = strSQL & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(txtDesc.Text)
            ' The current user's name goes last, after the two field values, matching the argument
            ' order of the insert procedure call built here.
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)

            Dim i As DataTable

            i = FuncoesDados.ComCLS.CarregaDropGrid(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Regiao_Seleciona_NOME " & FuncoesDados.Formata_Texto_Dados(txtNome.Text), "", False)

            ' Any existing row with this name blocks the insert. The name field is reset and
            ' focused and False is returned, so BotaoInserir stays in insert mode for another try.
            If Not i Is Nothing And i.Rows.Count > 0 Then
                MsgBox("Já existe uma região cadastrada com esse nome!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNome, False)
                Exit Function
            End If


            'Chama rotina de execução ao banco
            If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strSQL, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If

            ' True only after the database helper reports success; a failure or an exception
            ' leaves False and the caller stops.
            InserirRegistro = True

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Same flow as InserirRegistro, but the call carries the record code from txtCodigo as its
    ''' first argument, and the duplicate-name check accepts the record's own row.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim strSQL As String
        UpdateRegistro = False ' Valor de retorno negativo
        Try
            strSQL = strSQL & "Execute Regiao_Cadastro_Update "

            strSQL = strSQL & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(txtNome.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(txtDesc.Text)
            strSQL = strSQL & "," & FuncoesDados.Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)

            Dim i As DataTable

            i = FuncoesDados.ComCLS.CarregaDropGrid(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Regiao_Seleciona_NOME " & FuncoesDados.Formata_Texto_Dados(txtNome.Text), "", False)

            ' A single match is allowed only when it is this record itself. This lets a record keep
            ' its own name when saved.
            If Not i Is Nothing AndAlso (i.Rows.Count > 1 Or (i.Rows.Count = 1 AndAlso Convert.ToString(i.Rows(0).Item("CODIGO_REGIAO")) <> txtCodigo.Text)) Then
                ' Example: renaming code 7 to a name held by code 9 returns one row with code 9,
                ' which differs from 7, so this message appears. Saving code 7 with its own name
                ' returns its own row and passes.
                MsgBox("Já existe uma região cadastrada com esse nome!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                FuncoesDados.LimpaeFoco(txtNome, False)
                Exit Function
            End If

            If Not ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strSQL, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                UpdateRegistro = False
                Exit Function
            End If

            UpdateRegistro = True

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Loads one region by code into the edit fields via Regiao_Seleciona_Registro; callers pass
    ''' the code read from a grid row. Fields are cleared first, so a null column or an empty result
    ''' leaves them blank instead of showing the previous record.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        ' The wait cursor is reset in Finally, so it returns to normal even when the query fails.
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False
        Try

            LimpaCampos()

            Dim strSQL As String = "Execute Regiao_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(Codigo)
            Dim rsSelecao As DataSet
            rsSelecao = FuncoesDados.ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strSQL, ClassesDraveDex.Configuracoes.Config.TemWEB, True)

            Dim count As Integer
            ' The fields are filled from the first row of the first table. When the procedure
            ' returns no rows, the loop body does not run and the method still returns True with
            ' blank fields.
            For count = 0 To rsSelecao.Tables(0).Rows.Count - 1
                If Not IsDBNull(rsSelecao.Tables(0).Rows(0).Item("Operador")) Then txtOperador.Text = Convert.ToString(rsSelecao.Tables(0).Rows(0).Item("Operador"))
                If Not IsDBNull(rsSelecao.Tables(0).Rows(0).Item("DT_ATUALIZACAO")) Then
                    ' The stored placeholder date compared here shows as an empty update date; any
                    ' other value is shown as a short date cut to at most 11 characters.
                    If rsSelecao.Tables(0).Rows(0).Item("DT_ATUALIZACAO") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(rsSelecao.Tables(0).Rows(0).Item("DT_ATUALIZACAO")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(rsSelecao.Tables(0).Rows(0).Item("CODIGO_REGIAO")) Then txtCodigo.Text = Convert.ToString(rsSelecao.Tables(0).Rows(0).Item("CODIGO_REGIAO"))
                If Not IsDBNull(rsSelecao.Tables(0).Rows(0).Item("NOME_REGIAO")) Then txtNome.Text = Convert.ToString(rsSelecao.Tables(0).Rows(0).Item("NOME_REGIAO"))
                If Not IsDBNull(rsSelecao.Tables(0).Rows(0).Item("DESC_REGIAO")) Then txtDesc.Text = Convert.ToString(rsSelecao.Tables(0).Rows(0).Item("DESC_REGIAO"))
            Next
            SelecionaRegistro = True

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        Finally

            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Blanks all five edit fields; used before loading a record, when starting an insert, and
    ''' after a cancel or delete.
    ''' </summary>
    Private Sub LimpaCampos()
        Try


            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNome.Text = ""
            txtDesc.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The name is checked before the description, so only the first blank field is reported and
    ''' focused. Trim makes a value of only spaces count as blank, for example a name of two spaces
    ''' fails even with a description filled in.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try

            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If

            If Trim(txtDesc.Text) = "" Then
                MsgBox("Formato inválido: Descrição em branco!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtDesc.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function


    ''' <summary>
    ''' Serves the Novo button in both modes: in browse mode it only starts an insert, and in insert
    ''' mode it validates, inserts and asks whether to add more.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try

            If VariavelGravacao Then

                If Not VerificaCamposObrigatorio() Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' Chama função para inserção de registro
                If Not InserirRegistro() Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Lets pending window messages run before the modal question is shown.
                Application.DoEvents()
                ' Yes keeps insert mode. The fields are cleared and the grid refreshed so the new
                ' record appears, ready for the next entry without touching the toolbar.
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                    If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNome.Focus()
                    Exit Function
                End If

                ' No ends insert mode through FinalizaGravacao, which also focuses the new row,
                ' and then focus returns to the search box.
                FinalizaGravacao()
                txtBuscaRapida.Focus()
            Else
                IniciaGravacao(False)
            End If

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without saving and reloads whichever grid row is selected, so the fields
    ''' show an existing record again; the grid itself is not reloaded because nothing was written.
    ''' </summary>
    Private Sub BotaoCancela()

        Try

            'Variável de gravação falso 
            VariavelGravacao = False 'Verdadeiro - Indica processo de gravação
            HabilitaBotoesToolBar() ' Habilita as ações padrões da tela.
            LimpaCampos()

            'Seleciona o registro da linha selecionada no Grid
            If GridView2.RowCount <> 0 Then
                ' The first selected row is used, which is the row that was active before the
                ' insert began, because grid clicks are refused during an insert.
                Row = GridView2.GetSelectedRows(0)
                Dim RowCDC_CHAVE As Object = GridView2.GetRowCellDisplayText(CInt(Row), "CODIGO_REGIAO")
                SelecionaRegistro(RowCDC_CHAVE, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Updates the loaded record. An empty name means no record is shown; after that, permission,
    ''' required fields and a confirmation are checked in that order before UpdateRegistro runs.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False
        Try

            If txtNome.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not Gravar Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                BotaoGravar = False
                Exit Function
            End If

            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                BotaoGravar = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                BotaoGravar = False
                Exit Function
            End If

            ' Outside web mode the grid reload keeps the edited values on screen, since
            ' ModoCarregamentoGrade does not clear the fields; in web mode both the fields and the
            ' grid are emptied.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Deletes the loaded record after checking the code, the permission and a confirmation, and
    ''' refuses when the record is still referenced.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False
        Try

            If txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Not Excluir Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If MsgBox("Deseja excluir a Região: " & txtNome.Text & "?", MsgBoxStyle.YesNo, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If

            Dim i As DataTable

            ' Any row returned by Regiao_Seleciona_Clientes for this code means a client uses the
            ' region, and the delete is refused before the delete call is built.
            i = FuncoesDados.ComCLS.CarregaDropGrid(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Regiao_Seleciona_Clientes " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text), "", False)
            If Not i Is Nothing And i.Rows.Count > 0 Then
                MsgBox("Região associada a um cliente. Exclusão não permitida!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                BotaoExcluir = False
                Exit Function
            End If

            Dim strSQL As String = "Execute Regiao_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigo.Text)
            If Not FuncoesDados.ComCLS.DeletaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strSQL, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            ' After a local reload the focus moves to a neighbouring record instead of leaving the
            ' fields on the deleted one.
            If Not ClassesDraveDex.Configuracoes.Config.TemWEB Then
                Call ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    ' Row still holds the position read before the delete, so the record that
                    ' moved into that slot is loaded next.
                    Dim RowCDC_CHAVE As Object = GridView2.GetRowCellDisplayText(CInt(Row), "CODIGO_REGIAO")
                    ' If that position no longer yields a code, as when the deleted row was the
                    ' last one (5 rows, Row 4, now 4 rows), focus moves to the new last row, index
                    ' 3.
                    If RowCDC_CHAVE = "" Then
                        'Último registro recebe o foco e seta cursor
                        Row = GridView2.RowCount - 1
                        RowCDC_CHAVE = GridView2.GetRowCellDisplayText(CInt(Row), "CODIGO_REGIAO")
                        GridView2.FocusedRowHandle = Row
                    End If
                    'Chama rotina de seleção do novo registro de ID com foco
                    SelecionaRegistro(RowCDC_CHAVE, False)
                Else : LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Function

#End Region

#Region " Rotinas de Controle de Comportamento "

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'Encerra a tela, caso não haja gravação em andamento
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub FechaTela()

        ' Called both from the Fim button and from Escape on the form, so the insert-mode check
        ' here covers both routes.
        Try
            If Not VariavelGravacao Then
                Application.DoEvents()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo, ClassesDraveDex.Configuracoes.Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If
        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'Executa comandos para selecionar próximo registro do Grid 
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub ProximoRegistro()
        Try

            ' Nothing moves on an empty grid.
            If GridView2.RowCount = 0 Then Exit Sub
            ' Stops at the last row: with 3 rows and row 2 selected, 2 + 1 equals the count, so
            ' nothing moves.
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows(0)
            Dim RowID As String = GridView2.GetRowCellDisplayText(CInt(Row + 1), "CODIGO_REGIAO")
            ' An empty code in the next row stops the move without changing the fields.
            If RowID = "" Then Exit Sub

            SelecionaRegistro(RowID, False)
            ' The record is loaded before focus moves, and Row keeps the position held before the
            ' move.
            GridView2.FocusedRowHandle = CInt(Row + 1)

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'Executa comandos para selecionar registro anterior do Grid 
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub AnteriorRegistro()

        Try

            If GridView2.RowCount = 0 Then Exit Sub
            ' Row 0 has no predecessor, so the move stops there.
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row - 1), "CODIGO_REGIAO"), False)
            GridView2.FocusedRowHandle = CInt(Row - 1)

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------------
    'Executa comandos para selecionar o registro com o Foco do navegador do grid 
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub SelecionaLinhaGrid()
        Try

            ' Negative handles, which the grid uses for group rows and for no focused row, load
            ' nothing.
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Dim RowID As String = GridView2.GetRowCellDisplayText(CInt(Row), "CODIGO_REGIAO")
            SelecionaRegistro(RowID, False)

        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    '-----------------------------------------------------------------------------------------------------------------------------------------
    ' Evento que executa o processo de carregamento do grid                                             |
    '-----------------------------------------------------------------------------------------------------------------------------------------
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Evento que executa o processo de carregamento do grid apertando-se o botão Enter do teclado.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the quick search before reloading, which makes ModoCarregamentoGrade load the full
    ''' list instead of reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub FiltraGrade()

        'Se nenhuma informação estiver contida na busca rápida, retorna erro
        Try

            Dim SQL As String

            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' The combo's displayed text is sent as the search criterion, and the typed text is
            ' wrapped in percent signs, the SQL wildcard, so typing Sul sends %Sul%.
            SQL = "Execute Regiao_Filtra_Grade " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            ' Uses the same grid loader as the full load, so a filter replaces the list's
            ' contents.
            If Not FuncoesDados.CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, GridControl2, SQL, ClassesDraveDex.Configuracoes.Config.TemWEB) Then
                MsgBox("Erro ao carregar a lista!", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            'Se não encontrou nada, orienta usuário e seta foco no campo busca
            'Este Row Count é só linha reservada
            If GridView2.RowCount = 0 Then
                ' An empty result shows a notice, but the method still returns normally, so
                ' ModoCarregamentoGrade reports success.
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception

            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)

        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        ' Botão de filtro do grid principal.
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        'Evento passa informação do comboBox ao método abaixo:
        Try
            EscolheCriterio()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EscolheCriterio()
        'Seleção de Criterio quanto da alteração das opções do combobox.
        'Havendo alteração das opções no combobox, o txtBuscaRapida é limpo
        Try
            txtBuscaRapida.Text = ""
            ' Indices 0 and 1 both set free text up to 50 characters; any other index only clears
            ' the box.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1 'Nome ou Descrição
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            ' The Left arrow moves focus from the criterion combo back to the quick-search box.
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Uses KeyUp so the grid has already moved its focus when SelecionaLinhaGrid reads
    ''' FocusedRowHandle; Down, PageDown, Up and PageUp therefore load the row just reached.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            'Se estiver gravando, sai da rotina
            If VariavelGravacao Then Exit Sub

            'Verifica se tecla pressionada foi Enter
            If e.KeyCode = Keys.Enter Then
                'Executa ações para seleção do registro selecionado pela seta
                SelecionaLinhaGrid()
                ' After Enter, the record's code field takes focus.
                txtCodigo.Focus()
                e.Handled = False
                Exit Sub
            End If

            'Verifica se tecla pressionada foi seta pra baixo ou próximo ou para cima ou anterior
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In insert mode a click loads nothing and warns instead, so the values being typed are not
    ''' overwritten by a grid row.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        'Executa ações para seleção do registro selecionado pela seta    
        Try
            'Se estiver gravando, sai da rotina
            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
            Else : MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Grupo do grid principal.
        Try
            ' Expands every group after the user groups by a column, so the data rows stay visible
            ' for selection.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only in browse mode, while Escape reaches FechaTela
    ''' in either mode, where the insert check takes place.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try
            If Not VariavelGravacao Then
                If e.KeyCode = Keys.Next Then 'Executa próximo registro
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                Else
                    If e.KeyCode = Keys.Prior Then 'Executa registro anterior
                        AnteriorRegistro()
                        e.Handled = False
                        Exit Sub
                    End If
                End If
            End If
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters at once when the search criterion is at index 2, a position for which
    ''' EscolheCriterio sets no format.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Attached to txtDesc, the last edit field, so Enter after typing the description saves: as a
    ''' new record in insert mode, otherwise as an update with its confirmation prompt.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDesc.KeyDown
        Try
            'Chama método de gravação quando pressionando Enter no campo txtDesc
            If e.KeyCode = Keys.Enter Then
                'Verifica se é gravação de registro ou alteração
                If VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Paint runs many times, so the flag sets the initial focus only on the first paint, when the
    ''' controls can take focus. Focus goes to the search box in web mode or when there is data, and
    ''' to txtCodigo when the local grid is empty.
    ''' </summary>
    Private Sub FRM_Cadastro_CFOP_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try
            If AberturaTela Then

                If ClassesDraveDex.Configuracoes.Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCodigo.Focus()
                    End If
                End If

            End If
            AberturaTela = False

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Rotinas de toolbar de navegação e ações "

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick

        Try

            FechaTela()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick

        Try

            If Not VariavelGravacao Then
                ProximoRegistro()
            Else
                'Nada acontece pois em estado de gravação o grid está desabilitado para clique
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try

            If Not VariavelGravacao Then
                AnteriorRegistro()
            Else
                'Nada acontece pois em estado de gravação o grid está desabilitado para clique
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Rotinas de Menus "



    ''' <summary>
    ''' Novo both starts and completes an insert, depending on VariavelGravacao inside BotaoInserir.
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

    ''' <summary>
    ''' Focuses the quick search from the menu in either mode.
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try
    End Sub

#End Region

End Class
