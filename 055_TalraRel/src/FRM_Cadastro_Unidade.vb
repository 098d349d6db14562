' Maintains a table of units, each an id, a sigla and a description, through a DevExpress form
' where a grid lists the records and edit fields show the one selected. Every read and write runs
' a stored procedure on Banco.redeServer through FuncoesDados calls, and lista reloads the grid
' after each change. The gravando flag splits the form into browsing and inserting modes: while it
' is set, grid navigation, paging and closing are blocked, and habilita/desabilita swap which menu
' items and shortcuts are live. The caller should pass permissions through setInserir, setGravar
' and setExcluir before the form loads, since all three start False and deny their action.
Imports Util
Imports FuncoesDados
Public Class FRM_Cadastro_Unidade
    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Permission flags set from outside; each is checked only at the moment its action is
    ''' attempted.
    ''' </summary>
    Dim inserir As Boolean
    Dim gravar As Boolean
    Dim excluir As Boolean
    ''' <summary>
    ''' Row handle of the grid row last chosen, shared by abre, lista (which refocuses it),
    ''' BotaoCancela, BotaoExcluir and the navigation methods.
    ''' </summary>
    Dim linha As Double
    ''' <summary>
    ''' True while a new record is being typed; blocks navigation, grid clicks and closing, and
    ''' makes the Novo item and Enter in the description field save the insert.
    ''' </summary>
    Dim gravando As Boolean = False
    ''' <summary>
    ''' Lets the Paint handler set the initial focus only on the first paint.
    ''' </summary>
    Dim abriu As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Comportamento do Formulário "

    Public Sub setInserir(ByVal inserir As Boolean)
        Me.inserir = inserir
    End Sub
    Public Sub setGravar(ByVal gravar As Boolean)
        Me.gravar = gravar
    End Sub
    Public Sub setExcluir(ByVal excluir As Boolean)
        Me.excluir = excluir
    End Sub

    ''' <summary>
    ''' A failed abre closes the form at once, so it is never shown half loaded.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not abre() Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Function abre() As Boolean
        abre = False
        Try
            limpa()
            gravando = False
            ' Changing the index fires SelectedIndexChanged, whose criterio clears the search
            ' text; lista then sees an empty box and does a full load instead of filtering.
            cBoxPesquisa.SelectedIndex = 1 'esta linha deve ficar antes da chamada de lista()
            If Not lista() Then abre = False : Exit Function
            '/////////////////////////////////////////////////////////
            If GridView2.RowCount Then
                ' RowCount is used as a Boolean above, so any nonzero count enters; the first
                ' selected row's handle is kept in linha and its record loaded into the fields.
                linha = GridView2.GetSelectedRows(0)
                seleciona(GridView2.GetRowCellDisplayText(linha, "id"))
            End If
            If GridView2.DataRowCount = 0 Then
                ' An empty table starts insert mode straight away; abertura True keeps a user
                ' without insert permission from getting a denial message on opening.
                iniciaGravando(True)
            End If
            '/////////////////////////////////////////////////////////
            abre = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the grid was loaded; if the search box has text, the filter is reapplied
    ''' instead of a full load, and True is returned whatever the filter found.
    ''' </summary>
    Private Function lista() As Boolean
        lista = False
        Try
            If txtBuscaRapida.Text <> "" Then
                filtra()
                lista = True
                Exit Function
            End If

            If Not FuncoesDados.GridLoadModulo(Banco.redeServer, gdvLista, "Execute Unidades_Carrega", UsarCLS.TemWEB) Then
                lista = False
                Exit Function
            End If

            lista = True
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                lista = True
                Exit Function
            End If

            gdvLista.Visible = True
            gdvLista.Focus()
            ' Restores the focus to the row kept in linha, so a reload after saving or deleting
            ' stays near the same record.
            GridView2.FocusedRowHandle = linha
            lista = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Switches the menu to insert mode: Novo becomes the save action, Cancelar gets F4, and Gravar
    ''' and Excluir are turned off along with their shortcuts.
    ''' </summary>
    Private Function desabilita()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True : PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False : PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False : PbMenuExcluir.Shortcut = Shortcut.None
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reverse of desabilita for browse mode: Gravar on F5, Excluir on F6, Cancelar off.
    ''' </summary>
    Private Function habilita()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False : PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True : PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True : PbMenuExcluir.Shortcut = Shortcut.F6
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' abertura True is used only by abre to suppress the denial message when insertion is not
    ''' permitted.
    ''' </summary>
    Private Sub iniciaGravando(ByVal abertura As Boolean)
        Try
            If inserir = False Then
                If Not abertura Then
                    MsgBox("Acesso negado!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            gravando = True
            desabilita()
            limpa()
            ' The sigla is editable only in insert mode; atualiza sends just the code and
            ' description, so a saved record's sigla is never changed.
            txtSigla.ReadOnly = False
            txtSigla.Focus()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode, reloads the list and tries to put the focus back on the row whose id
    ''' equals the code shown before the reload.
    ''' </summary>
    Private Function finalizaGravando() As Boolean
        Dim linha As Integer
        finalizaGravando = False
        Try
            gravando = False
            habilita()
            txtSigla.ReadOnly = True
            ' Captured first because seleciona calls limpa, which empties lblCodigo.
            Dim codigo As String = lblCodigo.Text
            seleciona(0)
            If Not lista() Then finalizaGravando = False : Exit Function
            '/////////////////////////////////////////////////////////
            If GridView2.RowCount Then
                ' Scans every grid row for a matching id; if none matches, the focused row stays
                ' where lista left it and that row is loaded.
                For linha = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(linha, "id") = codigo Then
                        GridView2.FocusedRowHandle = linha
                        Exit For
                    End If
                Next
                seleciona(GridView2.GetRowCellDisplayText(GridView2.FocusedRowHandle, "id"))
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when insereUnidade reports success; otherwise the function keeps its
    ''' default False and the focus goes back to the sigla.
    ''' </summary>
    Private Function novo() As Boolean
        Try
            If FuncoesDados.UsarCLS.insereUnidade(txtSigla.Text, txtDescritivo.Text, UsarCLS.TemWEB, True) Then
                novo = True
            Else
                txtSigla.Focus()
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a call of the form "Execute Unidades_Update &lt;code&gt;,&lt;description&gt;" from
    ''' lblCodigo and the description, and returns whether QueryExecuteBD succeeded.
    ''' </summary>
    Private Function atualiza() As Boolean
        Dim sql As String
        atualiza = False
        Try
            ' sql starts as Nothing, which the & operator treats as an empty string, so the first
            ' concatenation yields just the command text.
            sql = sql & "Execute Unidades_Update "
            sql = sql & Util.Numero.banco(lblCodigo.Text, False)

            sql = sql & "," + Util.Texto.banco(txtDescritivo.Text)

            If FuncoesDados.UsarCLS.QueryExecuteBD(Banco.redeServer, sql, UsarCLS.TemWEB) Then
                atualiza = True
                Exit Function
            End If

            atualiza = False
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields, runs Unidades_Seleciona for the code and copies id, unidade and descricao
    ''' into them, skipping DBNull columns; with no result rows the fields stay blank and True is
    ''' still returned.
    ''' </summary>
    Private Function seleciona(ByVal codigo As String) As Boolean
        Dim sql As String, linha As Integer = 0, dados As DataSet
        seleciona = False
        sql = ""
        Try
            Cursor.Current = Cursors.WaitCursor
            limpa()

            sql = "Execute Unidades_Seleciona "
            sql += Util.Numero.banco(codigo, False)

            dados = FuncoesDados.UsarCLS.RetornaDataSet(Banco.redeServer, sql, UsarCLS.TemWEB)

            ' Each pass reads row 0, so when several rows come back the fields show the first one.
            For linha = 0 To dados.Tables(0).Rows.Count - 1
                If Not IsDBNull(dados.Tables(0).Rows(0).Item("id")) Then
                    lblCodigo.Text = Convert.ToString(dados.Tables(0).Rows(0).Item("id"))
                End If
                If Not IsDBNull(dados.Tables(0).Rows(0).Item("unidade")) Then
                    txtSigla.Text = Convert.ToString(dados.Tables(0).Rows(0).Item("unidade"))
                End If
                If Not IsDBNull(dados.Tables(0).Rows(0).Item("descricao")) Then
                    txtDescritivo.Text = Convert.ToString(dados.Tables(0).Rows(0).Item("descricao"))
                End If
            Next
            seleciona = True
        Catch exc As Exception
            MsgBox(exc.Message)
        Finally
            ' Runs even after an error, so the wait cursor never stays on.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub limpa()
        Try
            lblCodigo.Text = ""
            txtSigla.Text = ""
            txtDescritivo.Text = ""
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Requires both sigla and description to be non-blank after trimming; the first blank one gets
    ''' the message and the focus, and False is returned.
    ''' </summary>
    Private Function valida() As Boolean
        valida = False
        Try
            If Trim(txtSigla.Text) = "" Then
                MsgBox("Sigla em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtSigla.Focus()
                Exit Function
            End If
            If Trim(txtDescritivo.Text) = "" Then
                MsgBox("Descrição em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtDescritivo.Focus()
                Exit Function
            End If
            valida = True
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

#End Region

#Region " Botões "

    ''' <summary>
    ''' The Novo action has two roles: outside insert mode it starts one; inside it, it validates,
    ''' inserts and then asks whether to continue.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If gravando = True Then
                If Not valida() Then BotaoInserir = False : Exit Function
                If Not novo() Then BotaoInserir = False : Exit Function
                Call Formulario.evento()
                '/////////////////////////////////////////////////////////
                If MsgBox("Deseja cadastrar mais fichas?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    limpa()
                    lista()
                    txtSigla.Focus()
                    Exit Function
                End If
                '/////////////////////////////////////////////////////////
                finalizaGravando()
                txtBuscaRapida.Focus()
            Else
                iniciaGravando(False)
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Drops the pending insert without saving, returns to browse mode and reloads whichever grid
    ''' row is selected, if there is one.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            gravando = False
            habilita()
            limpa()
            txtSigla.ReadOnly = True
            If GridView2.RowCount Then
                linha = GridView2.GetSelectedRows(0)
                Dim codigo As String = GridView2.GetRowCellDisplayText(linha, "id")
                seleciona(codigo)
            End If
            txtBuscaRapida.Focus()
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Checks run in order: a record must be loaded, gravar must be granted, the fields must
    ''' validate and the user must confirm; only then is atualiza run and the list reloaded.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If lblCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not gravar Then
                MsgBox("Acesso negado!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not valida() Then BotaoGravar = False : Exit Function
            If MsgBox("Gravar esta ficha?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                BotaoGravar = False
            Else
                If Not atualiza() Then BotaoGravar = False : Exit Function

                lista()
                txtBuscaRapida.Focus()
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Before deleting it requires a loaded record, excluir permission, confirmation, and usando
    ''' reporting that no product uses the sigla.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If lblCodigo.Text = "" Then
                MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If Not excluir Then
                MsgBox("Acesso negado!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If
            If MsgBox("Deseja excluir a unidade (" + txtSigla.Text + ")?", MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If

            If usando(txtSigla.Text) Then BotaoExcluir = False : Exit Function

            If Not FuncoesDados.UsarCLS.DeletaRegistro(Banco.redeServer, "Execute Unidades_Delete " & Numero.banco(lblCodigo.Text, False), UsarCLS.TemWEB) Then BotaoExcluir = False : Exit Function

            ' After the reload, linha holds the old handle, so the record that moved into the
            ' deleted one's place gets selected; with 5 rows and the row at handle 4 deleted,
            ' handle 4 yields an empty id, so the last row, handle 3, is chosen instead.
            Call lista()
            If GridView2.RowCount Then
                Dim codigo As String = GridView2.GetRowCellDisplayText(linha, "id")
                If codigo = "" Then
                    linha = GridView2.RowCount - 1
                    codigo = GridView2.GetRowCellDisplayText(linha, "id")
                    GridView2.FocusedRowHandle = linha
                End If
                seleciona(codigo)
                txtBuscaRapida.Focus()
            Else
                ' Deleting the only record leaves an empty grid, so the fields are cleared.
                limpa()
                txtBuscaRapida.Focus()
            End If

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while an insert is pending; otherwise it runs Formulario.evento and asks
    ''' for confirmation.
    ''' </summary>
    Private Sub fecha()
        Try
            If gravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            Call Formulario.evento()
            '/////////////////////////////////////////////////////////
            If MsgBox("Deseja encerrar a tela?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row unless the selected one is the last: with RowCount 5 and row 4
    ''' selected, 4 + 1 equals 5 and nothing happens.
    ''' </summary>
    Private Sub proximo()
        Dim codigo As String
        Try
            If GridView2.RowCount Then
                If GridView2.GetSelectedRows(0) + 1 <> GridView2.RowCount Then
                    linha = GridView2.GetSelectedRows(0)
                    codigo = GridView2.GetRowCellDisplayText(linha + 1, "id")
                    If codigo <> "" Then
                        seleciona(codigo)
                        GridView2.FocusedRowHandle = linha + 1
                        linha = linha + 1
                    End If
                End If
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the previous row unless row 0 is selected, loading its record before moving the
    ''' focus.
    ''' </summary>
    Private Sub anterior()
        Dim codigo As String
        Try
            If GridView2.RowCount Then
                If GridView2.GetSelectedRows(0) <> 0 Then
                    linha = GridView2.GetSelectedRows(0)
                    codigo = GridView2.GetRowCellDisplayText(linha - 1, "id")
                    seleciona(codigo)
                    GridView2.FocusedRowHandle = linha - 1
                End If
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record of the focused row; negative handles, which the grid uses for group rows
    ''' and for no focused row, are skipped.
    ''' </summary>
    Private Sub linhaGrade()
        Dim codigo As String
        Try
            linha = GridView2.FocusedRowHandle
            If linha >= 0 Then
                codigo = GridView2.GetRowCellDisplayText(linha, "id")
                seleciona(codigo)
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        fecha()
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        ' Navigation is ignored during an insert so the fields being typed are not overwritten.
        If gravando Then Exit Sub
        anterior()
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        If gravando Then Exit Sub
        proximo()
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        If e.KeyCode = Keys.Enter Then
            filtra()
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Emptying the search box first makes lista do a full load instead of reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        txtBuscaRapida.Text = ""
        If lista() Then
            txtBuscaRapida.Focus()
        Else
            MsgBox("Erro no carregamento da lista!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Sends the criterion chosen in cBoxPesquisa and the search text wrapped in percent signs, so
    ''' "kg" is sent as "%kg%"; an empty box is rejected before any query runs.
    ''' </summary>
    Private Function filtra() As Boolean
        filtra = False
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Function
            End If

            If Not FuncoesDados.GridLoadModulo(Banco.redeServer, gdvLista, "Execute Unidades_Filtra " + Util.Texto.banco(cBoxPesquisa.Text) + "," + Util.Texto.banco("%" + txtBuscaRapida.Text + "%"), UsarCLS.TemWEB) Then
                Exit Function
            End If

            If GridView2.RowCount = 0 Then
                MsgBox("Nenhum registro encontrado!", MsgBoxStyle.Information, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Function
            End If

        Catch exc As Exception
            MsgBox(exc.Message)
        End Try
    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        filtra()
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        criterio()
    End Sub

    ''' <summary>
    ''' Runs on every criterion change, so switching criteria also empties the search text; index 0
    ''' limits input to 6 characters, index 1 to 50, and other indexes keep the current settings.
    ''' </summary>
    Private Sub criterio()
        txtBuscaRapida.Text = ""
        Select Case cBoxPesquisa.SelectedIndex
            Case 0
                txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                txtBuscaRapida.MaxLength = 6
            Case 1
                txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                txtBuscaRapida.MaxLength = 50
        End Select
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        If e.KeyCode = Keys.Left Then
            txtBuscaRapida.Focus()
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Handled on KeyUp so the grid has already moved its focus when linhaGrade reads the focused
    ''' row; Enter also moves the cursor to the sigla field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        If gravando = True Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            linhaGrade()
            txtSigla.Focus()
            e.Handled = False
        Else
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                linhaGrade()
                e.Handled = False
            End If
        End If
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If gravando = True Then
            MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
        Else
            linhaGrade()
        End If
    End Sub

    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        ' Keeps every group open after the user regroups the grid.
        GridView2.ExpandAllGroups()
    End Sub

    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        BotaoInserir()
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        BotaoGravar()
    End Sub

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        BotaoExcluir()
    End Sub

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        BotaoCancela()
    End Sub

    ''' <summary>
    ''' PageDown and PageUp page through records only outside insert mode; Escape always goes to
    ''' fecha, which itself refuses while an insert is pending.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If Not gravando Then
            If e.KeyCode = Keys.PageDown Then
                proximo()
                e.Handled = False
                Exit Sub
            End If

            If e.KeyCode = Keys.PageUp Then
                anterior()
                e.Handled = False
                Exit Sub
            End If
        End If

        If e.KeyCode = Keys.Escape Then
            fecha()
            e.Handled = False
            Exit Sub
        End If
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            filtra()
            e.Handled = False
        End If
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cBoxPesquisa.SelectedIndex = 2 Then filtra()
    End Sub

    ''' <summary>
    ''' Enter in the description field finishes the current action: it saves the insert in insert
    ''' mode and otherwise saves changes to the loaded record.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescritivo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If gravando Then
                Call BotaoInserir()
                e.Handled = False
            Else
                Call BotaoGravar()
                e.Handled = False
            End If

        End If
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        txtBuscaRapida.Focus()
    End Sub

    ''' <summary>
    ''' Sets the initial focus on the first paint only: the search box when rows exist, the sigla
    ''' field when the table is empty and insert mode has started.
    ''' </summary>
    Private Sub FRM_Cadastro_CST_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If abriu Then
                If GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtSigla.Focus()
                End If
            End If
        Finally
            ' Cleared in Finally so that later repaints never move the focus, even if the focus
            ' calls throw.
            abriu = False
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the stored procedure reports the sigla in use by a product, or when the
    ''' check fails, so a unit is not deleted unchecked.
    ''' </summary>
    Private Function usando(ByVal sigla As String) As Boolean
        ' When the check reports no use, the function falls through to its default False and the
        ' deletion proceeds.
        Try
            If FuncoesDados.UsarCLS.CampoOptional(Banco.redeServer, "Execute Unidades_Usando " & Util.Texto.banco(sigla), UsarCLS.TemWEB, False, "unidade") Then
                MsgBox("Esta unidade não pode ser excluída porque está sendo usada no cadastro de produtos!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Return True
            End If
        Catch exc As Exception
            MsgBox(exc.Message)
            Return True
        End Try
    End Function

#End Region

End Class
