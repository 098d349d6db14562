' Maintains store areas on a single form: a grid lists the records, text boxes show the selected
' one, and toolbar buttons or keys insert, update and delete them through stored procedures run by
' shared data helpers. The form has two modes, tracked by VariavelGravacao: browsing, where grid
' clicks and navigation load a record by its code, and inserting, where the same new button saves
' and navigation, grid clicks and closing are refused. Row remembers the grid position between
' reloads so focus can be put back. When Config.TemWEB is set, the grid is not loaded in full; it
' stays empty until a quick-search filter fills it, and it is cleared after each save.
Imports DevExpress.XtraBars
Imports FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports RenroNex

Public Class FRM_Cadastro_Area_Loja
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission flags read by IniciaGravacao, BotaoGravar and BotaoExcluir. They start False, so
    ''' unless the caller sets them before the form is used, every insert, update and delete is
    ''' answered with the access-denied message.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True from the start of an insert until it is finished or cancelled. It changes what the new
    ''' button does, makes Enter in the description box insert instead of update, and blocks
    ''' navigation, grid clicks and closing.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Last grid row index used, kept across grid reloads so ModoCarregamentoGrade can refocus it
    ''' and BotaoExcluir can pick a neighbour. It is a Double and is converted wherever it is used
    ''' as a row handle.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' Lets the Paint handler choose the initial focus on the first paint only.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' Registers the skin assembly before any setup. A False result from PageLoad closes the form
    ''' at once, while exceptions raised here are swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            If Not PageLoad() Then
                Me.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False after logging any exception, which makes the Load handler close the form. Only
    ''' outside web mode is the grid loaded and the selected row's record shown.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            ' Sets the names the shared error routines use to identify this screen in logs and
            ' messages.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Área"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            VariavelGravacao = False
            ' Setting the criterion raises SelectedIndexChanged when the index actually changes,
            ' which resets the search box through EscolheCriterio.
            cBoxPesquisa.SelectedIndex = 1
            If Not Config.TemWEB Then
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then Return False
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows()(0)
                    Dim NRegistro As String = GridView2.GetRowCellDisplayText(Row, "CODIGO_AREA")
                    SelecionaRegistro(NRegistro, False)
                End If
                ' An empty area table opens the form ready for the first insert; Load True keeps a
                ' user without insert permission from getting a message on opening.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Carregamento do Formulário", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the grid. With quick-search text present it re-runs FiltraGrade and returns True
    ''' whatever the filter found, so a reload after saving keeps the user's filter; otherwise it
    ''' loads every area with Area_Loja_Carrega_Grade.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, "Execute Area_Loja_Carrega_Grade", Config.TemWEB) Then
                Return False
            End If

            ModoCarregamentoGrade = True
            ' An empty full load still returns True, but it exits before the refocus step and
            ' leaves focus in the search box.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If
            Me.GridControl2.Visible = True
            Me.GridControl2.Focus()

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Carregamento do Grid", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Puts focus back on the remembered Row after a reload; if that index no longer fits, the
        ' error from this assignment is ignored.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar into insert mode. The new button's caption changes because the same button
    ''' now saves the new record, Cancel gets F4, and Gravar and Excluir lose both their enabled
    ''' state and their shortcuts, so no update or delete can fire during an insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = System.Windows.Forms.Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = System.Windows.Forms.Shortcut.None
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = System.Windows.Forms.Shortcut.None
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Reverse of DesabilitaBotoesToolBar, restoring browse mode: F5 updates, F6 deletes and Cancel
    ''' is disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = System.Windows.Forms.Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = System.Windows.Forms.Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = System.Windows.Forms.Shortcut.F6
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Tratamento da Barra de Botões", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode only when Inserir is set; the denial message is not shown when called
    ''' from PageLoad with Load True. All boxes are cleared and only the name box is made editable,
    ''' so code, operator and date stay empty for the new record.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Not Load Then
                    MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtNome.ReadOnly = False
            txtNome.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert and makes the name box read-only again. In web
    ''' mode the grid is emptied; otherwise it is reloaded and the new record is located by name.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            txtNome.ReadOnly = True
            If Config.TemWEB Then
                Me.GridControl2.DataSource = Nothing
                Exit Function
            End If
            If Not ModoCarregamentoGrade() Then Return False
            If GridView2.RowCount <> 0 Then
                ' Focuses the first row whose displayed NOME_AREA equals the name just saved; for
                ' example, with rows named A, B and C and a new name B, row 1 is focused.
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "NOME_AREA") = txtNome.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Gravação das informações", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the Area_Loja_Inserir call from name, description and the logged-in user, then checks
    ''' for duplicates by name. Any row returned by that lookup blocks the insert. Returns True only
    ''' when the shared insert helper reports success.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            Dim Sql As String

            ' Sql starts as Nothing; the & operator treats it as an empty string, so the command
            ' begins with the procedure name.
            Sql = Sql & "Execute Area_Loja_Inserir "
            Sql = Sql & Formata_Texto_Dados(txtNome.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtDesc.Text)
            Sql = Sql & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)

            Dim DtJaCadastrado As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Area_Loja_Seleciona_NOME " & Formata_Texto_Dados(txtNome.Text), "", False)
            If Not DtJaCadastrado Is Nothing AndAlso DtJaCadastrado.Rows.Count > 0 Then
                MsgBox("Já existe uma região cadastrada com esse nome!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNome, False)
                Exit Function
            End If

            If Not InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then Return False
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Rotina de inserção", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Updates the record identified by txtCodigo with the current name, description and user name.
    ''' The same name lookup as InserirRegistro runs before the update is sent.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim Sql As String

            Sql = "Execute Area_Loja_Update "
            Sql = Sql & Formata_Texto_Dados(txtCodigo.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtNome.Text)
            Sql = Sql & "," & Formata_Texto_Dados(txtDesc.Text)
            Sql = Sql & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)

            Dim DtJaCadastrado As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Area_Loja_Seleciona_NOME " & Formata_Texto_Dados(txtNome.Text), "", False)
            ' Only a match with another area code counts here, unlike the insert check, so the
            ' edited area keeping its own name is let through.
            If Not DtJaCadastrado Is Nothing AndAlso OutraAreaComMesmoNome(DtJaCadastrado) Then
                MsgBox("Já existe uma área cadastrada com esse nome!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNome, False)
                Exit Function
            End If

            If Not InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then Return False
            Return True

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Rotina de atualização", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True as soon as any returned row carries an area code different from txtCodigo,
    ''' compared as text. For example, when editing code 5, a lookup returning only code 5 gives
    ''' False, one returning codes 5 and 7 gives True, and an empty table gives False.
    ''' </summary>
    Private Function OutraAreaComMesmoNome(ByVal Dt As DataTable) As Boolean
        For Each Linha As DataRow In Dt.Rows
            If Convert.ToString(Linha("CODIGO_AREA")) <> txtCodigo.Text Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Loads one area by code into the detail boxes under a wait cursor, which the Finally block
    ''' restores on every path. The boxes are cleared first, so a code that returns no rows leaves
    ''' them blank while the function still returns True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            LimpaCampos()
            Dim Sql As String = ""
            Sql = "Execute Area_Loja_Seleciona_Registro " & Formata_Texto_Dados(Codigo)
            Dim dt As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)
            ' Every read takes the first returned row, and a column is copied only when it is not
            ' DBNull, so a null column leaves its box blank from LimpaCampos.
            For intContReg As Integer = 0 To dt.Tables(0).Rows.Count - 1
                If Not IsDBNull(dt.Tables(0).Rows(0)("Operador")) Then txtOperador.Text = Convert.ToString(dt.Tables(0).Rows(0)("Operador"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("DT_ATUALIZACAO")) Then
                    ' A stored value equal to the fixed value tested here is shown as an empty
                    ' date. Any other value is converted to a date, formatted as a short date, cut
                    ' to at most 11 characters and trimmed.
                    If dt.Tables(0).Rows(0)("DT_ATUALIZACAO") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dt.Tables(0).Rows(0)("DT_ATUALIZACAO")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dt.Tables(0).Rows(0)("CODIGO_AREA")) Then txtCodigo.Text = Convert.ToString(dt.Tables(0).Rows(0)("CODIGO_AREA"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("NOME_AREA")) Then txtNome.Text = Convert.ToString(dt.Tables(0).Rows(0)("NOME_AREA"))
                If Not IsDBNull(dt.Tables(0).Rows(0)("DESC_AREA")) Then txtDesc.Text = Convert.ToString(dt.Tables(0).Rows(0)("DESC_AREA"))
            Next
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Seleção das informações", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Blanks every detail box. It runs before loading a record, entering insert mode and
    ''' cancelling, so values from the previous record do not remain.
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
    ''' Name and description must both be non-blank after trimming. The first failure shows its
    ''' message, moves focus to that box and returns False, so only one problem is reported per
    ''' attempt.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            If Trim(txtDesc.Text) = "" Then
                MsgBox("Formato inválido: Descrição em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtDesc.Focus()
                Exit Function
            End If
            Return True
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Verificação dos campos obrigatórios", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Two-step handler behind the new button. In browse mode it only starts an insert; in insert
    ''' mode it validates, inserts and then asks whether to add more.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If VariavelGravacao Then
                If Not VerificaCamposObrigatorio() Then Return False
                If Not InserirRegistro() Then Return False
                ' Lets pending window messages be processed before the modal question appears.
                Application.DoEvents()
                ' Yes stays in insert mode with cleared boxes and a refreshed or emptied grid for
                ' the next entry; No finishes the insert and returns focus to the search box.
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If
                    txtNome.Focus()
                    Exit Function
                End If
                FinalizaGravacao()
                txtBuscaRapida.Focus()
            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Botão Inserir", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without saving and shows again the record of the grid's selected row, so
    ''' the boxes match the grid. Row is updated to that row.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                Dim NRegistro = GridView2.GetRowCellDisplayText(Row, "CODIGO_AREA")
                SelecionaRegistro(NRegistro, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Botão Cancelar", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the shown record. An empty name box means nothing is selected and is checked before
    ''' the Gravar permission; validation and a Yes/No confirmation follow.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtNome.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If Not Gravar Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If Not VerificaCamposObrigatorio() Then Return False
            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False
            If Not UpdateRegistro() Then Return False
            ' Outside web mode the reload keeps any active filter through ModoCarregamentoGrade;
            ' in web mode the boxes and grid are emptied instead.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                Me.GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Botão Gravar", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the shown area after checking the code, the Excluir permission and a confirmation.
    ''' Any row returned by Area_Loja_Seleciona_Loja stops the delete with the message that the area
    ''' is linked to a store.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If Not Excluir Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Function
            End If
            If MsgBox("Deseja excluir a Área: " & txtNome.Text & "?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False

            Dim DtEstaEmUso As DataTable = ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Area_Loja_Seleciona_Loja " & Formata_Texto_Dados(txtCodigo.Text), "", False)
            If Not DtEstaEmUso Is Nothing And DtEstaEmUso.Rows.Count > 0 Then
                MsgBox("Área associada a uma Loja. Exclusão não permitida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            End If

            Dim Sql As String = "Execute Area_Loja_Deleta_Registro " & Formata_Texto_Dados(txtCodigo.Text)
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then Return False
            ' After the reload, Row still holds the old index. If that index is now past the end,
            ' its display text is empty and the last row is used instead; for example, deleting
            ' the last of five rows at index 4 leaves four rows, so index 3 is focused and shown.
            ' An empty grid just clears the boxes.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    Dim NRegistro = GridView2.GetRowCellDisplayText(Row, "CODIGO_AREA")
                    If NRegistro = "" Then
                        Row = GridView2.RowCount - 1
                        NRegistro = GridView2.GetRowCellDisplayText(Row, "CODIGO_AREA")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(NRegistro, False)
                Else
                    LimpaCampos()
                End If
            Else
                Me.GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Botão Excluir", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while an insert is open, so Escape or the end button cannot drop an
    ''' unsaved new record; otherwise the user confirms first.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Not VariavelGravacao Then
                Application.DoEvents()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Fecha Tela", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row. Nothing happens on an empty grid or when the selected row is the
    ''' last one, for example selection 2 in a three-row grid. An empty code in the next row also
    ''' stops the move.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            Dim NRegistro As String = GridView2.GetRowCellDisplayText(Row + 1, "CODIGO_AREA")
            If NRegistro = "" Then
                Exit Sub
            End If
            ' The record is loaded before focus moves, so the boxes and the grid change together.
            SelecionaRegistro(NRegistro, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Próximo Registro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro going back one row and stopping at row 0; here the previous row's
    ''' code is passed on without an empty check.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "CODIGO_AREA"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Registro Anterior", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the record of the focused grid row; negative handles are not data rows and are
    ''' ignored. Row is updated here, so later reloads refocus this row.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If
            Dim NRegistro As String = GridView2.GetRowCellDisplayText(Row, "CODIGO_AREA")
            SelecionaRegistro(NRegistro, False)
        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Sleciona Linha do Grid", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the filter directly.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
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
    ''' Clearing the search text first makes ModoCarregamentoGrade do a full load instead of
    ''' re-applying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Empty search text is rejected before any query is run.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            ' Sends the criterion text chosen in cBoxPesquisa and the search text wrapped in % on
            ' both sides; for example, CENTRO is sent as %CENTRO%.
            Dim Sql As String = "Execute Area_Loja_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            If Not CarregaGridTotalLocal(Config.ConexaoDados, Me.GridControl2, Sql, Config.TemWEB) Then
                MsgBox("Erro ao carregar a lista!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            ' An empty result leaves the grid empty and tells the user so.
            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            ComCLS.cErro.GravaLogErro(ex, Me, "Cadastro de Área de Loja - Filtra Grade", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the criterion clears the search text. Both handled indexes set upper-case
    ''' formatting and a 50-character limit; any other index leaves the box settings as they were.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.MAIUSCULO
                    txtBuscaRapida.MaxLength = 50
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.MAIUSCULO
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Left arrow in the criterion box sends focus back to the search text.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' In browse mode, Enter or a row-moving key reloads the boxes from the focused row. This is
    ''' handled on key up, after the grid has moved its focus. During an insert the keys do nothing
    ''' here.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not VariavelGravacao Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigo.Focus()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' During an insert a click only shows a message, so the boxes keep the unsaved entry.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each regrouping leaves all groups expanded, so every row stays visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp navigate only outside an insert. Escape always reaches FechaTela, which
    ''' itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Not VariavelGravacao Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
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

    ''' <summary>
    ''' Enter runs the same filter as the main search box.
    ''' </summary>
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
    ''' Filters immediately only when criterion index 2 is selected.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the description box saves: it inserts while in insert mode and otherwise updates
    ''' the shown record.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDesc.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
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
    ''' Chooses the initial focus on the first paint only: the search box in web mode or when the
    ''' grid has data rows, and the code box when the table is empty.
    ''' </summary>
    Private Sub FRM_Cadastro_CFOP_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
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
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The end button follows the same close rules as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar navigation is ignored during an insert, like the PageDown and PageUp keys.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If Not VariavelGravacao Then
                ProximoRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If Not VariavelGravacao Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the two-step new/save logic of BotaoInserir; the caption set by the toolbar helpers
    ''' shows which step comes next.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is enabled only in insert mode by DesabilitaBotoesToolBar.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gravar is disabled during an insert, so this handler only updates existing records.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Excluir is disabled during an insert, so only a shown record can be deleted.
    ''' </summary>
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus to the quick-search box without changing the grid or the boxes.
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

End Class
