' Maintains sector records (code and name) through stored procedures on Config.ConexaoDados, with
' a grid list, a quick-search box and a toolbar. On load, when Config.TemWEB is False, it fills
' the grid, shows the selected row in the edit fields, and enters insert mode if the list is
' empty. The VariavelGravacao flag separates insert mode from browse/edit mode: the toolbar
' changes, the code box becomes editable, and grid selection, navigation and closing are refused.
' Toolbar items and keys route to BotaoInserir, BotaoGravar, BotaoExcluir and BotaoCancela, which
' build "Execute ..." strings and run them. Afterwards they reload the grid, or empty it when
' TemWEB is True.
Imports DevExpress.XtraEditors
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports DevExpress.XtraBars
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports Util

Public Class FRM_Cadastro_Setores

    ''' <summary>
    ''' Permission flags read by IniciaGravacao, BotaoGravar and BotaoExcluir. They default to
    ''' False, so a caller that never sets them gets "Acesso negado!" for every write action.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True while a new record is being typed (insert mode). IniciaGravacao sets it;
    ''' FinalizaGravacao and BotaoCancela clear it. While it is True, grid clicks, record navigation
    ''' and FechaTela refuse to act.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the current record. ModoCarregamentoGrade uses it to refocus the grid
    ''' after a reload, and BotaoExcluir uses it to pick the row that takes the deleted record's
    ''' place.
    ''' </summary>
    Private Row As Double
    Private GUID As String
    ''' <summary>
    ''' Lets the Paint handler set the initial focus on the first paint only; it is cleared after
    ''' that first pass.
    ''' </summary>
    Private AberturaTela As Boolean = True

    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SkinManager As DevExpress.Skins.SkinManager = DevExpress.Skins.SkinManager.Default
        ' The skin assembly is registered with the default SkinManager before PageLoad touches any
        ' control.
        SkinManager.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)

        Try

            ' A failed PageLoad closes the form at once; the Return keeps anything after it from
            ' running on a closing form.
            If Not PageLoad() Then
                Me.Close()
                Return
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False on a grid load failure or on an exception, because the result starts as False
    ''' and is set to True only as the last step.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        Try

            ' Shared values in ClasseFuncoesGerais are set to this screen's and program's names
            ' before any call that may report an error through MontaMsgErro or MontaInsertErro.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Setores"
            ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"

            LimpaCampos()

            Me.VariavelGravacao = False
            ' Index 1 is the search mode in which FiltraGrade wraps the typed text in % on both
            ' sides; index 0 sends it unchanged.
            cBoxPesquisa.SelectedIndex = 1

            ' In web mode nothing is loaded at startup, so the grid stays empty until the user
            ' filters.
            If Config.TemWEB = False Then
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then
                    Return False
                End If
                If GridView2.RowCount <> 0 Then
                    ' GetSelectedRows(0) is the first selected row handle; the "Código Setor" text
                    ' of that row is the key used to fetch the full record.
                    Me.Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Me.Row, "Código Setor"), False)
                End If
                ' An empty list goes straight into insert mode. Load=True keeps IniciaGravacao
                ' from showing "Acesso negado!" at startup when Inserir is False.
                If GridView2.DataRowCount = 0 Then IniciaGravacao(True)
            End If

            PageLoad = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Chooses between the current filter and the full list, so reloads after a save or delete keep
    ''' showing what the user searched for. FiltraGrade reports its own problems in message boxes,
    ''' so the filter path returns True whatever it finds.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        Try

            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function

            Else

                ' The full list comes from Setores_Carrega_Grade; a load failure returns False
                ' before the refocus step below.
                If Not gradeCarrega(Config.ConexaoDados, Me.GridControl2, "Execute Setores_Carrega_Grade", Config.TemWEB) Then Return False
                ModoCarregamentoGrade = True
                ' With no rows, Exit Function leaves before the refocus step, and focus goes to
                ' the search box instead.
                If GridView2.RowCount = 0 Then
                    txtBuscaRapida.Focus()
                    Exit Function
                Else
                    Me.GridControl2.Visible = True
                    Me.GridControl2.Focus()
                End If

            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' Puts focus back on the row handle saved in Row. Any exception here is swallowed, so a
        ' stale handle does not turn a good load into a failure.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Insert-mode toolbar. The Novo item is relabelled so the same item saves the new record,
    ''' Cancel gets F4, and Save and Delete lose both their enabled state and their shortcuts so
    ''' neither can fire by key.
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

        End Try
    End Sub

    ''' <summary>
    ''' Browse-mode toolbar, the exact reverse of DesabilitaBotoesToolBar: Save on F5, Delete on F6,
    ''' Cancel disabled. The two must stay paired.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = New BarShortcut(Shortcut.None)
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New BarShortcut(Shortcut.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New BarShortcut(Shortcut.F6)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters insert mode only when Inserir is True. The Load parameter only decides whether the
    ''' denial is shown in a message box.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Not Me.Inserir Then
                If Not Load Then MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Return
            End If

            ' From here until FinalizaGravacao or BotaoCancela, the grid, the navigation keys and
            ' closing are blocked.
            Me.VariavelGravacao = True

            DesabilitaBotoesToolBar()
            Me.LimpaCampos()
            ' The code box is editable only in insert mode. Existing records keep their code
            ' read-only because that code is the key sent to the update and delete procedures.
            Me.txtCodigo.ReadOnly = False
            Me.txtCodigo.Focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode, re-reads the saved record by its code, and in local mode reloads the
    ''' list and moves focus to the row holding that code.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try
            Me.VariavelGravacao = False
            HabilitaBotoesToolBar()
            Me.txtCodigo.ReadOnly = True
            ' txtCodigo.Text is read as the argument before SelecionaRegistro calls LimpaCampos,
            ' so the code survives the clearing.
            SelecionaRegistro(txtCodigo.Text, True)
            If Config.TemWEB Then
                ' In web mode the grid is emptied rather than reloaded.
                Me.GridControl2.DataSource = Nothing
            Else
                If Not ModoCarregamentoGrade() Then Return False
                If GridView2.RowCount <> 0 Then
                    ' Linear scan by display text that stops at the first match. For example, if
                    ' code "3" sits in row 2, FocusedRowHandle becomes 2.
                    For sCont As Int16 = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(sCont, "Código Setor") = Me.txtCodigo.Text Then
                            GridView2.FocusedRowHandle = sCont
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
    ''' Parameter order here is name, code, user, timestamp. This differs from UpdateRegistro, which
    ''' sends code, name, timestamp, user.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            Dim LSql As String = String.Empty
            LSql = LSql & "Execute Setores_Inserir_Registro "
            LSql = LSql & Texto.banco(Me.txtNome.Text, 0, False)
            LSql = LSql & "," & Texto.banco(Me.txtCodigo.Text, 0, False)
            LSql = LSql & "," & Texto.banco(Config.ConfigUsuarioNome, 0, False)
            LSql = LSql & "," & Conversoes.Converters.Formata_DataHora_Dados_ST(Now)
            ' Before inserting, the select procedure is run with the typed code to look for an
            ' existing record. On a repeat, LimpaeFoco is applied to the code box and False is
            ' returned with nothing inserted.
            If ComCLS.VerificaCodigoRepetido(Config.ConexaoDados, "Código Setor", "Execute Setores_Seleciona_Registro " & Texto.banco(Me.txtCodigo.Text, 0, False)) Then LimpaeFoco(Me.txtCodigo, False) : Return False
            If Not InserirAtualizaRegistro(Config.ConexaoDados, LSql, Config.TemWEB) Then Return False
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Updates the record whose code is in txtCodigo. The code itself cannot change here because
    ''' the box is read-only outside insert mode.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim LSql As String = String.Empty
            LSql = LSql & "Execute Setores_Update_Registro "
            LSql = LSql & Texto.banco(Me.txtCodigo.Text, 0, False)
            LSql = LSql & "," & Texto.banco(Me.txtNome.Text, 0, False)
            LSql = LSql & "," & Conversoes.Converters.Formata_DataHora_Dados_ST(Now)
            LSql = LSql & "," & Texto.banco(Config.ConfigUsuarioNome, 0, False)
            If Not InserirAtualizaRegistro(Config.ConexaoDados, LSql, Config.TemWEB) Then Return False
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields, fetches the record by code and fills the four text boxes, while the
    ''' Finally block always restores the cursor. The loop runs once per returned row but always
    ''' reads Rows(0). With no rows, the fields stay blank and True is still returned.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            LimpaCampos()
            Dim LSql As String = String.Empty
            LSql = "Execute Setores_Seleciona_Registro " & Texto.banco(Codigo, 0, False)
            Dim LTabela As DataSet = ComCLS.RetornaDataSet(Config.ConexaoDados, LSql, Config.TemWEB, True)
            For LCont As Int16 = 0 To LTabela.Tables(0).Rows.Count - 1
                If Not IsDBNull(LTabela.Tables(0).Rows(0).Item("Operador")) Then Me.txtOperador.Text = Convert.ToString(LTabela.Tables(0).Rows(0).Item("Operador"))
                If Not IsDBNull(LTabela.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored value equal to 01/01/1900 is shown as an empty date box rather than
                    ' as a date.
                    If LTabela.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        ' Mid keeps at most the first 11 characters of the short date string, and
                        ' Trim removes padding. A 10-character short date passes through
                        ' unchanged.
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(LTabela.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(LTabela.Tables(0).Rows(0).Item("Código Setor")) Then Me.txtCodigo.Text = Convert.ToString(LTabela.Tables(0).Rows(0).Item("Código Setor"))
                If Not IsDBNull(LTabela.Tables(0).Rows(0).Item("Setor")) Then Me.txtNome.Text = Convert.ToString(LTabela.Tables(0).Rows(0).Item("Setor"))
            Next
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Blanks the four record fields; used before fetching, before starting an insert and after a
    ''' delete leaves nothing to show.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            Me.txtOperador.Text = ""
            Me.txtDataAtualizacao.Text = ""
            Me.txtCodigo.Text = ""
            Me.txtNome.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The code is checked before the name, so only the first missing field is reported and
    ''' focused.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        Try

            If Me.txtCodigo.Text = "" Then

                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtCodigo.Focus()
                Return False

            ElseIf Me.txtNome.Text = "" Then


                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Me.txtNome.Focus()
                Return False

            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Two-phase button. Outside insert mode it only starts an insert. Inside insert mode it
    ''' validates, inserts, writes the sector ini file, and then asks whether to add another record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean

        BotaoInserir = False

        Try
            If Me.VariavelGravacao Then
                If Not VerificaCamposObrigatorio() Then Return False
                If Not InserirRegistro() Then Return False
                ' The file path is built from the code; code 7 gives
                ' C:\Ms\Comandas\Setores\Setor7.ini. It is written only after the insert
                ' succeeded.
                ComCLS.GerarSetorRFINI("C:\Ms\Comandas\Setores\Setor" & Me.txtCodigo.Text & ".ini")
                ' Lets pending window messages be processed before the modal question box appears.
                Application.DoEvents()
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    LimpaCampos()
                    If Not Config.TemWEB Then
                        ' Answering Yes keeps VariavelGravacao True, so the form stays in insert
                        ' mode with cleared fields while the list refreshes to show the new
                        ' sector.
                        ModoCarregamentoGrade()
                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If
                    Me.txtCodigo.Focus()
                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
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
    ''' Leaves insert mode without saving and shows the grid's selected record again. If the grid
    ''' has no rows, the fields stay blank.
    ''' </summary>
    Private Sub BotaoCancela()

        Try
            Me.VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            Me.txtCodigo.ReadOnly = True
            If GridView2.RowCount <> 0 Then
                Me.Row = GridView2.GetSelectedRows(0)
                Dim LRow As Object = GridView2.GetRowCellDisplayText(Me.Row, "Código Setor")
                SelecionaRegistro(LRow, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order: a record shown, the Gravar permission, the required fields, then
    ''' confirmation. With an empty code, "Selecione algum registro!" is shown even to a user
    ''' without permission.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False

        Try
            If Me.txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            ElseIf Not Gravar Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            Else
                If Not VerificaCamposObrigatorio() Then Return False
                If MsgBox("Gravar esta ficha?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False
                If Not UpdateRegistro() Then Return False
                If Not Config.TemWEB Then
                    ModoCarregamentoGrade()
                Else
                    LimpaCampos()
                    Me.GridControl2.DataSource = Nothing
                End If
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Deletes the shown record after confirmation. In local mode it reloads the list and shows
    ''' whatever record now occupies the saved row handle.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False

        Try
            If Me.txtCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome)
                Return False
            ElseIf Not Excluir Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, Config.paf_nome)
                Return False
            Else
                If MsgBox("Deseja excluir o setor: " & Me.txtCodigo.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then Return False
                Dim LSql As String = "Execute Setores_Deleta_Registro " & Texto.banco(Me.txtCodigo.Text, 0, False)
                If Not ComCLS.DeletaRegistro(Config.ConexaoDados, LSql, Config.TemWEB) Then Return False
                If Not Config.TemWEB Then
                    ModoCarregamentoGrade()
                    If GridView2.RowCount <> 0 Then
                        Dim LRow As Object = GridView2.GetRowCellDisplayText(Me.Row, "Código Setor")
                        ' If the saved handle is now past the end, its text is empty and the last
                        ' row is used. For example, deleting row 4 of 5 leaves rows 0 to 3, so Row
                        ' becomes 3.
                        If LRow = "" Then
                            Me.Row = GridView2.RowCount - 1
                            LRow = GridView2.GetRowCellDisplayText(Me.Row, "Código Setor")
                            GridView2.FocusedRowHandle = Me.Row
                        End If
                        SelecionaRegistro(LRow, False)
                    Else
                        LimpaCampos()
                    End If
                Else
                    Me.GridControl2.DataSource = Nothing
                    LimpaCampos()
                End If
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Closing is refused while an insert is in progress; otherwise the user must confirm.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If Not Me.VariavelGravacao Then
                Application.DoEvents()
                If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then Me.Close()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on the last row; with 10 rows and row 9 selected, 9 + 1 = 10 returns. Row keeps
    ''' the old handle, and focus moves to Row + 1.
    ''' </summary>
    Private Sub ProximoRegistro()

        Try

            If GridView2.RowCount = 0 Then Return
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Return
            Me.Row = GridView2.GetSelectedRows(0)
            Dim LRow As String = GridView2.GetRowCellDisplayText(Me.Row + 1, "Código Setor")
            If LRow = "" Then Return
            SelecionaRegistro(LRow, False)
            GridView2.FocusedRowHandle = Me.Row + 1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops at row 0, loads row Row - 1 and focuses it.
    ''' </summary>
    Private Sub AnteriorRegistro()

        Try

            If Me.GridView2.RowCount = 0 Then Return
            If GridView2.GetSelectedRows(0) = 0 Then Return
            Me.Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Me.Row - 1, "Código Setor"), False)
            GridView2.FocusedRowHandle = Me.Row - 1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Negative handles (no focused data row, or a group row) are skipped so only real data rows
    ''' are fetched.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        Try
            Me.Row = GridView2.FocusedRowHandle
            If Me.Row < 0 Then Exit Sub
            Dim LRow As String = GridView2.GetRowCellDisplayText(Me.Row, "Código Setor")
            SelecionaRegistro(LRow, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Enter in the search box runs the same filter as the Filtrar button.
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clearing the search text makes ModoCarregamentoGrade take the full-list path instead
            ' of re-filtering.
            Me.txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome) : Return
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FiltraGrade()

        Try

            Dim LSql As String
            ' Empty criteria are refused before any query runs.
            If Me.txtBuscaRapida.Text = "" Then MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome) : Me.txtBuscaRapida.Focus() : Return

            ' Index 0 sends the text unchanged; index 1 wraps it for a pattern match, so "bar"
            ' becomes "%bar%". In both cases the combo's displayed text is the first argument.
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    LSql = "Execute Setores_Filtra_Grade " & Texto.banco(Me.cBoxPesquisa.Text, 0, False) & "," & Texto.banco(Me.txtBuscaRapida.Text, 0, False)
                Case 1
                    LSql = "Execute Setores_Filtra_Grade " & Texto.banco(Me.cBoxPesquisa.Text, 0, False) & "," & Texto.banco("%" & Me.txtBuscaRapida.Text & "%", 0, False)
            End Select

            If Not gradeCarrega(Config.ConexaoDados, Me.GridControl2, LSql, Config.TemWEB) Then MsgBox("Erro ao carregar a lista!", MsgBoxStyle.Critical, Config.paf_nome) : Return

            ' An empty result keeps the now-empty grid and returns focus to the search box.
            If Me.GridView2.RowCount = 0 Then MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, Config.paf_nome) : Me.txtBuscaRapida.Focus() : Return

        Catch ex As Exception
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
    ''' Changing the criterion clears the old search text. Both criteria use Formatacao 0 and a
    ''' 50-character limit.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            Me.txtBuscaRapida.Text = ""
            Select Case Me.cBoxPesquisa.SelectedIndex
                Case 0 To 1
                    Me.txtBuscaRapida.Formatacao = 0
                    Me.txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            ' The Left arrow in the criterion combo sends focus back to the search box.
            If e.KeyCode = Keys.Left Then
                Me.txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' KeyUp runs after the grid has moved its focus, so SelecionaLinhaGrid reads the newly focused
    ''' row. Enter also moves focus to the code box.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If Not Me.VariavelGravacao Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    Me.txtCodigo.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            ' In insert mode the click is refused so the typed values are not replaced by the
            ' clicked record.
            If Not Me.VariavelGravacao Then
                SelecionaLinhaGrid()
            Else
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group after regrouping so data rows stay visible and can be navigated.
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PageDown (Keys.Next) and PageUp (Keys.Prior) navigate only outside insert mode. Escape
    ''' always reaches FechaTela, which makes its own insert-mode check.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If Not Me.VariavelGravacao Then
                If e.KeyCode = Keys.Next Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.Prior Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter in the name box saves. In insert mode it runs BotaoInserir, which inserts because the
    ''' flag is already True; otherwise it runs BotaoGravar to update.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If Me.VariavelGravacao Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the first focus on the first paint: the search box in web mode or when the grid has
    ''' rows, and the code box when the local list is empty and PageLoad started an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Setores_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If Me.AberturaTela Then
                If Config.TemWEB Then
                    Me.txtBuscaRapida.Focus()
                Else
                    If Me.GridView2.DataRowCount > 0 Then
                        Me.txtBuscaRapida.Focus()
                    Else
                        Me.txtCodigo.Focus()
                    End If
                End If
            End If
            ' Cleared after the first paint so later repaints never move the user's focus.
            Me.AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonFim_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PowerButtonProximo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The same toolbar item both starts and finishes an insert, depending on VariavelGravacao.
    ''' </summary>
    Private Sub PbMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves btnAnterior and BarButtonItem1; in insert mode the press is ignored.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick, BarButtonItem1.ItemClick
        Try
            If Not Me.VariavelGravacao Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One handler serves btnProximo and BarButtonItem2; in insert mode the press is ignored.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick, BarButtonItem2.ItemClick
        Try
            If Not Me.VariavelGravacao Then
                ProximoRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closes through FechaTela, so it uses the same confirmation and insert-mode check as Escape.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub
End Class
