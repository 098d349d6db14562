' Maintains store-model records, each with a name and a description, through stored procedures run
' by the FuncoesDados helpers, with a DevExpress grid for browsing and text boxes for editing. On
' load the grid is filled (unless Config.TemWEB is set) and the selected row is copied into the
' fields; grid clicks, arrow keys, PageUp/PageDown and the toolbar all end in SelecionaRegistro,
' which reloads the fields from the database by ID. VariavelGravacao separates insert mode from
' browse mode: IniciaGravacao turns it on and swaps the toolbar, and FinalizaGravacao or
' BotaoCancela turn it off and reload the grid. While it is on, navigation, grid selection and
' closing the form are refused. The shared Row field carries the last used grid row handle between
' loading, navigation and deletion.
Imports FuncoesDados.ComCLS

Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais


Public Class FRM_Cadastro_Modelo_Loja

#Region "Variáveis"
    ''' <summary>
    ''' Permission flags read by IniciaGravacao, BotaoGravar and BotaoExcluir; they default to
    ''' False, so each action answers "Acesso negado!" unless whoever opens the form sets the flag
    ''' to True first.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True only while a new record is being typed; it decides whether Enter in txtDesc inserts or
    ''' updates, and it blocks navigation, grid clicks and closing until the insert is saved or
    ''' cancelled.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the last selected record, shared by PageLoad, navigation and
    ''' BotaoExcluir; ModoCarregamentoGrade refocuses it after every reload, so it starts at 0 and
    ''' the first row gets focus.
    ''' </summary>
    Private Row As Double
    Private GUID As String
    ''' <summary>
    ''' Lets the Paint handler pick the initial focus once; it is cleared on the first paint.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#End Region

#Region "Page_Load"

    ''' <summary>
    ''' The skin assembly is registered before PageLoad runs; if PageLoad returns False the form
    ''' closes at once, and any exception here is ignored.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when every step ran; all errors are logged and shown, and they leave the
    ''' result False so the Load handler closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Cadastro de Modelo de Loja"
            ExeProgramaErro = "Mister Chef Principal"

            ' Inicializações 
            LimpaCampos()
            VariavelGravacao = False
            ' Changing the index raises cBoxPesquisa_SelectedIndexChanged, so EscolheCriterio
            ' clears the search box and sets its text format before any grid load.
            cBoxPesquisa.SelectedIndex = 1

            ' When Config.TemWEB is set, nothing is loaded: the grid stays empty, no record is
            ' selected and the toolbar keeps its designer state.
            If Not Config.TemWEB Then
                btRestaurar.Visible = True

                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If

                ' The first selected row, normally the one just focused by ModoCarregamentoGrade,
                ' is copied into the fields and its handle is remembered in Row.
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "ID_MODELOLOJA"), False)
                End If

                ' An empty table opens straight in insert mode; passing True hides the
                ' access-denied message when Inserir is False. Otherwise FinalizaGravacao enables
                ' the toolbar and loads the grid a second time.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                Else
                    FinalizaGravacao()
                End If
            End If

            PageLoad = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - PageLoad", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns False only when the full load fails; an exception is logged and leaves it False.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False


        Try
            ' A pending quick search is reapplied instead of a full load, so a filtered view
            ' survives the reloads after insert, update and delete. FiltraGrade reports nothing
            ' back, so this path always counts as success.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Modelo_Loja_Carrega_Grade", Config.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            ' An empty grid counts as success but skips the refocus below and sends the user to
            ' the search box.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - ModoCarregamentoGrade", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Reached only after a successful load of a non-empty grid, or after an exception. A stale
        ' Row that is past the new last row raises an exception, which is ignored.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Insert-mode toolbar: the New button becomes "save new record", Cancel gets F4, and Gravar
    ''' and Excluir lose their F5/F6 shortcuts, so no update or delete can fire during an insert.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()
        Try
            BbMenuNovo.Caption = "Gravar Nova Ficha"
            BbMenuCancelar.Enabled = True
            BbMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)
            BbGravar.Enabled = False
            BbGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            BbMenuExcluir.Enabled = False
            BbMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Browse-mode toolbar, the exact opposite of DesabilitaBotoesToolBar.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            BbMenuNovo.Caption = "Inserir Nova Ficha"
            BbMenuCancelar.Enabled = False
            BbMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.None)
            BbGravar.Enabled = True
            BbGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)
            BbMenuExcluir.Enabled = True
            BbMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - HabilitaBotoesToolbar", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Without Inserir permission the form stays in browse mode and VariavelGravacao stays False.
    ''' Load is True only from PageLoad, where the denial is silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Me.Inserir Then
                If Not Load Then MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Exit Sub
            End If

            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            Call LimpaCampos()
            txtNome.ReadOnly = False
            txtNome.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and refreshes the grid. In web mode it only drops the grid's data source.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' Outside insert mode the name can't be typed over, so a later update sends the loaded
            ' name back unchanged.
            txtNome.ReadOnly = True

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If Not ModoCarregamentoGrade() Then
                FinalizaGravacao = False
                Exit Function
            End If

            ' Focuses the first row whose displayed name equals txtNome. If no code is loaded yet,
            ' that row is read back to get its ID. For example, after inserting "Quiosque" the
            ' fields hold the name with an empty code; the matching row is found and
            ' SelecionaRegistro fills txtCodigo with the new ID.
            If GridView2.RowCount <> 0 Then
                For I As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(I, "MODELOLOJA") = txtNome.Text Then
                        GridView2.FocusedRowHandle = I
                        If txtCodigo.Text = "" Then SelecionaRegistro(GridView2.GetRowCellDisplayText(I, "ID_MODELOLOJA"), False)
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - FinalizaGravacao", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only after the insert procedure reports success; a duplicate name or a failed
    ''' execution returns False, so BotaoInserir stays in insert mode with the user's input.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False

        Try
            Dim Sql As String
            ' The parameters go in the order name, description, operator, each one passed through
            ' Formata_Texto_Dados.
            Sql &= "Execute Modelo_Loja_Insert "
            Sql &= Formata_Texto_Dados(Me.txtNome.Text)
            Sql &= "," & Formata_Texto_Dados(Me.txtDesc.Text)
            Sql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)

            ' Any row returned for the same name blocks the insert, because a new record can't be
            ' the match itself (compare UpdateRegistro).
            Dim dt2 As DataTable = FuncoesDados.ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Modelo_Loja_Seleciona_NOME " & Formata_Texto_Dados(txtNome.Text), "", False)
            If dt2 IsNot Nothing And dt2.Rows.Count > 0 Then
                MsgBox("Já existe um Modelo de Loja cadastrada com esse nome!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNome, False)
                Exit Function
            End If


            If Not InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If

            InserirRegistro = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - InserirRegistro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The parameter order is code, name, description, operator. The command is built first but
    ''' runs only after the duplicate-name check passes.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim Sql As String
            Sql = "Execute Modelo_Loja_Update "
            Sql &= Formata_Texto_Dados(Me.txtCodigo.Text)
            Sql &= "," & Formata_Texto_Dados(Me.txtNome.Text)
            Sql &= "," & Formata_Texto_Dados(Me.txtDesc.Text)
            Sql &= "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)

            Dim dt2 As DataTable = FuncoesDados.ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Modelo_Loja_Seleciona_NOME " & Formata_Texto_Dados(txtNome.Text), "", False)
            ' One match is tolerated here only when it is this record itself; any other match
            ' blocks the update.
            If dt2 IsNot Nothing AndAlso (dt2.Rows.Count > 1 OrElse (dt2.Rows.Count = 1 AndAlso Convert.ToString(dt2.Rows(0)("ID_MODELOLOJA")) <> txtCodigo.Text)) Then
                MsgBox("Já existe um modelo de loja cadastrado com esse nome!", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNome, False)
                Exit Function
            End If

            If Not InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then
                UpdateRegistro = False
                Exit Function
            End If

            UpdateRegistro = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - UpdateRegistro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the fields from the record with the given ID. TemGUID is not read here.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            Dim ds As DataSet
            Dim j As Integer
            ' Clearing first means a missing or null column shows blank instead of the previous
            ' record's value.
            LimpaCampos()

            Dim Sql As String
            Sql = "Execute Modelo_Loja_Seleciona_Registro " & Formata_Texto_Dados(Codigo)
            ds = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)

            ' Every pass reads row 0, so the fields always come from the first returned row. An
            ' empty result leaves all fields cleared, and the method still returns True.
            For j = 0 To ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(ds.Tables(0).Rows(0)("Operador")) Then
                    Me.txtOperador.Text = Convert.ToString(ds.Tables(0).Rows(0)("Operador"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("DT_ATUALIZACAO")) Then
                    ' A stored update date equal to 01/01/1900 is shown as an empty date.
                    If ds.Tables(0).Rows(0)("DT_ATUALIZACAO") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        ' Mid keeps at most the first 11 characters of the short date; a
                        ' 10-character dd/MM/yyyy date passes through unchanged.
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(ds.Tables(0).Rows(0)("DT_ATUALIZACAO")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("ID_MODELOLOJA")) Then
                    Me.txtCodigo.Text = Convert.ToString(ds.Tables(0).Rows(0)("ID_MODELOLOJA"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("MODELOLOJA")) Then
                    Me.txtNome.Text = Convert.ToString(ds.Tables(0).Rows(0)("MODELOLOJA"))
                End If

                If Not IsDBNull(ds.Tables(0).Rows(0)("DESCRICAO")) Then
                    Me.txtDesc.Text = Convert.ToString(ds.Tables(0).Rows(0)("DESCRICAO"))
                End If
            Next

            SelecionaRegistro = True

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - SelecionaRegistro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' The wait cursor is restored even when the query throws.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Clears only the five record fields; the search box and the grid are left untouched.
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
    ''' The name is checked before the description, and focus moves to the first blank field; text
    ''' made only of spaces counts as blank because of Trim.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try
            If Trim(Me.txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtNome.Focus()
                Exit Function
            End If

            If Trim(Me.txtDesc.Text) = "" Then
                MsgBox("Formato inválido: Descrição em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtDesc.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - VerificaCamposObrigatorio", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Botões"

    ''' <summary>
    ''' Has two roles. In browse mode it starts an insert. In insert mode it validates and saves,
    ''' then either stays in insert mode for another record or returns to browse mode.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try

            If VariavelGravacao Then
                If Not VerificaCamposObrigatorio() Then
                    BotaoInserir = False
                    Exit Function
                End If

                If Not InserirRegistro() Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Pending window messages are processed before the modal question is shown.
                Application.DoEvents()

                ' Answering Yes keeps VariavelGravacao and the insert-mode toolbar, clears the
                ' fields and refreshes the grid for the next record.
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                    If Not Config.TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNome.Focus()
                    Exit Function
                End If

                ' Answering No returns to browse mode. If FinalizaGravacao found no grid row with
                ' the new name, the fields still have no code and are cleared rather than left as
                ' an unsaved-looking record.
                FinalizaGravacao()
                If txtCodigo.Text = "" Then LimpaCampos()
                txtBuscaRapida.Focus()
                Exit Function
            End If

            IniciaGravacao(False)

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - BotaoInserir", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The flag is cleared and the fields emptied before FinalizaGravacao, so its name search can't
    ''' pick up the abandoned input. The row selected in the reloaded grid is then read back.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            FinalizaGravacao()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim x = GridView2.GetRowCellDisplayText(Row, "ID_MODELOLOJA")
                SelecionaRegistro(x, False)
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - BotaoCancela", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: a record is loaded (an empty name is taken to mean none is),
    ''' permission, required fields, user confirmation, then the update.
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

            If Not VerificaCamposObrigatorio() Then
                BotaoGravar = False
                Exit Function
            End If

            If MsgBox("Gravar esta ficha?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                BotaoGravar = False
                Exit Function
            End If

            If Not UpdateRegistro() Then
                BotaoGravar = False
                Exit Function
            End If
            ' ModoCarregamentoGrade refocuses Row, so the edited record stays highlighted. In web
            ' mode the screen is simply emptied.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - BotaoGravar", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletion is refused while any row comes back from Modelo_Loja_Seleciona_Modelo for this
    ''' code, which the message treats as a store still using the model.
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

            If MsgBox("Deseja excluir o Modelo de Loja: " & txtNome.Text & "?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If

            'teste chaves estrangeiras

            Dim dtTeste As DataTable = FuncoesDados.ComCLS.CarregaDropGrid(Config.ConexaoDados, "Execute Modelo_Loja_Seleciona_Modelo " & Formata_Texto_Dados(txtCodigo.Text), "", False)
            If dtTeste IsNot Nothing And dtTeste.Rows.Count > 0 Then
                MsgBox("Modelo de Loja associado a uma Loja. Exclusão não permitida!", MsgBoxStyle.Exclamation, Config.paf_nome)
                BotaoExcluir = False
                Exit Function
            End If


            Dim Sql As String
            Sql = "Execute Modelo_Loja_Delete " & Formata_Texto_Dados(txtCodigo.Text)
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, Sql, Config.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Row still holds the deleted record's handle, which after the reload points at the
            ' following record. When it falls past the end, the last row is used. For example,
            ' with 3 rows and handle 2 deleted, handle 2 has no text, so Row becomes 1. Deleting
            ' handle 0 of 3 leaves Row at 0, now the former second record.
            If Not Config.TemWEB Then
                ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    Dim x = GridView2.GetRowCellDisplayText(Row, "ID_MODELOLOJA")
                    If x = "" Then
                        Row = GridView2.RowCount - 1
                        x = GridView2.GetRowCellDisplayText(Row, "ID_MODELOLOJA")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(x, False)
                Else
                    LimpaCampos()
                    IniciaGravacao(False)
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - BotaoExcluir", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing needs confirmation and is refused outright while a new record is being typed.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Not VariavelGravacao Then
                Application.DoEvents()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Information, Config.paf_nome)
            End If
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - FechaTela", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "Navegação"
    ''' <summary>
    ''' Moves from the first selected row to the next one. It stops at the last row or when the next
    ''' row has no ID text, such as a group row. Row keeps the starting handle; only the focus
    ''' moves.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Dim sCodigo As String = GridView2.GetRowCellDisplayText(Row + 1, "ID_MODELOLOJA")
            If sCodigo = "" Then Exit Sub

            SelecionaRegistro(sCodigo, False)
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - ProximoRegistro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stops when the selected handle is 0; otherwise loads the row above and focuses it, leaving
    ''' Row at the starting handle.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "ID_MODELOLOJA"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - AnteriorRegistro", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Grade"

    ''' <summary>
    ''' Negative handles, such as DevExpress group rows or no focused row, are ignored, so only real
    ''' data rows load a record.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then Exit Sub

            Dim sCodigo As String = GridView2.GetRowCellDisplayText(Row, "ID_MODELOLOJA")

            SelecionaRegistro(sCodigo, False)
        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - SelecionaLinhaGrid", False)
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The search text is cleared first, so ModoCarregamentoGrade does a full load instead of
    ''' reapplying the filter.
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
    ''' The combo's displayed text is passed as the search criterion, and the typed text is wrapped
    ''' in % for a contains match, so "loja" is sent as "%loja%". An empty search is refused, and a
    ''' search with no matches leaves the grid empty with a notice.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Dim Sql As String
            Sql = "Execute Modelo_Loja_Filtra_Grade "
            Sql &= FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text)
            Sql &= "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Sql, Config.TemWEB) Then
                MsgBox("Erro ao carregar a lista!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If

            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

        Catch ex As Exception
            FuncoesDados.ComCLS.cErro.GravaLogErro(ex, Me, "Modelo de Loja - FiltraGrade", False)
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
    ''' Indices 0 and 1 both use plain unformatted text of at most 50 characters; any other index
    ''' keeps the current settings. The search text is cleared on every change.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhum
                    txtBuscaRapida.MaxLength = 50
                    Exit Select
            End Select
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The Left arrow in the criterion combo sends focus back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, after the grid has already moved its focus, so SelecionaLinhaGrid reads
    ''' the new row. Keys.Next and Keys.Prior are PageDown and PageUp. Enter also moves focus to the
    ''' code field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not VariavelGravacao Then
                If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigo.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' During an insert a click leaves the fields alone and shows a warning instead of loading the
    ''' clicked row.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Every group is expanded after the user regroups, so data rows stay visible and reachable by
    ''' navigation.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Atalhos Teclado"
    ''' <summary>
    ''' PageDown and PageUp navigate only in browse mode. Escape always goes to FechaTela, which
    ''' makes its own insert-mode check.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Not VariavelGravacao Then
                If e.KeyCode = System.Windows.Forms.Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                End If
            End If


            If e.KeyCode = System.Windows.Forms.Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the filter; this routine has no Handles clause.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters immediately when the criterion index is 2.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Me.cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Wired to txtDesc.KeyDown, so Enter in the description saves: it inserts in insert mode and
    ''' updates otherwise.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDesc.KeyDown
        Try
            If e.KeyCode = System.Windows.Forms.Keys.Enter Then
                If VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region "Paint"

    ''' <summary>
    ''' Chooses the initial focus on the first paint only. Web mode and a non-empty grid focus the
    ''' search box, while an empty grid, already in insert mode, focuses txtCodigo.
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
#End Region

#Region "BarItens"

    ''' <summary>
    ''' Each toolbar item only forwards to the matching routine, and any exception is swallowed
    ''' here.
    ''' </summary>
    Private Sub BbMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BbGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Previous and next are ignored while inserting, in the same way as the PageUp/PageDown
    ''' shortcuts.
    ''' </summary>
    Private Sub BbAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbAnterior.ItemClick
        Try
            If Not VariavelGravacao Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BbProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbProximo.ItemClick
        Try
            If Not VariavelGravacao Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The exit item goes through FechaTela, so the same confirmation and insert-mode block apply.
    ''' </summary>
    Private Sub BbMenuFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BbMenuFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
