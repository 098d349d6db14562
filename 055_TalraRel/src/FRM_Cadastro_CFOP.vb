''' <summary>
''' Maintains a table of CFOP entries, each a code and a name, through a form that pairs a list grid
''' with edit fields and a toolbar for insert, save, delete and cancel. Every database action goes
''' through UsarCLS with stored-procedure strings, and SelecionaRegistro fills the edit fields from
''' the code of whichever grid row is chosen by click, arrow keys or the previous/next buttons.
''' VariavelGravacao separates browsing from inserting: IniciaGravacao sets it and swaps the
''' toolbar, BotaoCancela and FinalizaGravacao clear it, and navigation and closing are blocked
''' while it is set. When UsarCLS.TemWEB is set the grid is not loaded on open and is emptied after
''' each change instead of reloaded. The shared field Row remembers the grid position across reloads
''' so focus can return to it.
''' </summary>
Public Class FRM_Cadastro_CFOP
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission to start a new entry, checked in IniciaGravacao.
    ''' </summary>
    Public Inserir As Boolean
    ''' <summary>
    ''' Permission to save edits to a loaded record, checked in BotaoGravar.
    ''' </summary>
    Public Gravar As Boolean
    ''' <summary>
    ''' Permission to delete the loaded record, checked in BotaoExcluir.
    ''' </summary>
    Public Excluir As Boolean
    ''' <summary>
    ''' True while a new record is being typed in. It switches BotaoInserir from starting an entry
    ''' to saving it, blocks grid navigation, grid clicks and closing, and makes Enter in the name
    ''' field insert rather than update.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the current record, shared by load, navigation, delete and
    ''' ModoCarregamentoGrade, which refocuses this handle after a reload.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' Lets the Paint handler set the initial focus on the first paint only.
    ''' </summary>
    Dim AberturaTela As Boolean = True

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region " Programação do Formulário "

    ''' <summary>
    ''' Closes the form right away when PageLoad reports failure, for example when the initial grid
    ''' load fails.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form by clearing the fields and setting the search criterion to index 1 (name).
    ''' Without TemWEB it then loads the grid, shows the record of the first selected row, and opens
    ''' a new entry when the table is empty. Returns True only when all of this ran without an
    ''' exception or a failed grid load.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' Each routine stores its own label in RotinaErro before its Catch handler passes the
        ' message to MontaMsgErro and MontaInsertErro, so the label in place matches the routine
        ' that failed.
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de CFOP"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            VariavelGravacao = False
            ' When this changes the index, SelectedIndexChanged fires and EscolheCriterio runs,
            ' which clears the search box and sets its format.
            cBoxPesquisa.SelectedIndex = 1
            If Not UsarCLS.TemWEB Then
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If
                If Me.GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código CFOP"), False)
                End If
                If GridView2.DataRowCount = 0 Then
                    ' Load=True makes IniciaGravacao skip the access-denied message, so a user
                    ' without insert permission just sees an empty form.
                    Call IniciaGravacao(True)
                End If
            End If
            PageLoad = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fills the grid. If the quick-search box has text, the current filter is reapplied through
    ''' FiltraGrade so a save or delete does not drop it. Otherwise every record is loaded with
    ''' CFOP_Carrega_Grade. Returns False only when that full load fails; the filter path returns
    ''' True whatever FiltraGrade found.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            ' Rotina executada quando a Tela é carregada
            If Me.txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, "Execute CFOP_Carrega_Grade", UsarCLS.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If
            ModoCarregamentoGrade = True
            ' An empty result still counts as success. Focus goes to the search box, and Exit
            ' Function leaves before the row refocus below.
            If Me.GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Function
            End If
            Me.GridControl2.Visible = True
            Me.GridControl2.Focus()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
        ' Restores the remembered row. This runs after a full load that has rows, or after the
        ' first block threw, and any exception here is ignored.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try

    End Function

#End Region

#Region " Funções - ToolBar "

    ''' <summary>
    ''' Puts the toolbar into insert mode: the Novo item becomes the save-new action and Cancel gets
    ''' F4. Save and Delete are disabled and lose their shortcuts, so F5 and F6 do nothing while an
    ''' insertion is open.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            'Botao Novo
            PbMenuNovo.Text = "Gravar Nova Ficha"
            'botao Cancelar
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            'botao Gravar
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            'botao Excluir
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns the toolbar to browsing mode, reversing DesabilitaBotoesToolBar: Cancel is off, Save
    ''' is on F5 and Delete is on F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try
            'Botao Novo
            PbMenuNovo.Text = "Inserir Nova Ficha"
            'botao Cancelar
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            'botao Gravar
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            'botao Excluir
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region " Funções - Dados - Inserir e Atualizar "

    ''' <summary>
    ''' Enters insert mode only when Inserir allows it; otherwise it shows access denied, except
    ''' during load. Clearing the fields and unlocking txtCodigo lets the user type a new code,
    ''' since that field is read-only while browsing.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Not Load Then
                    Call MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.ReadOnly = False
            txtCodigo.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert. It restores the toolbar, locks the code field
    ''' and reloads the saved record. Without TemWEB it also reloads the grid and focuses the row
    ''' whose code matches.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        UsarCLS.RotinaErro = "FinalizaGravacao"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            txtCodigo.ReadOnly = True
            ' txtCodigo.Text is passed as the argument before SelecionaRegistro clears the fields,
            ' so the lookup uses the code just saved and the fields are then refilled from the
            ' database.
            SelecionaRegistro(txtCodigo.Text, True)
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If
            If Not ModoCarregamentoGrade() Then
                FinalizaGravacao = False
                Exit Function
            End If
            ' Linear search by display text. For example, if the new code sits at index 7 after
            ' the reload, Row and the focused handle both become 7, and later navigation starts
            ' from there. If no row matches, Row keeps its earlier value.
            If Me.GridView2.RowCount <> 0 Then
                Dim i As Integer
                For i = 0 To Me.GridView2.RowCount - 1 Step 1
                    If GridView2.GetRowCellDisplayText(i, "Código CFOP") = txtCodigo.Text Then
                        Row = i
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next i
            End If
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the insert call from the code, the name, the current timestamp and the user name,
    ''' each passed through the shared formatting helpers. It then refuses a code that already
    ''' exists. Returns True only when the insert call reports success.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim SQLInserirRegistro As String
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            'Inserir Registro Principal 
            SQLInserirRegistro = SQLInserirRegistro & "Execute CFOP_Inserir_Registro "
            SQLInserirRegistro = SQLInserirRegistro & Formata_Texto_Dados(txtCodigo.Text)
            SQLInserirRegistro = SQLInserirRegistro & "," & Formata_Texto_Dados(txtNome.Text)
            SQLInserirRegistro = SQLInserirRegistro & "," & Formata_DataHora_Dados_ST(Now)
            SQLInserirRegistro = SQLInserirRegistro & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            'Verifica o Registro Repetido
            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, _
                "Código CFOP", "Execute CFOP_Seleciona_Registro " & Formata_Texto_Dados(txtCodigo.Text)) Then
                'mensagem ja vai la na procedure
                Call LimpaeFoco(txtCodigo, False)
                ' A duplicate code means the insert is never sent and False is returned, so
                ' BotaoInserir stays in insert mode after LimpaeFoco has dealt with the code
                ' field.
                Exit Function
            End If
            ' The insert runs only after the duplicate check. A failure returns False, so
            ' BotaoInserir neither asks about more entries nor leaves insert mode.
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLInserirRegistro, UsarCLS.TemWEB) Then
                InserirRegistro = False
                Exit Function
            End If
            InserirRegistro = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the same parameters in the same order as the insert: the code first, then the name,
    ''' the timestamp and the user name. There is no duplicate check because txtCodigo is read-only
    ''' while browsing.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim SQLUpdateRegistro As String
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Try
            SQLUpdateRegistro = SQLUpdateRegistro & "Execute CFOP_Update_Registro "
            SQLUpdateRegistro = SQLUpdateRegistro & Formata_Texto_Dados(txtCodigo.Text)
            SQLUpdateRegistro = SQLUpdateRegistro & "," & Formata_Texto_Dados(txtNome.Text)
            SQLUpdateRegistro = SQLUpdateRegistro & "," & Formata_DataHora_Dados_ST(Now)
            SQLUpdateRegistro = SQLUpdateRegistro & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            If Not UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, SQLUpdateRegistro, UsarCLS.TemWEB) Then
                UpdateRegistro = False
                Exit Function
            End If
            UpdateRegistro = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads one record by code into the edit fields. It clears them first, so a code with no match
    ''' leaves the form blank.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Dim i As Integer
        Dim SQLSelecionaRegistro As String
        Dim DatasetSelecionaRegistro As System.Data.DataSet
        ' The wait cursor covers the database round trip, and Finally restores the default cursor
        ' even if the query throws.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False 'flega a saida
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        Try
            LimpaCampos()
            SQLSelecionaRegistro = "Execute CFOP_Seleciona_Registro " & Formata_Texto_Dados(Codigo)
            DatasetSelecionaRegistro = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SQLSelecionaRegistro, UsarCLS.TemWEB)
            ' Every pass reads row 0, so the fields show the first returned row. With zero rows
            ' the loop body never runs and the cleared fields remain empty.
            For i = 0 To DatasetSelecionaRegistro.Tables(0).Rows.Count - 1
                If Not IsDBNull(DatasetSelecionaRegistro.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = Convert.ToString(DatasetSelecionaRegistro.Tables(0).Rows(0)("Operador"))
                End If
                If Not IsDBNull(DatasetSelecionaRegistro.Tables(0).Rows(0)("Data Atualização")) Then
                    ' A stored value equal to this sentinel is shown as an empty box rather than
                    ' as a date.
                    If DatasetSelecionaRegistro.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' Converts the value to a short date string, keeps at most its first 11
                        ' characters and trims it.
                        Me.txtDataAtualizacao.Text = _
                            Trim(Mid(Convert.ToDateTime(DatasetSelecionaRegistro.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                ' Each column is copied only when it is not DBNull, so a null leaves that field
                ' empty after LimpaCampos.
                If Not IsDBNull(DatasetSelecionaRegistro.Tables(0).Rows(0)("Código CFOP")) Then
                    txtCodigo.Text = Convert.ToString(DatasetSelecionaRegistro.Tables(0).Rows(0)("Código CFOP"))
                End If
                If Not IsDBNull(DatasetSelecionaRegistro.Tables(0).Rows(0)("Nome CFOP")) Then
                    txtNome.Text = Convert.ToString(DatasetSelecionaRegistro.Tables(0).Rows(0)("Nome CFOP"))
                End If
            Next i
            SelecionaRegistro = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

#End Region

#Region " Funções - Objetos - Programação "

    ''' <summary>
    ''' Empties the four edit fields. It is used before loading a record, on cancel, and when no
    ''' record remains.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNome.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the code and then the name are not blank after trimming; a code of only spaces
    ''' fails. On failure it warns, focuses the offending field and returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            'nao permitir campos em branco '
            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If
            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Two-step handler for the Novo item. Outside insert mode it opens a new entry. Inside insert
    ''' mode it validates, inserts and asks whether to add more: Yes keeps insert mode with cleared
    ''' fields and a refreshed grid, and No calls FinalizaGravacao to return to browsing on the new
    ''' record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"
        Try
            If VariavelGravacao = True Then
                If Not VerificaCamposObrigatorio() Then
                    BotaoInserir = False
                    Exit Function
                End If
                If Not InserirRegistro() Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' Lets pending window messages, such as repaints, run before the modal question
                ' appears.
                System.Windows.Forms.Application.DoEvents()
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = vbYes Then
                    LimpaCampos()
                    'refaco o carregamento da grade no caso de estar gravando uma nova ficha
                    If Not UsarCLS.TemWEB Then
                        ' Without TemWEB the grid is reloaded so the new entry appears; with
                        ' TemWEB it is only emptied.
                        ModoCarregamentoGrade()
                    Else
                        Me.GridControl2.DataSource = Nothing
                    End If
                    txtCodigo.Focus()
                    Exit Function
                End If
                Call FinalizaGravacao()
                Me.txtBuscaRapida.Focus()
            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Abandons insert mode, restores the browsing controls and reloads the record of the grid's
    ''' first selected row. When the grid has no rows the fields stay empty.
    ''' </summary>
    Private Sub BotaoCancela()
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.ReadOnly = True
            If Me.GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim CodigoSelecionado As Object = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                Call SelecionaRegistro(CodigoSelecionado, False)
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves edits to the loaded record after four checks in order: a code must be loaded, Gravar
    ''' must allow it, the required fields must pass and the user must confirm. Only then does
    ''' UpdateRegistro run. Afterwards the grid is reloaded without TemWEB; with TemWEB the grid and
    ''' the fields are cleared.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Dim Resposta As String
        UsarCLS.RotinaErro = "BotaoGravar1"
        Try
            If Me.txtCodigo.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not Gravar Then
                Call MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not VerificaCamposObrigatorio() Then
                BotaoGravar = False
                Exit Function
            End If
            Resposta = MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome)
            If Resposta = vbNo Then
                BotaoGravar = False
                Exit Function
            End If
            If Not UpdateRegistro() Then
                BotaoGravar = False
                Exit Function
            End If
            If Not UsarCLS.TemWEB Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                Me.GridControl2.DataSource = Nothing
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Deletes the loaded record after the same code, permission and confirmation checks as saving,
    ''' then chooses a new record to show.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        UsarCLS.RotinaErro = "BotaoExcluir1"
        Dim Resposta As String
        Dim SQLDeletaRegistro As String
        Try
            If Me.txtCodigo.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not Excluir Then
                Call MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            Resposta = MontaMsgBox("Deseja excluir o CFOP: " & txtCodigo.Text & "?", 4, UsarCLS.paf_nome)
            If Resposta = vbNo Then
                BotaoExcluir = False
                Exit Function
            End If
            ' Deletion is by code only, sent through UsarCLS.DeletaRegistro.
            SQLDeletaRegistro = "Execute CFOP_Deleta_Registro " & Formata_Texto_Dados(txtCodigo.Text)
            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, SQLDeletaRegistro, UsarCLS.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            If Not UsarCLS.TemWEB Then
                ModoCarregamentoGrade()
                If Me.GridView2.RowCount <> 0 Then
                    ' Reads the code at the old position in the reloaded grid. If the display text
                    ' there is empty, Row moves to the last row (with 4 rows left, Row becomes 3),
                    ' and that record is loaded and focused.
                    Dim CodigoSelecionado As Object = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                    If CodigoSelecionado = "" Then
                        Row = Me.GridView2.RowCount - 1
                        CodigoSelecionado = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                        GridView2.FocusedRowHandle = Row
                    End If
                    Call SelecionaRegistro(CodigoSelecionado, False)
                Else
                    ' When the grid is empty after the deletion there is nothing to show, so the
                    ' fields are cleared.
                    LimpaCampos()
                End If
            Else
                Me.GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closes the form after confirmation, but refuses while an insertion is open, so it must be
    ''' saved or cancelled first.
    ''' </summary>
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Try
            If VariavelGravacao = True Then
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            Else
                System.Windows.Forms.Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = vbYes Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the row after the first selected one and loads it. Nothing happens with an empty
    ''' grid or at the last row: with 5 rows and row 4 selected, 4+1 equals 5 and the method
    ''' returns. An empty code on the next row also stops it.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If (GridView2.GetSelectedRows(0) + 1) = Me.GridView2.RowCount Then
                Exit Sub
            End If
            Row = Me.GridView2.GetSelectedRows(0)
            Dim CodigoSelecionado As String = GridView2.GetRowCellDisplayText(Row + 1, "Código CFOP")
            If CodigoSelecionado = "" Then
                Exit Sub
            End If
            SelecionaRegistro(CodigoSelecionado, False)
            ' The record is loaded before focus moves, while Row still holds the old handle.
            ' Focusing Row+1 then brings the grid in step with the fields.
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro. It stops at row 0 or with an empty grid; otherwise it loads the
    ''' previous row's record and focuses that row.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If Me.GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If
            Row = Me.GridView2.GetSelectedRows(0)
            Call SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código CFOP"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record for the focused row and skips negative handles, which DevExpress uses for
    ''' group rows or when no data row is focused. Row is updated even when the load is skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try
            Row = Me.GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If
            Dim SelecionaRegistroGrid As String = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
            SelecionaRegistro(SelecionaRegistroGrid, False)
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region " Programação dos Objetos "

    ''' <summary>
    ''' Close button; FechaTela decides whether closing is allowed.
    ''' </summary>
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Navigation is ignored during an insertion, so the values being typed are not overwritten.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If Not VariavelGravacao Then
                Call AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If Not VariavelGravacao Then
                Call ProximoRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Programação da ToolBar "

    ''' <summary>
    ''' Pressing Enter in the quick-search box applies the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Call FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears the filter text first, so ModoCarregamentoGrade takes its full-load path instead of
    ''' reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters the grid with CFOP_Filtra_Grade, passing the criterion's display text and the search
    ''' value, and rejects an empty search box. Name searches wrap the text in % on both sides
    ''' ("ven" becomes "%ven%"), so the match may fall anywhere in the name. Code searches send the
    ''' text unchanged.
    ''' </summary>
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Dim SQLChamaProcedure As String
        Try
            'Sai fora se nao tiver escrito nada'
            If Me.txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'Código
                    SQLChamaProcedure = "Execute CFOP_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & ","
                    SQLChamaProcedure = SQLChamaProcedure & Formata_Texto_Dados(txtBuscaRapida.Text)
                Case 1 'Nome
                    SQLChamaProcedure = "Execute CFOP_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & ","
                    SQLChamaProcedure = SQLChamaProcedure & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select
            ' A failed load and an empty result each get their own message and return focus
            ' handling as shown.
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, SQLChamaProcedure, UsarCLS.TemWEB) Then
                Call MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            If Me.GridView2.RowCount = 0 Then
                Call MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                Me.txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            Call UsarCLS.MontaMsgErro(ex.Message, True)
            Call UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            Call FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            Call EscolheCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box on each criterion change. Both criteria accept unformatted text of up
    ''' to 50 characters; other indexes only get the clearing.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Nenhuma
                    txtBuscaRapida.MaxLength = 50
                Case Else
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Left in the criterion box moves focus back to the search text.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region " Programação da Gridview "

    ''' <summary>
    ''' KeyUp fires after the grid has already moved its focus, so arrow and page keys load the
    ''' record of the newly focused row. Enter also loads it and then moves focus to the code field.
    ''' Nothing happens during an insertion.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao Then
                Exit Sub
            End If
            If e.KeyCode = Keys.Enter Then
                Call SelecionaLinhaGrid()
                txtCodigo.Focus()
                e.Handled = False
                Exit Sub
            ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                Call SelecionaLinhaGrid()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click during an insertion only shows the warning and leaves the fields alone.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao Then
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            Else
                SelecionaLinhaGrid()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after grouping so the data rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar items forward to the matching Botao routines, which do their own checks and error
    ''' reporting.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

#End Region

#Region " Teclas de Atalho - KeyDown "

    ''' <summary>
    ''' Form-wide keys: PageDown and PageUp navigate only outside insert mode. Escape always goes to
    ''' FechaTela, which itself refuses during an insertion.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If Not VariavelGravacao Then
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

    ''' <summary>
    ''' Same Enter-to-filter behaviour as txtBuscaRapida_KeyDown.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                Call FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters at once when criterion index 2 is selected.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                Call FiltraGrade()
            End If
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Pressing Enter in the name field submits the form: it inserts while in insert mode and
    ''' otherwise saves the loaded record.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown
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
    ''' Moves focus to the quick-search box.
    ''' </summary>
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' On the first paint only, focus goes to the search box when TemWEB is set or the grid has
    ''' rows, and to the code field otherwise. That last case is the empty table, where PageLoad has
    ''' already opened a new entry. AberturaTela is then cleared so later repaints leave focus
    ''' alone.
    ''' </summary>
    Private Sub FRM_Cadastro_CFOP_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    Me.txtBuscaRapida.Focus()
                ElseIf Me.GridView2.DataRowCount > 0 Then
                    Me.txtBuscaRapida.Focus()
                Else
                    Me.txtCodigo.Focus()
                End If
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

End Class
