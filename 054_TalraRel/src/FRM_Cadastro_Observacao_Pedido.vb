''' <summary>
''' Manages observation records (a numeric code plus a text) through a searchable list grid, a
''' detail edit area and, when configuration enables it, a second grid that links each observation
''' to product subgroups. Every read and write runs a stored procedure through the FuncoesDados and
''' ClassesMisterChefNet helpers. PageLoad lays out the screen and loads the list. SelecionaRegistro
''' is the one path that fills the detail fields and the subgroup grid from a code. The
''' VariavelGravacao flag marks insert mode: IniciaGravacao sets it, FinalizaGravacao and
''' BotaoCancela clear it, and navigation, grid clicks, closing and subgroup edits check it first.
''' Config.TemWEB changes the list: locally it is fully loaded and reloaded after each change, while
''' in web mode only searches fill it and changes empty it.
''' </summary>
Public Class FRM_Cadastro_Observacao_Pedido

#Region " Declaração de Variáveis "

    ''' <summary>
    ''' Permission flags read by the actions: IniciaGravacao checks Inserir, BotaoGravar and every
    ''' subgroup change check Gravar, and BotaoExcluir checks Excluir. Nothing in this class assigns
    ''' them, so they must be set before the actions are used.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True while a new record is being typed in. While it is true, record navigation and grid
    ''' selection are blocked, closing is refused and subgroup edits are rejected.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row index shared by many methods. List navigation and reloads store GridView2 rows
    ''' here, but DeletaSubgrupo also stores GridView1's focused row, so it holds whichever grid
    ''' wrote it last.
    ''' </summary>
    Private Row As Integer
    Public Loja As String
    ''' <summary>
    ''' Lets the Paint handler place the initial focus only on the first paint.
    ''' </summary>
    Private AberturaTela As Boolean = True

#End Region

#Region " Eventos do Formulário "

    Private Sub FRM_Cadastro_Observacoes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Registers the skin assembly with the DevExpress skin manager before the screen is built.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try

            ' PageLoad shows its own error messages, so a False result simply closes the form; any
            ' exception here is swallowed.
            If PageLoad() = False Then
                Me.Close()
            End If

        Catch ex As Exception

        End Try

    End Sub

    Private Sub FRM_Cadastro_Observacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' PageUp and PageDown step through records only outside insert mode, so a half-typed
            ' new record is never replaced by a loaded one. Escape is handled in both modes and
            ' FechaTela decides what happens.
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

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Observacoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try

            ' In web mode, or locally when the list has rows, the quick search box gets the focus.
            ' With an empty local list the code box gets it, which matches PageLoad having already
            ' entered insert mode.
            If AberturaTela = True Then

                If ClassesMisterChefNet.Configuracoes.Config.TemWEB Then
                    Me.txtBuscaRapida.Focus()

                Else
                    If Me.GridView2.DataRowCount > 0 Then
                        Me.txtBuscaRapida.Focus()

                    Else
                        Me.txtCodigoObservacao.Focus()

                    End If
                End If
            End If

            ' Cleared after the first paint so later repaints never move the focus.
            AberturaTela = False

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Desenvolvimento da Consulta "

    ''' <summary>
    ''' Builds the screen in this order: layout, cleared fields, default search column, the list and
    ''' its first record (local mode only), the subgroup combo, the subgroup grid, and then
    ''' automatic insert mode when a local list is empty. Any failing step returns False, which
    ''' makes the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' Set before any step that can fail, since the catch blocks below call the shared
            ' MontaMsgErro and MontaInsertErro routines.
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Observações"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            If MontaTela() = False Then
                PageLoad = False
                Exit Function
            End If

            LimpaCampos()

            VariavelGravacao = False

            ' Index 1 picks a text search column; index 0 is the numeric one (see FiltraGrade).
            cBoxPesquisa.SelectedIndex = 1

            ' Local mode loads the whole list now. Web mode leaves the list empty until a search
            ' fills it.
            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then
                    PageLoad = False
                    Exit Function
                End If

                ' After loading, the first selected row is taken and its code is loaded into the
                ' detail fields.
                If Me.GridView2.RowCount <> 0 Then
                    Row = Me.GridView2.GetSelectedRows(0)
                    SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(Row, "Código Observação"), False)
                End If

            End If

            Dim Comando As String = ""

            ' Fills the subgroup combo for the current store (ConfigLoja) with an empty text
            ' filter; this runs in both modes.
            Comando += "Execute Produtos_Carrega_Subgrupos "
            Comando += FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            Comando += "," & FuncoesDados.Formata_Texto_Dados("")

            If FuncoesDados.PreencheComboBox(Me.cbSubgrupos, Comando, "Subgrupo", "") = False Then
                PageLoad = False
                Exit Function
            End If

            ' There is a code to load subgroup links for only when a record was loaded above,
            ' which happens in local mode with rows.
            If Me.txtCodigoObservacao.Text <> "" Then

                If ModoCarregamentoGrade2() = False Then
                    PageLoad = False
                    Exit Function
                End If
            End If

            ' An empty local list drops straight into insert mode. Passing True keeps
            ' IniciaGravacao silent if Inserir is False.
            If Me.GridView2.DataRowCount = 0 Then
                If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                    IniciaGravacao(True)
                End If
            End If

            PageLoad = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Picks one of two layouts from Config_Vendas_Usar_Observacoes_Por_Subgrupo. With the setting
    ''' on, the form is 800 pixels wide, shows the subgroup panel and enables the F10 menu item for
    ''' deleting all of the record's subgroups. With it off, the form is 568 wide, the panel is
    ''' hidden and that menu item is blocked. The footer text lists the shortcuts valid for the
    ''' chosen layout.
    ''' </summary>
    Private Function MontaTela() As Boolean
        MontaTela = False
        Try

            If ClassesMisterChefNet.Configuracoes.Config.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                Me.Size = New System.Drawing.Size(800, 546)
                Me.PanelSubgrupos.Visible = True
                FuncoesDados.DesbloqueiaMenu(Me.btnMenuApagarTodosSubgrupos, Shortcut.F10)

                Me.lblCtrlRodaPe.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   |   F10 - Apagar Todos Subgrupos   "

            Else
                Me.Size = New System.Drawing.Size(568, 546)
                Me.PanelSubgrupos.Visible = False
                FuncoesDados.BloqueiaMenu(Me.btnMenuApagarTodosSubgrupos)

                Me.lblCtrlRodaPe.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   "

            End If

            MontaTela = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the main list. If the quick search box holds text, the current filter is reapplied
    ''' instead of loading everything, so reloads after saving or deleting keep the user's search.
    ''' FiltraGrade shows its own messages, so that path returns True whatever happens inside it.
    ''' Otherwise the full list comes from Observacoes_Carrega_Grade.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try

            If Me.txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function

            End If

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, "Execute Observacoes_Carrega_Grade", ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            ' An empty list returns True and leaves focus in the search box; a list with rows is
            ' made visible and focused.
            If Me.GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Function
            Else
                Me.GridControl2.Visible = True
                Me.GridControl2.Focus()
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        ' Reached after a full load that returned rows, or after a caught error. It puts grid
        ' focus back on the index held in Row, and any error from a Row that no longer fits the
        ' list is ignored.
        Try
            Me.GridView2.FocusedRowHandle = Row

        Catch ex As Exception

        End Try

    End Function

#End Region

#Region " Eventos da Toolbar "

    ''' <summary>
    ''' Switches the toolbar into insert mode. The Novo item's caption changes to saving the new
    ''' record and Cancel is enabled on F4. Save and Delete are disabled with their shortcuts
    ''' removed, so F5 and F6 do nothing while inserting.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        Try

            Me.btnMenuNovo.Caption = "Gravar Nova Ficha"
            Me.btnMenuCancelar.Enabled = True
            Me.btnMenuCancelar.ShortCut = Shortcut.F4
            Me.btnMenuGravar.Enabled = False
            Me.btnMenuGravar.ShortCut = Shortcut.None
            Me.btnMenuExcluir.Enabled = False
            Me.btnMenuExcluir.ShortCut = Shortcut.None

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Restores the browse-mode toolbar: the Novo item inserts again, Cancel and F4 are off, and
    ''' Save (F5) and Delete (F6) are active.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        Try

            Me.btnMenuNovo.Caption = "Inserir Nova Ficha"
            Me.btnMenuCancelar.Enabled = False
            Me.btnMenuCancelar.ShortCut = Shortcut.None
            Me.btnMenuGravar.Enabled = True
            Me.btnMenuGravar.ShortCut = Shortcut.F5
            Me.btnMenuExcluir.Enabled = True
            Me.btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try

    End Function

#End Region

#Region " Faz a carga do programa tipo Pág 1 de 3 "

    ''' <summary>
    ''' Enters insert mode when Inserir allows it. Load is True only for the automatic call from
    ''' PageLoad, which suppresses the access-denied message; a user's request without permission
    ''' shows it.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load Then
                Else
                    FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                End If

                Exit Sub
            End If

            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            LimpaCampos()

            ' The code box is read-only in browse mode; only insert mode lets a new code be typed.
            Me.txtCodigoObservacao.ReadOnly = False
            Me.txtCodigoObservacao.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode after a save: the toolbar returns to browse mode, the code box locks
    ''' again and the saved record is reloaded by its code. In web mode the list is emptied and the
    ''' method exits at once. Locally the list is reloaded and scanned for the saved code so the
    ''' grid focuses it.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()
            Me.txtCodigoObservacao.ReadOnly = True
            SelecionaRegistro(Me.txtCodigoObservacao.Text, False)

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = True Then
                Me.GridControl2.DataSource = Nothing
                Exit Function
            Else
                If ModoCarregamentoGrade() = False Then
                    FinalizaGravacao = False
                    Exit Function
                End If
            End If

            ' Linear scan on display text. For example, with rows 0 to 4 and row 3 showing the
            ' saved code 12, row 3 gets focus; if no row matches, focus stays where the reload
            ' left it.
            If Me.GridView2.RowCount > 0 Then
                Dim Index As Integer = 0
                While Index <= Me.GridView2.RowCount - 1

                    If Me.GridView2.GetRowCellDisplayText(Index, "Código Observação") = Me.txtCodigoObservacao.Text Then
                        Me.GridView2.FocusedRowHandle = Index
                        Exit While
                    End If

                    Index = Index + 1
                End While
            End If

            FinalizaGravacao = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region " Executa o Insert de Dados "

    ''' <summary>
    ''' Builds the insert command from the code, the text and the current user name. Before
    ''' inserting, it asks VerificaCodigoRepetido whether the code already exists. A repeated code
    ''' hands the code box to LimpaeFoco and returns False, so nothing is inserted. The insert goes
    ''' through InserirAtualizaRegistro with the FuncoesDados connection and the TemWEB flag.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        Dim Comando As String

        InserirRegistro = False

        Try

            Comando += "Execute Observacoes_Inserir_Registro "
            Comando += FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)
            Comando += "," & FuncoesDados.Formata_Texto_Dados(Me.txtNomeObservacao.Text)
            Comando += "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)

            If FuncoesDados.ComCLS.VerificaCodigoRepetido(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, "Código Observação", "Execute Observacoes_Verifica_Codigo_Existente " & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)) = True Then
                FuncoesDados.LimpaeFoco(Me.txtCodigoObservacao, False)
                Exit Function
            End If

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region " Executa o Update de Dados "

    ''' <summary>
    ''' Saves changes to the loaded record. The parameters are the text, the operator name, the
    ''' current time formatted by Formata_Data_Dados_ST, and the code last. Only the text comes from
    ''' user editing.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        Dim Comando As String

        UpdateRegistro = False

        Try

            Comando += "Execute Observacoes_Update_Registro "
            Comando += FuncoesDados.Formata_Texto_Dados(Me.txtNomeObservacao.Text)
            Comando += "," & FuncoesDados.Formata_Texto_Dados(ClassesMisterChefNet.Configuracoes.Config.ConfigUsuarioNome)
            Comando += "," & FuncoesDados.Formata_Data_Dados_ST(Now(), "-", False)
            Comando += "," & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)

            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            End If

            UpdateRegistro = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region " Sub - Rotinas do Programa "

    ''' <summary>
    ''' Shows one record. It clears the fields, runs Observacoes_Seleciona_Registo with the code,
    ''' copies the first returned row into the code, operator, date and text boxes, then reloads the
    ''' subgroup grid. A code that matches nothing leaves every box empty, and the subgroup grid is
    ''' then loaded for the now-empty code box. The outer Try/Finally restores the default cursor on
    ''' every exit, including the early ones.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Try

            Dim Comando As String
            Dim RSBuscaCodPlano As DataSet
            Dim i As Integer

            SelecionaRegistro = False
            Try
                LimpaCampos()

                Cursor.Current = Cursors.WaitCursor

                Comando = "Execute Observacoes_Seleciona_Registo " & FuncoesDados.Formata_Numerico_Dados(Codigo)
                RSBuscaCodPlano = FuncoesDados.ComCLS.RetornaDataSet(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB, True)
                ' Null columns are skipped, so their boxes keep the empty value set by
                ' LimpaCampos.
                For i = 0 To RSBuscaCodPlano.Tables(0).Rows.Count - 1
                    If Not IsDBNull(RSBuscaCodPlano.Tables(0).Rows(0).Item("Código Observação")) Then Me.txtCodigoObservacao.Text = Convert.ToString(RSBuscaCodPlano.Tables(0).Rows(0).Item("Código Observação"))
                    If Not IsDBNull(RSBuscaCodPlano.Tables(0).Rows(0).Item("Operador")) Then Me.txtOperador.Text = Convert.ToString(RSBuscaCodPlano.Tables(0).Rows(0).Item("Operador"))
                    If Not IsDBNull(RSBuscaCodPlano.Tables(0).Rows(0).Item("Data Atualização")) Then
                        ' A row whose update date equals this literal shows an empty date box
                        ' instead of the literal.
                        If RSBuscaCodPlano.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                            Me.txtDataAtualizacao.Text = ""
                        Else
                            ' The short date text is cut to at most its first 11 characters and
                            ' trimmed, so a 10-character date passes through unchanged.
                            Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(RSBuscaCodPlano.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                        End If
                    End If
                    If Not IsDBNull(RSBuscaCodPlano.Tables(0).Rows(0).Item("Observação")) Then Me.txtNomeObservacao.Text = Convert.ToString(RSBuscaCodPlano.Tables(0).Rows(0).Item("Observação"))
                Next

                ' Runs even when no row was found, so the subgroup grid always follows the code
                ' box.
                If ModoCarregamentoGrade2() = False Then
                    SelecionaRegistro = False
                    Exit Function
                End If

                SelecionaRegistro = True
            Catch ex As Exception
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
                ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
                Exit Function
            End Try

        Finally
            Cursor.Current = Cursors.Default
        End Try


    End Function

    ''' <summary>
    ''' Called before every load and on entering insert mode, so no value from the previous record
    ''' stays on screen.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            ' Limpa os Campos
            Me.txtOperador.Text = ""
            Me.txtDataAtualizacao.Text = ""
            Me.txtCodigoObservacao.Text = ""
            FuncoesDados.MudaCorFundoTxt(Me.txtCodigoObservacao)
            Me.txtNomeObservacao.Text = ""

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks the code first and then the text. The first empty one gets a message and the focus,
    ''' and the function returns False. Only emptiness is tested, so a text made of spaces passes.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try
            If Me.txtCodigoObservacao.Text = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtCodigoObservacao.Focus()
                Exit Function
            End If

            If Me.txtNomeObservacao.Text = "" Then
                MsgBox("Formato inválido: Observação em branco!", MsgBoxStyle.Exclamation, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtNomeObservacao.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

#End Region

#Region " Botões de Execução Principais "

    ''' <summary>
    ''' One entry point for both halves of inserting. Outside insert mode it calls
    ''' IniciaGravacao(False). Inside it, it validates, inserts and then asks whether to add more
    ''' records. When the dialog returns 6, the screen stays in insert mode with cleared fields and
    ''' a refreshed (local) or emptied (web) list. Any other answer runs FinalizaGravacao and
    ''' returns focus to the quick search.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try

            If VariavelGravacao = True Then

                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Lets pending window messages be processed before the question dialog appears.
                Application.DoEvents()

                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then
                    LimpaCampos()

                    If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If

                    Me.txtCodigoObservacao.Focus()

                Else
                    FinalizaGravacao()
                    Me.txtBuscaRapida.Focus()

                End If

            Else
                IniciaGravacao(False)

            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Abandons insert mode: the toolbar returns to browse mode and the code box locks. When the
    ''' list has rows, the first selected row's record is loaded again so the detail area matches
    ''' the grid. With an empty list the fields stay cleared.
    ''' </summary>
    Private Sub BotaoCancela()
        Dim cCODIGO As Object

        Try
            'Habilita os Botões da Toolbar
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' Limpa os Campos
            LimpaCampos()
            Me.txtCodigoObservacao.ReadOnly = True

            If Me.GridView2.RowCount > 0 Then
                Row = Me.GridView2.GetSelectedRows(0)
                cCODIGO = Me.GridView2.GetRowCellDisplayText(Row, "Código Observação")
                SelecionaRegistro(cCODIGO, False)
            End If
            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves edits to the loaded record. The guards run in a fixed order: a loaded code, the Gravar
    ''' permission, the required fields, then a confirmation where a result of 7 cancels; only then
    ''' is UpdateRegistro called. Afterwards a local list is reloaded, keeping any search filter,
    ''' while web mode clears the fields and empties the list.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try

            If Me.txtCodigoObservacao.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If
            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            End If

            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                Me.GridControl2.DataSource = Nothing
            End If
            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the loaded record after the same loaded-code and permission checks and a
    ''' confirmation that names the text; a result of 7 cancels. Locally, the list is reloaded and a
    ''' neighbouring record is loaded. Web mode just empties the list and the fields.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim cCODIGO As Object
        Dim Comando As String

        BotaoExcluir = False

        Try

            If Me.txtCodigoObservacao.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir a Observação: " & Me.txtNomeObservacao.Text & "?", 5, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 7 Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Executa o delete
            Comando = "Execute Observacoes_Delete_Registro " & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)

            If FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            'Trecho que carrega os demais itens do Grid

            If ClassesMisterChefNet.Configuracoes.Config.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then
                    BotaoExcluir = False
                    Exit Function
                End If

                ' Row still holds the index the deleted record had, so the record that moved into
                ' that slot is loaded. Empty display text is taken to mean the slot is gone, and
                ' the last row is used instead. For example, with 5 rows and row 4 deleted, rows 0
                ' to 3 remain, row 4 reads as empty and Row becomes 3.
                If Me.GridView2.RowCount <> 0 Then
                    cCODIGO = Me.GridView2.GetRowCellDisplayText(Row, "Código Observação")

                    If cCODIGO = "" Then
                        Row = Me.GridView2.RowCount - 1
                        cCODIGO = Me.GridView2.GetRowCellDisplayText(Row, "Código Observação")
                        Me.GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(cCODIGO, False)
                Else
                    ' An empty list after the delete leaves only empty fields.
                    LimpaCampos()
                End If

            Else
                Me.GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Closing needs confirmation and is refused while inserting, so a half-entered record cannot
    ''' be lost through Escape or the Fim item. A result of 6 from the dialog closes the form; any
    ''' other answer keeps it open.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If VariavelGravacao = False Then

                Application.DoEvents()

                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, ClassesMisterChefNet.Configuracoes.Config.paf_nome) = 6 Then
                    ' Fecha o Progama
                    Me.Close()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Rotinas da PowerButton "

    ''' <summary>
    ''' Moves to the next grid row. Nothing happens with an empty list or when the selection is
    ''' already on the last row (5 rows with row 4 selected gives 4 + 1 = 5 = RowCount). Otherwise
    ''' the next row's code is loaded before grid focus moves, and an empty code stops the move.
    ''' </summary>
    Private Sub ProximoRegistro()
        Dim cCODIGO As String

        Try

            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If Me.GridView2.GetSelectedRows(0) + 1 = Me.GridView2.RowCount Then
                Exit Sub
            End If

            Row = Me.GridView2.GetSelectedRows(0)
            cCODIGO = Me.GridView2.GetRowCellDisplayText(Row + 1, "Código Observação")
            If cCODIGO = "" Then
                Exit Sub
            End If

            SelecionaRegistro(cCODIGO, False)

            Me.GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops at row 0, otherwise loads row Row - 1 and focuses it.
    ''' Errors are ignored without a message.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If Me.GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = Me.GridView2.GetSelectedRows(0)
            SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(Row - 1, "Código Observação"), False)

            Me.GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " ToolStrip Eventos "

    ''' <summary>
    ''' Loads the record under the grid's focused row. Negative handles, meaning no data row is
    ''' focused or a group row is focused, are ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try
            ' Seleciona o Registro
            Row = Me.GridView2.FocusedRowHandle
            ' Verificação de Segurança
            If Row < 0 Then
                Exit Sub
            End If
            ' Seleciona o Registro do Grid
            Dim Codigo As Integer
            ' The display text passes through an Integer before reaching SelecionaRegistro as a
            ' string, so a non-numeric cell raises an exception that the empty Catch hides.
            Codigo = Me.GridView2.GetRowCellDisplayText(Row, "Código Observação")
            SelecionaRegistro(Codigo, False)

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Busca Rápida "

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            ' Enter in the quick search box runs the filter with the chosen column.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try

            ' Clearing the search text first makes ModoCarregamentoGrade load the full list
            ' instead of reapplying a filter.
            Me.txtBuscaRapida.Text = ""

            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies the quick search to the list, passing the chosen column's caption to the procedure.
    ''' Index 0 runs the numeric procedure with the value as a number. Indexes 1 and 2 run the text
    ''' procedure with the value wrapped in % signs, so "sal" becomes "%sal%", the pattern form SQL
    ''' LIKE uses to match anywhere in a column.
    ''' </summary>
    Private Sub FiltraGrade()

        Try

            ' An empty search is refused here, so showing everything again goes through
            ' btRestaurar and ModoCarregamentoGrade.
            If Me.txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If

            Dim Comando As String

            Select Case Me.cBoxPesquisa.SelectedIndex

                Case 0
                    Comando = "Execute Observacoes_Filtra_Grade_Numerico " & FuncoesDados.Formata_Texto_Dados(Me.cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(Me.txtBuscaRapida.Text)

                Case 1, 2
                    Comando = "Execute Observacoes_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(Me.cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & Me.txtBuscaRapida.Text & "%")

            End Select

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl2, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                FuncoesDados.MontaMsgBox("Erro ao carregar os dados da lista!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' A search with no hits leaves an empty grid and reports it.
            If Me.GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try

            FiltraGrade()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the search box in step with the chosen column. Index 0 switches it to numeric input of
    ''' at most 8 characters; indexes 1 and 2 switch it to normal text of up to 50, matching the two
    ''' procedures in FiltraGrade. The old text is cleared because it may not fit the new format.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            Me.txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex

                Case 1, 2
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    Me.txtBuscaRapida.MaxLength = 50

                Case 0
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numerico
                    Me.txtBuscaRapida.MaxLength = 8

            End Select

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " DataGrid Eventos "

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If VariavelGravacao = False Then
                ' Enter loads the focused row and moves to the text box for editing.
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    Me.txtNomeObservacao.Focus()
                    e.Handled = False
                    Exit Sub
                End If

                ' KeyUp is used so the grid has already moved its focused row before the record is
                ' loaded.
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try

            ' Clicking a row loads it only outside insert mode; in insert mode the click just
            ' shows a warning and the typed data stays.
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try

            ' Expands every group once grouping finishes, so the data rows stay reachable for
            ' navigation.
            Me.GridView2.ExpandAllGroups()

        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Eventos txtBoxes "

    Private Sub txtNomeObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeObservacao.KeyDown
        Try
            ' Enter in the text box saves: in insert mode it inserts the new record, otherwise it
            ' updates the loaded one.
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao = True Then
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

#End Region

#Region " Configuração dos Subgrupos "

    ''' <summary>
    ''' Loads GridControl1 with the subgroups linked to the code in the code box. It reads the box
    ''' directly, so it must run after SelecionaRegistro or the user has set the code.
    ''' </summary>
    Private Function ModoCarregamentoGrade2() As Boolean

        ModoCarregamentoGrade2 = False

        Try

            Dim Comando As String = ""

            Comando += "Execute Observacoes_Carrega_Grade_Subgrupos "
            Comando += FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)

            If FuncoesDados.CarregaGridTotalLocal(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Me.GridControl1, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                ModoCarregamentoGrade2 = False
                Exit Function
            End If

            ModoCarregamentoGrade2 = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shared guard for subgroup changes. It refuses while a new record is being inserted and when
    ''' no record is loaded. Exceptions are ignored and leave the result False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio2() As Boolean
        VerificaCamposObrigatorio2 = False

        Try

            If VariavelGravacao Then
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Me.txtCodigoObservacao.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione uma observação!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            VerificaCamposObrigatorio2 = True

        Catch ex As Exception

        End Try
    End Function

    Private Sub btIncluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btIncluir.Click
        Try

            ' Adds the subgroup chosen in the combo, then returns focus to the combo for the next
            ' choice.
            IncluirSubgrupo(Me.cbSubgrupos.Text, True)
            Me.cbSubgrupos.Focus()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbSubgrupos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbSubgrupos.KeyDown
        Try
            ' Enter in the combo does the same as the Incluir button.
            If e.KeyCode = Keys.Enter Then
                IncluirSubgrupo(Me.cbSubgrupos.Text, True)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Links one subgroup to the loaded record, and the permission is checked on both paths.
    ''' Carrega True is the interactive path: it validates, rejects a subgroup already linked,
    ''' inserts and reloads the subgroup grid. Carrega False is the bulk path used by
    ''' IncluirTodosSubgrupos; it skips the checks and the reload so the grid is reloaded once at
    ''' the end.
    ''' </summary>
    Private Function IncluirSubgrupo(ByVal Subgrupo As String, ByVal Carrega As Boolean) As Boolean

        IncluirSubgrupo = False

        Try

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Carrega Then
                If VerificaCamposObrigatorio2() = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If

                Dim comandoVerifica As String = ""

                comandoVerifica += "Execute Observacoes_Verifica_Subgrupo_Cadastrado "
                comandoVerifica += FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)
                ' The duplicate check reads the combo text, not the Subgrupo argument. Both
                ' callers that pass Carrega True pass the combo text, so the two agree.
                comandoVerifica += "," & FuncoesDados.Formata_Texto_Dados(Me.cbSubgrupos.Text)

                If FuncoesDados.ComCLS.ProcuraCampoBD("Subgrupo", "", ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, comandoVerifica, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If

                ' A non-empty Retorno1 after the lookup means the link already exists.
                If FuncoesDados.ComCLS.Retorno1 <> "" Then
                    FuncoesDados.MontaMsgBox("Subgrupo já cadastrado!", 2, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                    Exit Function
                End If
            End If

            Dim Comando As String = ""
            Comando += "Execute Observacoes_Inserir_Subgrupo "
            Comando += FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)
            Comando += "," & FuncoesDados.Formata_Texto_Dados(Subgrupo)

            ' Uses Config.ConexaoDados, while InserirRegistro passes the FuncoesDados connection
            ' to the same routine.
            If ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                IncluirSubgrupo = False
                Exit Function
            End If

            If Carrega Then
                If ModoCarregamentoGrade2() = False Then
                    IncluirSubgrupo = False
                    Exit Function
                End If
            End If

            IncluirSubgrupo = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

    Private Sub btTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btTodos.Click
        Try
            IncluirTodosSubgrupos()
        Catch ex As Exception
        End Try
    End Sub

    Private Function IncluirTodosSubgrupos() As Boolean

        IncluirTodosSubgrupos = False

        Try

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio2() = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If

            Dim Comando As String = ""

            Comando += "Execute Observacoes_Deleta_Subgrupo "
            Comando += FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text)
            Comando += "," & FuncoesDados.Formata_Texto_Dados("")

            If FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If

            Dim Comando2 As String = ""

            Comando2 += "Execute Produtos_Carrega_Subgrupos "
            Comando2 += FuncoesDados.Formata_Numerico_Dados(ClassesMisterChefNet.ClasseFuncoesGerais.ConfigLoja)
            Comando2 += "," & FuncoesDados.Formata_Texto_Dados("")

            ' Using disposes the connection even when a failed insert leaves the loop through Exit
            ' Function; that failure also stops the remaining inserts.
            Using cnn As New SqlClient.SqlConnection(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados)
                Dim cmd As New SqlClient.SqlCommand(Comando2, cnn)
                Dim rs As SqlClient.SqlDataReader

                cnn.Open()

                rs = cmd.ExecuteReader

                While rs.Read
                    If IncluirSubgrupo(rs("Subgrupo"), False) = False Then
                        IncluirTodosSubgrupos = False
                        Exit Function
                    End If
                End While

                rs.Close()
                cnn.Close()
            End Using

            If ModoCarregamentoGrade2() = False Then
                IncluirTodosSubgrupos = False
                Exit Function
            End If

            IncluirTodosSubgrupos = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        Try
            ' The Delete key removes the focused subgroup link.
            If e.KeyCode = Keys.Delete Then
                DeletaSubgrupo(False)
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Function DeletaSubgrupo(ByVal Todos As Boolean) As Boolean

        DeletaSubgrupo = False

        Try

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesMisterChefNet.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio2() = False Then
                DeletaSubgrupo = False
                Exit Function
            End If

            Dim Comando As String

            If Todos = False Then
                Row = Me.GridView1.FocusedRowHandle
                Comando = "Execute Observacoes_Deleta_Subgrupo " & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text) & "," & FuncoesDados.Formata_Texto_Dados(Me.GridView1.GetRowCellDisplayText(Row, "Subgrupo"))
            Else
                Comando = "Execute Observacoes_Deleta_Subgrupo " & FuncoesDados.Formata_Numerico_Dados(Me.txtCodigoObservacao.Text) & "," & FuncoesDados.Formata_Texto_Dados("")
            End If

            ' The focused row is stored in the shared Row field, overwriting any list-grid index
            ' kept there.
            Row = Me.GridView1.FocusedRowHandle

            If FuncoesDados.ComCLS.DeletaRegistro(ClassesMisterChefNet.Configuracoes.Config.ConexaoDados, Comando, ClassesMisterChefNet.Configuracoes.Config.TemWEB) = False Then
                DeletaSubgrupo = False
                Exit Function
            End If

            If ModoCarregamentoGrade2() = False Then
                DeletaSubgrupo = False
                Exit Function
            End If

            If Me.GridView1.RowCount = 0 Then
                Me.cbSubgrupos.Focus()
            Else
                Row = Row - 1
                Me.GridView1.FocusedRowHandle = Row
            End If

            DeletaSubgrupo = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Return False
        End Try

    End Function

#End Region

#Region " Eventos do Menu "

    Private Sub PowerButtonOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try

            ' The Fim item, like Escape, goes through FechaTela and its confirmation.
            FechaTela()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try

            ' The menu items follow the same rule as PageUp and PageDown: no navigation while
            ' inserting.
            If VariavelGravacao = False Then

                ProximoRegistro()

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try

            If VariavelGravacao = False Then

                AnteriorRegistro()

            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try

            ' The same item both starts an insert and saves it, depending on insert mode; the
            ' toolbar methods change its caption to match.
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

            Me.txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuApagarTodosSubgrupos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuApagarTodosSubgrupos.ItemClick
        Try

            DeletaSubgrupo(True)

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
