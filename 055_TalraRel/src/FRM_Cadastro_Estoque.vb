' Runs a maintenance screen for the auxiliary stock records of the configured store. It lists them
' in a grid, shows one record in the edit fields, and inserts, updates or deletes records through
' stored procedures run via UsarCLS. A grid row's "Código Estoque" goes to SelecionaRegistro,
' which fills the text boxes, and the save paths read those boxes back into SQL text. The
' VariavelGravacao flag marks insert mode and is shared by the toolbar, keyboard and navigation
' handlers, which refuse to move or close while it is set. In local mode the grid is reloaded
' after each change; when UsarCLS.TemWEB is true the grid is emptied instead and no list is loaded
' at startup.
Imports DevExpress.XtraGrid.Views.Base
Imports FuncoesDados
Imports DevExpress.XtraEditors
Partial Public Class FRM_Cadastro_Estoque
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Insert-mode flag: set by IniciaGravacao and cleared by FinalizaGravacao or BotaoCancela.
    ''' While it is true, grid clicks, arrow keys, page keys and the previous/next buttons do
    ''' nothing, closing is refused, and Enter in the name field inserts instead of updating.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Permission flags assigned from outside the form. Inserir gates entering insert mode, Gravar
    ''' gates updates and Excluir gates deletes; each denial shows "Acesso negado!".
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' Last grid row position. It is reused after a reload to refocus the same position
    ''' (ModoCarregamentoGrade) and to pick the row to show after a delete.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' True until the first Paint, so the initial focus choice in the Paint handler runs only once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    '/////////////////////////////////////////////////////////////////////////////////////
    '    ESSE TRECHO INICIALIZA A TELA (GRID,FOCOS,PROCEDMENTOS PRIVADOS)
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Any False from PageLoad, including one caused by a caught exception, closes the form
            ' before the user can work in it.
            If PageLoad() = False Then Me.Close()
        Catch ex As Exception
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False
        ' RotinaErro and the two names set next give context to the error messages and error
        ' inserts that UsarCLS builds when a step fails.
        UsarCLS.RotinaErro = "PageLoad1"

        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Estoque Auxiliar"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            VariavelGravacao = False
            ' Changing the index raises SelectedIndexChanged, so EscolheCriterio switches the
            ' quick-search box to text mode with 50 characters before anything is loaded.
            cBoxPesquisa.SelectedIndex = 1
            '//////////////////////////////////////////
            '            APENAS LOCAL
            '//////////////////////////////////////////
            If UsarCLS.TemWEB = False Then
                btRestaurar.Visible = True
                ' A failed grid load aborts the form load, which makes the Load handler close the
                ' form.
                If ModoCarregamentoGrade() = False Then Return False
                If GridView2.RowCount <> 0 Then
                    ' Shows the first selected row in the edit fields so the form never opens
                    ' blank when records exist.
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Estoque"), False)
                End If
                ' With no records the screen starts directly in insert mode; passing True
                ' suppresses the "access denied" message when the user lacks Inserir.
                If GridView2.DataRowCount = 0 Then IniciaGravacao(True)
            End If

            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    '/////////////////////////////////////////////////////////////////////////////////////
    '      ESSE TRECHO CONTROLA A GRADE DE REGISTROS PRINCIPAL
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        '////////////////////////////////////////
        '//      VERIFICA FILTRO INICIAL       //
        '////////////////////////////////////////
        Try
            ' When the quick-search box holds text, the current filter is reapplied instead of
            ' loading every record, so reloads after a save or delete keep the user's search.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If
            ' Loads every auxiliary stock record of the configured store into GridControl2; a
            ' failure returns False without touching focus or Row.
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, "Execute Estoque_Auxiliar_Carrega_Grade " + Formata_Numerico_Dados(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = False Then Return False
            ModoCarregamentoGrade = True
            ' An empty grid returns True here but skips restoring the focused row, because there
            ' is no row to focus.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        '/////////////////////////////////////////////////
        '  VERIFICA ROW SELECIONADA E POSICIONA NELA
        '/////////////////////////////////////////////////
        Try
            ' Restores the previous position from Row; errors such as an out-of-range handle are
            ' ignored so the load still counts as successful.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function


    '/////////////////////////////////////////////////////////////////////////////////////
    '  ESSE TRECHO REALIZA EVENTOS REFERENTE A PROGRAMACAO DO COMPONENTE DE INSERCAO
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function DesabilitaBotoesToolBar()
        ' Puts the toolbar in insert mode: the Novo button becomes "save new record", Cancel is
        ' enabled on F4, and Save and Delete are disabled with their shortcuts removed so F5/F6
        ' cannot fire them mid-insert.
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            '******************* VARIAVEIS
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Nothing
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Nothing
        Catch ex As Exception
        End Try
    End Function
    Private Function HabilitaBotoesToolBar()
        ' Reverse of DesabilitaBotoesToolBar: Novo means "insert new record" again, Cancel is off,
        ' and Save (F5) and Delete (F6) are active.
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try
            '******************* VARIAVEIS
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Nothing
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' The Load argument is True only when PageLoad starts insert mode on an empty table,
            ' so only user-initiated attempts show the denial message.
            If Inserir = False Then
                If Load = False Then MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            ' Clears the fields so the new record starts empty; txtCodigoEstoque stays blank,
            ' which is what makes BotaoGravar and BotaoExcluir refuse to act during insert.
            LimpaCampos()
            ' ---- CASO SELECIONE A GRADE NO MODO INSERCAO ---- 
            txtNomeEstoque.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Function FinalizaGravacao() As Boolean
        UsarCLS.RotinaErro = "FinalizaGravacao"

        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            ' Loads a record with the Maximo flag set, which fills txtCodigoEstoque; the loop
            ' below uses that code to find and focus the matching grid row after the reload.
            SelecionaRegistro(GUID, True)
            If UsarCLS.TemWEB = True Then
                ' In web mode no list is kept, so the grid is emptied and the row search is
                ' skipped.
                GridControl2.DataSource = Nothing
                Exit Function
            End If
            If ModoCarregamentoGrade() = False Then Return False
            If GridView2.RowCount <> 0 Then

                Dim i As Integer
                ' Linear scan comparing each row's displayed code with the loaded code; for
                ' example, if txtCodigoEstoque is "12" and row 3 shows "12", focus moves to row 3
                ' and the scan stops.
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código Estoque") = txtCodigoEstoque.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    '/////////////////////////////////////////////////////////////////////////////////////
    '         ESSE TRECHO REALIZA AS OPERACOES NO BANCO DE DADOS
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"

        Dim sql As String
        Try
            ' Parameter order for the insert procedure is timestamp, user name, stock name, store;
            ' it must stay in step with the procedure's signature.
            sql = sql & "Execute Estoque_Auxiliar_Inserir_Registro "
            sql = sql + Formata_DataHora_Dados_ST(CStr(Now))
            sql = sql & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            sql = sql & "," & Formata_Texto_Dados(txtNomeEstoque.Text)
            sql = sql & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            ' No code is sent: the new record's code is not supplied by this form.
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, sql, UsarCLS.TemWEB) = False Then Return False
            InserirRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Dim sql As String
        Try

            ' The update procedure takes code, store, timestamp, user name, stock name, an order
            ' different from the insert procedure's.
            sql = sql & "Execute Estoque_Auxiliar_Update_Registro "
            sql = sql & Formata_Numerico_Dados(txtCodigoEstoque.Text)
            sql = sql & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            sql = sql + "," + Formata_DataHora_Dados_ST(CStr(Now))
            sql = sql + "," + Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            sql = sql + "," + Formata_Texto_Dados(txtNomeEstoque.Text)
            If UsarCLS.InserirAtualizaRegistro(UsarCLS.ConexaoDados, sql, UsarCLS.TemWEB) = False Then Return False
            UpdateRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    '/////////////////////////////////////////////////////////////////////////////////////
    '                   ESSE TRECHO LIMPA, CARREGA OS DADOS PRA EDICAO / VISUALIZACAO
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        ' Shows the wait cursor during the query; the Finally block restores the default cursor
        ' even when the query throws.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro1"

        Try
            ' Fields are cleared first, so an empty result or a failed query leaves the form blank
            ' instead of showing the previous record.
            LimpaCampos()
            Dim dsSelecao As DataSet
            Dim I As Integer
            Dim Sql As String
            ' The code is formatted as a number, and Maximo is converted by Formata_Booelano_Dados
            ' and then to text to form the procedure's third argument.
            Sql = "Execute Estoque_Auxiliar_Seleciona_Registro " + Formata_Numerico_Dados(Codigo) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja) + "," + CStr(Formata_Booelano_Dados(Maximo))
            dsSelecao = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, Sql, UsarCLS.TemWEB)
            For I = 0 To (dsSelecao.Tables(0).Rows.Count - 1)
                '/////////////////////////////////////////////////
                '      SEPARA COMANDOS DAQUI EM DIANTE
                '/////////////////////////////////////////////////
                If Not IsDBNull(dsSelecao.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(dsSelecao.Tables(0).Rows(0).Item("Operador"))
                End If
                If Not IsDBNull(dsSelecao.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' An update date equal to "01/01/1900" is treated as "no date" and shown
                    ' empty.
                    If dsSelecao.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' Converts the value to a short date string, keeps at most its first 11
                        ' characters and trims spaces.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dsSelecao.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsSelecao.Tables(0).Rows(0).Item("Código Estoque")) Then
                    txtCodigoEstoque.Text = Convert.ToString(dsSelecao.Tables(0).Rows(0).Item("Código Estoque"))
                End If
                If Not IsDBNull(dsSelecao.Tables(0).Rows(0).Item("Nome Estoque")) Then
                    txtNomeEstoque.Text = Convert.ToString(dsSelecao.Tables(0).Rows(0).Item("Nome Estoque"))
                End If
            Next
            SelecionaRegistro = True
            '////////////////////////////////////////////////////////////
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function
    Private Sub LimpaCampos()
        ' Resets the four edit fields; the grid and the mode flag are left untouched.
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigoEstoque.Text = ""
            txtNomeEstoque.Text = ""
        Catch ex As Exception
        End Try
    End Sub


    '/////////////////////////////////////////////////////////////////////////////////////
    '                   ESSE TRECHO VERIFICA OS CAMPOS OBRIGATORIOS
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"

        Try
            ' Only the stock name is required; an empty name stops the save and puts the cursor in
            ' the name field.
            If txtNomeEstoque.Text = "" Then
                MontaMsgBox("Formato inválido: Nome em branco!", 2, UsarCLS.paf_nome)
                txtNomeEstoque.Focus()
                Exit Function
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function


    '/////////////////////////////////////////////////////////////////////////////////////
    '                                ESSE TRECHO RESPONDE OS BOTOES MENU INF
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir"

        Try
            ' Two-step button: the first press enters insert mode, and the second press (with
            ' VariavelGravacao true) validates and saves.
            If VariavelGravacao Then

                If VerificaCamposObrigatorio() = False Then Return False
                If InserirRegistro() = False Then Return False
                ' Lets pending UI updates run before the confirmation dialog opens.
                System.Windows.Forms.Application.DoEvents()
                ' "Yes" keeps the screen in insert mode for another record: fields are cleared,
                ' the list is refreshed locally or emptied in web mode, and VariavelGravacao stays
                ' true.
                If MontaMsgBox("Deseja cadastrar mais fichas ?", 4, UsarCLS.paf_nome) = vbYes Then
                    LimpaCampos()
                    If UsarCLS.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    ' ---- CASO SELECIONE A GRADE NO MODO INSERCAO ---- 
                    txtNomeEstoque.Focus()
                Else
                    ' "No" leaves insert mode, restores the toolbar and reloads the grid.
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()


                End If
            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub BotaoCancela()
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            ' Leaves insert mode without saving, then redisplays the grid's selected row so the
            ' form shows a real record again.
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)

                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Estoque"), False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        UsarCLS.RotinaErro = "BotaoGravar1"

        Try
            ' An empty code means no saved record is shown (for example, during insert mode or
            ' after clearing), so there is nothing to update.
            If txtCodigoEstoque.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            ' Checks run in a fixed order: a record is selected, then permission, then required
            ' fields, then user confirmation; only after all of them is the update sent.
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then Return False

            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = vbNo Then Return False
            If UpdateRegistro() = False Then Return False
            ' Locally the list is reloaded, and ModoCarregamentoGrade refocuses Row; in web mode
            ' the fields and grid are cleared after the update.
            If UsarCLS.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        UsarCLS.RotinaErro = "BotaoExcluir1"
        Try
            If txtCodigoEstoque.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If
            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Answering No only exits; the record and the form stay as they were.
            If MontaMsgBox("Deseja excluir o Estoque: " + txtNomeEstoque.Text + "?", 4, UsarCLS.paf_nome) = vbNo Then Exit Function

            Dim sql As String
            sql = "Execute Estoque_Auxiliar_Delete_Registro "
            ' Builds the delete call from the displayed code and the configured store.
            sql = sql & Formata_Texto_Dados(txtCodigoEstoque.Text)
            sql = sql & "," & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, sql, UsarCLS.TemWEB) = False Then Return False

            If UsarCLS.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then Return False
                If GridView2.RowCount <> 0 Then
                    Dim CodigoBuscabd As Object
                    ' Row still holds the position from before the delete. If that position yields
                    ' an empty code after the reload (for example, the last of 5 rows at index 4
                    ' was deleted and only indexes 0-3 remain), Row moves to the new last row,
                    ' here 3, and that row is shown.
                    CodigoBuscabd = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
                    If CodigoBuscabd = "" Then
                        Row = GridView2.RowCount - 1
                        CodigoBuscabd = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(CodigoBuscabd, False)
                Else
                    ' After deleting the only record, the grid is empty, so the fields are just
                    ' cleared.
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Try
            ' Closing is allowed only outside insert mode and after confirmation; during an insert
            ' the user is told to finish or cancel first.
            If VariavelGravacao = False Then
                System.Windows.Forms.Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = vbYes Then Me.Close()
                Exit Sub
            End If
            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub


    '/////////////////////////////////////////////////////////////////////////////////////
    '                         ESSE TRECHO CONTROLA A NAVEGACAO DE REGISTROS
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            ' Does nothing on an empty grid or when the selected row is already the last one; for
            ' example, with 5 rows and row 4 selected, 4 + 1 = 5 equals RowCount.
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows()(0)
            Dim CodigoBuscabd As String
            ' An empty code for the next row stops navigation without changing the form.
            CodigoBuscabd = GridView2.GetRowCellDisplayText(Row + 1, "Código Estoque")
            If CodigoBuscabd = "" Then Exit Sub
            ' The record is loaded before the focus moves, so the fields and the highlighted row
            ' stay in step.
            SelecionaRegistro(CodigoBuscabd, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            ' Row 0 has no previous row, so navigation stops there.
            If GridView2.GetSelectedRows()(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Estoque"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub SelecionaLinhaGrid()
        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"
        Try
            ' Uses the focused row rather than the selected row, because this runs after clicks
            ' and key moves.
            Row = GridView2.FocusedRowHandle
            ' Negative handles, which the grid uses for group rows and for "no row", are ignored
            ' and leave the form unchanged.
            If Row < 0 Then Exit Sub
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row, "Código Estoque")


            SelecionaRegistro(Codigo, False)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#Region "Botoes"

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            ' FechaTela decides whether the form may close, including the refusal during insert
            ' mode.
            FechaTela()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            ' Navigation is ignored during insert mode so the new record's fields are not
            ' overwritten.
            If VariavelGravacao = False Then
                AnteriorRegistro()

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            ' Same insert-mode guard as the previous-record button.
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    '/////////////////////////////////////////////////////////////////////////////////////
    '                   ESSE TRECHO FILTRA A GRADE COM CRITERIO DE BUSCA
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            ' Enter in the quick-search box applies the filter with the current criterion.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clearing the search text first makes ModoCarregamentoGrade load the full list
            ' instead of reapplying the filter.
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Dim Sql As String
        Try
            ' An empty criterion is rejected with a message, and the grid keeps its current
            ' contents.
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            ' Index 0 searches by number and index 1 by text; both pass the combo's visible text
            ' as the first argument along with the store.
            Select Case cBoxPesquisa.SelectedIndex
                Case Is = 0
                    'NUMERO
                    Sql = "Execute Estoque_Auxiliar_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
                Case Is = 1
                    ' The typed text is wrapped in percent signs; for example, "Central" is sent
                    ' as "%Central%".
                    Sql = "Execute Estoque_Auxiliar_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" + txtBuscaRapida.Text + "%") + "," + Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            End Select
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, Sql, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' A search with no matches leaves the grid empty and returns focus to the search box.
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub EscolheCriterio()
        Try
            ' Clears the box so text typed for one criterion is not reused by the other.
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case Is = 0
                    ' Number search: integer-only formatting and at most 8 characters.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NumeroInteiro
                    txtBuscaRapida.MaxLength = 8
                Case Is = 1
                    ' Text search: normal formatting and at most 50 characters.
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 50
                Case Else
            End Select
        Catch ex As Exception

        End Try
    End Sub
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            ' Left arrow on the criterion combo moves focus back to the search box.
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Grid keys load records only outside insert mode.
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    ' Enter loads the focused row and then moves focus to the code field.
                    SelecionaLinhaGrid()
                    txtCodigoEstoque.Focus()
                    e.Handled = False
                    Exit Sub
                End If
                ' Runs on KeyUp, after the grid has already moved its focus, so
                ' SelectionaLinhaGrid reads the row the user arrived at.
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
            ' A click loads the clicked row unless insert mode is active.
            If VariavelGravacao = False Then SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            ' Expands every group whenever grouping changes, so rows stay visible and clickable
            ' instead of collapsed under group headers.
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

#Region "Botoes Menu"

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            ' Each menu click only delegates to its Botao routine, which holds the checks and
            ' messages.
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' PageDown and PageUp step through records only outside insert mode.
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
            ' Escape is handled in every mode; FechaTela itself refuses to close during insert
            ' mode.
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    '/////////////////////////////////////////////////////////////////////////////////////
    '                   ESSE TRECHO FILTRA A GRADE COM CRITERIO DE BUSCA
    '/////////////////////////////////////////////////////////////////////////////////////

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch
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

    Private Sub txtNomeEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeEstoque.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                ' Enter in the name field saves: it inserts in insert mode and otherwise updates
                ' the displayed record, with the same checks as the toolbar buttons.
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


    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            ' Menu shortcut that just moves focus to the quick-search box.
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            ' The focus choice is made only on the first paint.
            If AberturaTela Then
                If UsarCLS.TemWEB = True Then 'DIFERENCIA ENTRE WEB E LOCAL
                    '///////////////////////////////////////////////////////////////////////////////////////////
                    '        VERSÃO WEB SEMPRE ABRINDO EM INSERÇÃO FOCO AUTOMATICAMENTE NO PRIMEIRO CAMPO
                    '///////////////////////////////////////////////////////////////////////////////////////////
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    '///////////////////////////////////////////////////////////////////////////////////////////
                    '        VERSÃO LOCAL SEMPRE ABRINDO EM BUSCA RÁPIDA 
                    '        CASO NÃO EXISTA NENHUM REGISTRO CADASTRADO FOCO DIRECIONADO PRO PRIMEIRO CAMPO 
                    '        CASO EXISTA ALGUM REGISTRO CADASTRADO FOCO DIRECIONADO PRA BUSCA RÁPIDA 
                    '///////////////////////////////////////////////////////////////////////////////////////////
                    txtBuscaRapida.Focus()
                Else
                    ' Local mode with no records: PageLoad has already started insert mode, so
                    ' focus goes to the name field.
                    txtNomeEstoque.Focus()
                End If
            End If
            ' Cleared after the first paint, so later repaints never move the focus.
            AberturaTela = False
        Catch
            Exit Sub
        End Try
    End Sub
End Class
