' Maintains the table that links each terminal and production point to a stock location for the
' configured store, through a DevExpress form with a grid of records and an edit panel. Every
' database operation is a stored-procedure call built as text and run through the shared data
' helpers, with `TemWEB` choosing between loading the grid locally and leaving it empty. The form
' switches between browse mode and insert mode through `VariavelGravacao`. `IniciaGravacao` and
' `FinalizaGravacao` flip that flag together with the toolbar layout. Navigation, grid clicks and
' closing are blocked while it is set. The field `Row` carries the last grid row handle between
' loading, navigation, cancel and delete so the selection can be restored after the grid is
' refilled.
Imports DevExpress.Utils
Imports FuncoesDados.ConexaoFuncoesDados
Imports FuncoesDados.UsarCLS
Public Class FRM_Cadastro_Estoque_Terminais
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission flags read as they stand: `Inserir` gates entering insert mode, `Gravar` gates
    ''' updates and `Excluir` gates deletes; the form only reads them.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new record is being typed in; browse actions such as navigation, grid selection
    ''' and closing check it and do nothing while it is set.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Last grid row handle used by selection; `ModoCarregamentoGrade` refocuses it after a reload
    ''' and `BotaoExcluir` reuses it to land near the deleted row.
    ''' </summary>
    Dim Row As Double
    Dim CodigoNovo As String
    Private GUID As String

    ''' <summary>
    ''' One-shot flag so the first `Paint` event alone decides where the initial focus goes.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub FRM_Cadastro_Fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failed `PageLoad` closes the form, so a store with no stock list or a failed grid
            ' load never shows a half-filled screen.
            If Not PageLoad() Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

#Region " PageLoad "
    ''' <summary>
    ''' Returns True only when the stock combo loads and, outside web mode, the grid loads too; on
    ''' web mode it stops before selecting any record, leaving the edit panel cleared.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False

        RotinaErro = "PageLoad1"
        Try
            'Programa e form
            FormularioProgramaErro = "Cadastro Estoque x Terminais"
            ExeProgramaErro = "SelleRio Principal"

            ' Clearing before the combo fill keeps any leftovers from the designer out of the edit
            ' fields.
            LimpaCampos()

            VariavelGravacao = False

            ' If the stock list can't be filled, the form closes.
            If Not PreencheComboBox(cbEstoque, "SELECT [Código Estoque], [Nome Estoque] FROM [Estoque Cadastro] WHERE Loja = " & ConfigLoja, "Nome Estoque", "Código Estoque") Then
                PageLoad = False
                Exit Function
            End If

            ' Index 0 is the numeric search criterion, so the quick search starts in number mode
            ' through `SelecionaCriterio`.
            cBoxPesquisa.SelectedIndex = 0
            If cbEstoque.Items.Count > 0 Then cbEstoque.SelectedIndex = 0

            If TemWEB Then
                PageLoad = True
                Exit Function
            Else
                ' The restore button, which reloads the full grid, is offered only when the grid
                ' is loaded locally.
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then PageLoad = False : Exit Function
            End If

            ' Shows the record in the first selected grid row so the edit panel matches the grid
            ' on opening.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Contador"), False)
            End If

            If GridView2.DataRowCount = 0 Then
                ' An empty table opens straight into insert mode; passing True suppresses the
                ' access-denied message for users without `Inserir`.
                IniciaGravacao(True)
            End If

            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region " ModoCarregamentoGrade "
    ''' <summary>
    ''' Refreshes the grid. When quick-search text is present it re-runs the filter instead of the
    ''' full load, so a refresh after saving or deleting keeps the user's filtered view.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False

        RotinaErro = "ModoCarregamentoGrade1"
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            ' The full load calls `Estoque_Terminais_Carrega_Grade` for the configured store only.
            If Not CarregaGridTotalLocal(ConexaoDados, GridControl2, "Execute Estoque_Terminais_Carrega_Grade " & Formata_Numerico_Dados(ConfigLoja), TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ' Success is set before the empty-grid check, so an empty result still counts as a
            ' good load, and focus moves to the search box.
            ModoCarregamentoGrade = True

            If GridView2.RowCount = 0 Then txtBuscaRapida.Focus() : Exit Function

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' Reapplies the stored row handle after any load; a handle past the new row count may
        ' raise, and that is ignored so the load result stands.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function
#End Region

#Region " LimpaCampos "
    ''' <summary>
    ''' Resets every edit field; both combos go to their first item. An exception, for example on an
    ''' empty combo, is swallowed and skips the remaining lines.
    ''' </summary>
    Private Sub LimpaCampos()
        Try

            txtContador.Text = ""
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtTerminal.Text = ""
            cbPontoProducao.SelectedIndex = 0
            cbEstoque.SelectedIndex = 0

        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Controle da Gravação e Leitura "
    ''' <summary>
    ''' Insert-mode toolbar: the New button becomes the save-new action, Cancel gets F4, and Save
    ''' and Delete are disabled so an existing record can't be changed mid-insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Browse-mode toolbar, the reverse of `DesabilitaBotoesToolBar`: Save on F5, Delete on F6, and
    ''' Cancel disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        RotinaErro = "HabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enters insert mode only when `Inserir` allows it; `Load` True means the call comes from
    ''' opening the form, where the denial stays silent.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Not Load Then MontaMsgBox("Acesso negado!", 3, paf_nome)
                Exit Sub
            End If

            ' The flag is set before the fields are cleared, so the browse handlers already ignore
            ' input while the blank form is shown.
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()

            txtTerminal.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode after a save and shows a record chosen by the server: `SelecionaRegistro`
    ''' gets an empty Contador with `Maximo` True, and the grid is then focused on the row whose
    ''' Contador matches what that call put in `txtContador`.
    ''' </summary>
    Private Sub FinalizaGravacao()

        RotinaErro = "FinalizaGravacao1"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            SelecionaRegistro("", True)

            If TemWEB Then
                ' On web mode the grid is emptied rather than reloaded, and the method returns
                ' before refocusing the search box.
                GridControl2.DataSource = Nothing
                Exit Sub
            Else
                If Not ModoCarregamentoGrade() Then Exit Sub
                If GridView2.RowCount <> 0 Then
                    Dim i As Integer
                    ' Linear scan comparing display text. For example, if the selected record's
                    ' Contador is 12 and it sits in grid row 3, focus moves to row 3; if no row
                    ' matches, focus stays where the reload left it.
                    For i = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Contador") = txtContador.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region " Querys "
    ''' <summary>
    ''' Builds `Estoque_Terminais_Inserir` with the parameters in a fixed order: timestamp, user,
    ''' terminal, production point, stock code, store. The order must match the procedure's
    ''' signature.
    ''' </summary>
    Private Function InserirRegistro() As Boolean

        InserirRegistro = False

        RotinaErro = "InserirRegistro"

        Try
            Dim TextSQL As String

            TextSQL = "Execute Estoque_Terminais_Inserir "
            TextSQL = TextSQL & Formata_DataHora_Dados_ST(Now)
            TextSQL = TextSQL & "," & Formata_Texto_Dados(ConfigUsuarioNome)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(txtTerminal.Text)
            TextSQL = TextSQL & "," & Formata_Texto_Dados(cbPontoProducao.Text)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(cbEstoque.SelectedValue)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(ConfigLoja)

            ' The duplicate check runs before the insert is executed; on a refusal the function
            ' returns False with focus on the terminal field, and the built text is discarded.
            If Not VerificaRepetido(txtTerminal.Text, cbPontoProducao.Text, ConfigLoja) Then txtTerminal.Focus() : Exit Function

            If Not InserirAtualizaRegistro(ConexaoDados, TextSQL, TemWEB) Then InserirRegistro = False : Exit Function

            InserirRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same field set as the insert but keyed by the record's Contador and store first, then
    ''' timestamp, user, terminal, production point and stock code.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean

        UpdateRegistro = False

        RotinaErro = "UpdateRegistro"
        Try
            Dim TextSQL As String

            TextSQL = "Execute Estoque_Terminais_Update "
            TextSQL = TextSQL & Formata_Numerico_Dados(txtContador.Text)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(ConfigLoja)
            TextSQL = TextSQL & "," & Formata_DataHora_Dados_ST(Now)
            TextSQL = TextSQL & "," & Formata_Texto_Dados(ConfigUsuarioNome)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(txtTerminal.Text)
            TextSQL = TextSQL & "," & Formata_Texto_Dados(cbPontoProducao.Text)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(cbEstoque.SelectedValue)

            ' The same duplicate check as insert; inside it the record's own Contador is excluded,
            ' so saving a record unchanged is not rejected as a repeat of itself.
            If Not VerificaRepetido(txtTerminal.Text, cbPontoProducao.Text, ConfigLoja) Then txtTerminal.Focus() : Exit Function

            If Not InserirAtualizaRegistro(ConexaoFuncoesDados, TextSQL, TemWEB) Then UpdateRegistro = False : Exit Function

            UpdateRegistro = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads one record into the edit panel through `Estoque_Terminais_Seleciona_Registro`. The
    ''' fields are cleared first, so an empty result leaves a blank panel while the function still
    ''' returns True. The wait cursor is restored in `Finally` on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Contador As String, ByVal Maximo As Boolean) As Boolean
        SelecionaRegistro = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim DSIncluir As DataSet
            Dim i As Integer
            Dim TextSQL As String

            Try
                LimpaCampos()
                RotinaErro = "SelecionaRegistro"

                TextSQL = "Execute Estoque_Terminais_Seleciona_Registro "
                TextSQL = TextSQL & Formata_Numerico_Dados(Contador)
                TextSQL = TextSQL & "," & Formata_Numerico_Dados(ConfigLoja)
                TextSQL = TextSQL & "," & Formata_Booelano_Dados(Maximo)

                ' Each field is taken from the first returned row and skipped when it is `DBNull`,
                ' keeping the cleared value.
                DSIncluir = RetornaDataSet(ConexaoFuncoesDados, TextSQL, TemWEB)
                With DSIncluir
                    For i = 0 To .Tables(0).Rows.Count - 1
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Contador")) Then
                            txtContador.Text = Convert.ToString(.Tables(0).Rows(0).Item("Contador"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Operador")) Then
                            txtOperador.Text = Convert.ToString(.Tables(0).Rows(0).Item("Operador"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Data Atualização")) Then
                            ' A stored `01/01/1900` is shown as an empty date; any other value is
                            ' converted and shown in short date form, cut to at most 11
                            ' characters.
                            If .Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                                txtDataAtualizacao.Text = ""
                            Else
                                txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                            End If
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Terminal")) Then
                            txtTerminal.Text = Convert.ToString(.Tables(0).Rows(0).Item("Terminal"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Local Produção")) Then
                            cbPontoProducao.Text = Convert.ToString(.Tables(0).Rows(0).Item("Local Produção"))
                        End If
                        If Not IsDBNull(.Tables(0).Rows(0).Item("Nome Estoque")) Then
                            ' The stock combo is set by its display name, not by its code, so it
                            ' depends on the name matching an item loaded in `PageLoad`.
                            cbEstoque.Text = Convert.ToString(.Tables(0).Rows(0).Item("Nome Estoque"))
                        End If
                    Next
                End With
                SelecionaRegistro = True
            Catch ex As Exception
                MontaMsgErro(ex.Message, True)
                MontaInsertErro(ex.Message)
            End Try
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function

#End Region

#Region " Procedures Dos Botões "
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two-phase button: in browse mode the first click only enters insert mode. In insert mode the
    ''' click validates and inserts, then either stays in insert mode for another entry or calls
    ''' `FinalizaGravacao`.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        RotinaErro = "BotaoInserir1"
        Try

            If VariavelGravacao Then

                If Not VerificaCamposObrigatorio() Then BotaoInserir = False : Exit Function

                If Not InserirRegistro() Then BotaoInserir = False : Exit Function
                ' Processes pending window messages before the question box opens.
                Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, paf_nome) = vbYes Then
                    ' Choosing to add more keeps `VariavelGravacao` True, so the toolbar stays in
                    ' insert layout; the grid is refreshed locally or emptied on web mode.
                    LimpaCampos()
                    If Not TemWEB Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtTerminal.Focus()
                    BotaoInserir = True
                    Exit Function
                End If

                FinalizaGravacao()

                BotaoInserir = True

            Else
                IniciaGravacao(False)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Checks the three required fields in screen order and focuses the first empty one, so the
    ''' user fixes them one at a time.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        RotinaErro = "VerificaCamposObrigatorio1"
        Try

            If txtTerminal.Text = "" Then MontaMsgBox("Formato inválido: Terminal em branco!", 2, paf_nome) : txtTerminal.Focus() : Exit Function
            If cbPontoProducao.Text = "" Then MontaMsgBox("Formato inválido: Ponto produção em branco!", 2, paf_nome) : cbPontoProducao.Focus() : Exit Function
            If cbEstoque.Text = "" Then MontaMsgBox("Formato inválido: Estoque em branco!", 2, paf_nome) : cbEstoque.Focus() : Exit Function

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Discards the insert in progress and shows again the record in the grid's selected row; with
    ''' an empty grid the panel stays cleared.
    ''' </summary>
    Private Sub BotaoCancela()

        RotinaErro = "BotaoCancela1"
        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()
            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Contador As Object
                Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                SelecionaRegistro(Contador, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Guards run in a fixed order: a loaded record, then the `Gravar` permission, then required
    ''' fields, then confirmation. Only after all of them is the update sent.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        RotinaErro = "BotaoGravar1"
        Try

            If txtContador.Text = "" Then MontaMsgBox("Selecione algum registro!", 2, paf_nome) : Exit Function
            If Gravar = False Then MontaMsgBox("Acesso negado!", 3, paf_nome) : Exit Function

            If Not VerificaCamposObrigatorio() Then BotaoGravar = False : Exit Function

            If MontaMsgBox("Gravar esta ficha?", 4, paf_nome) = vbNo Then BotaoGravar = False : Exit Function

            If Not UpdateRegistro() Then BotaoGravar = False : Exit Function

            If Not TemWEB Then
                ' Outside web mode the saved record is re-read from the database and the grid is
                ' refreshed, so both show the stored values.
                SelecionaRegistro(txtContador.Text, False)
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            BotaoGravar = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the loaded record by Contador and store, then tries to show the record now at the
    ''' old grid position.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False

        RotinaErro = "BotaoExcluir1"
        Try
            Dim TextSQL As String

            If txtContador.Text = "" Then MontaMsgBox("Nenhum registro selecionado!", 2, paf_nome) : Exit Function
            If Excluir = False Then MontaMsgBox("Acesso negado!", 3, paf_nome) : Exit Function

            ' Message type 5 is used here, where other confirmations use 4; the result is compared
            ' only with `vbNo`.
            If MontaMsgBox("Excluir registro?", 5, paf_nome) = vbNo Then BotaoExcluir = False : Exit Function

            TextSQL = ""
            TextSQL = TextSQL & "Execute Estoque_Terminais_Delete "
            TextSQL = TextSQL & Formata_Numerico_Dados(txtContador.Text)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(ConfigLoja)

            If Not InserirAtualizaRegistro(ConexaoDados, TextSQL, TemWEB) Then BotaoExcluir = False : Exit Function

            If Not TemWEB Then
                If Not ModoCarregamentoGrade() Then BotaoExcluir = False : Exit Function
                If GridView2.RowCount <> 0 Then
                    Dim Contador As Object
                    Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                    ' When the old row handle no longer yields a Contador, the last row is used
                    ' instead. For example, deleting the last of 5 rows leaves 4 rows, handle 4
                    ' gives an empty text, and `Row` becomes 3.
                    If Contador = "" Then
                        Row = GridView2.RowCount - 1
                        Contador = GridView2.GetRowCellDisplayText(Row, "Contador")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Contador, False)
                Else
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If

            txtBuscaRapida.Focus()
            BotaoExcluir = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing is refused while an insert is in progress, and otherwise asks for confirmation.
    ''' </summary>
    Private Sub FechaTela()

        RotinaErro = "FechaTela"
        Try

            If Not VariavelGravacao Then

                If MontaMsgBox("Deseja encerrar a tela?", 4, paf_nome) = vbYes Then Me.Close()

            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub
#End Region

#Region " Botões De Navegação "
    ''' <summary>
    ''' Navigation buttons do nothing in insert mode, so the blank insert form can't be overwritten
    ''' by a loaded record.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If Not VariavelGravacao Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If Not VariavelGravacao Then
                ProximoRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region " Filtros "
    ''' <summary>
    ''' Enter in the quick-search box runs the same filter as the Filter button.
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
    ''' Clears the search text first, so `ModoCarregamentoGrade` takes the full-load path instead of
    ''' re-running the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        RotinaErro = "btRestaurar_Click"
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Criterion index 0 calls the numeric filter procedure with the value as a number. Any other
    ''' index calls the text procedure with the value wrapped in `%`, for example `abc` becomes
    ''' `%abc%`. The criterion's display text is passed as the first argument in both cases.
    ''' </summary>
    Private Sub FiltraGrade()

        RotinaErro = "FiltraGrade1"
        Try

            If txtBuscaRapida.Text = "" Then MontaMsgBox("Use algum critério!", 2, paf_nome) : txtBuscaRapida.Focus() : Exit Sub

            Dim TextSQL As String

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    TextSQL = "Execute Estoque_Terminais_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(ConfigLoja)
                Case Else
                    TextSQL = "Execute Estoque_Terminais_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(ConfigLoja)
            End Select

            If Not CarregaGridTotalLocal(ConexaoDados, GridControl2, TextSQL, TemWEB) Then MontaMsgBox("Erro ao carregar os dados da lista!", 2, paf_nome) : Exit Sub
            ' An empty result still replaces the grid contents; the user gets a notice, and focus
            ' goes back to the search box.
            If GridView2.RowCount = 0 Then MontaMsgBox("Nenhum registro encontrado!", 1, paf_nome) : txtBuscaRapida.Focus() : Exit Sub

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
            SelecionaCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and matches the input mode to the criterion: numeric mode limits
    ''' input to two characters (at most 99), text mode allows up to 50.
    ''' </summary>
    Private Sub SelecionaCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    'número
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Numero
                    txtBuscaRapida.MaxLength = 2
                Case Else
                    'texto
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Normal
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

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
#End Region

#Region " Seleção e navegação do Grid "
    ''' <summary>
    ''' Moves one row down. It stops on an empty grid, on the last row (with 10 rows and row 9
    ''' selected, 9+1=10 exits), or when the next row has no Contador. The record is loaded before
    ''' the focus moves.
    ''' </summary>
    Private Sub ProximoRegistro()
        RotinaErro = "ProximoRegistro1"
        Try
            Dim Contador As String

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows(0)
            Contador = GridView2.GetRowCellDisplayText(Row + 1, "Contador")
            If Contador = "" Then Exit Sub

            SelecionaRegistro(Contador, False)
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one row up, stopping on an empty grid or at row 0; loads the record of the row above
    ''' and then focuses it.
    ''' </summary>
    Private Sub AnteriorRegistro()
        RotinaErro = "AnteriorRegistro1"
        Try
            Dim Contador As Object

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)
            Contador = GridView2.GetRowCellDisplayText(Row - 1, "Contador")
            SelecionaRegistro(Contador, False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record of the focused row; negative handles, such as group or new-item rows, are
    ''' ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        RotinaErro = "SelecionaLinhaGrid1"
        Try

            Dim Contador As String
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            Contador = GridView2.GetRowCellDisplayText(Row, "Contador")

            SelecionaRegistro(Contador, False)

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

    Private Sub GridControl2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If Not VariavelGravacao Then
                SelecionaLinhaGrid()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On key release the grid has already moved its focus. Enter loads the row and jumps to the
    ''' terminal field. Outside web mode, arrow and page keys also load the row reached, so the
    ''' panel follows the cursor.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If Not VariavelGravacao Then

                If TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then SelecionaLinhaGrid() : txtTerminal.Focus() : e.Handled = False
                Else
                    If e.KeyCode = Keys.Enter Then SelecionaLinhaGrid() : txtTerminal.Focus() : e.Handled = False : Exit Sub
                    If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then SelecionaLinhaGrid() : e.Handled = False
                End If

                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: PageDown and PageUp navigate and Escape asks to close, all ignored
    ''' during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If Not VariavelGravacao Then

                'Próximo registro
                If e.KeyCode = Keys.PageDown Then ProximoRegistro() : e.Handled = False : Exit Sub
                'Registro anterior
                If e.KeyCode = Keys.PageUp Then AnteriorRegistro() : e.Handled = False : Exit Sub

            End If

            'Fecha form
            If e.KeyCode = Keys.Escape And Not VariavelGravacao Then FechaTela() : e.Handled = False : Exit Sub

        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Turns Enter into Tab so the focus moves to the next control, and marks the key handled so
    ''' the carriage return is not processed further.
    ''' </summary>
    Private Sub chkMalaDireta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If e.KeyChar = ControlChars.Cr Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter submits the form in whichever mode is active: insert while `VariavelGravacao` is set,
    ''' otherwise update.
    ''' </summary>
    Private Sub chkContaCaixa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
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

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs its logic only on the first paint. Focus goes to the search box on web mode or when the
    ''' grid has rows, otherwise to the terminal field, where `PageLoad` has already started an
    ''' insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Financeiras_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then

                If TemWEB Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtTerminal.Focus()
                End If
            End If

            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

#Region " VerificaRepetido "
    ''' <summary>
    ''' Returns True when no other record holds the same terminal and production point in the store.
    ''' Both insert and update depend on this check before writing.
    ''' </summary>
    Private Function VerificaRepetido(ByVal Terminal As String, ByVal PontoProducao As String, ByVal Loja As String) As Boolean
        VerificaRepetido = False

        RotinaErro = "VerificaRepetido"
        Try
            Dim TextSQL As String

            TextSQL = "Execute Estoque_Terminais_Verifica_Repetido "
            TextSQL = TextSQL & Formata_Numerico_Dados(Terminal)
            TextSQL = TextSQL & "," & Formata_Texto_Dados(PontoProducao)
            TextSQL = TextSQL & "," & Formata_Numerico_Dados(Loja)

            ' A failed lookup returns False, so the calling insert or update stops without a
            ' message from this function.
            If Not ProcuraCampoBD("Contador", "", ConexaoDados, TextSQL, TemWEB) Then VerificaRepetido = False : Exit Function

            ' Retorno1 is read as the Contador found. Any value above zero other than the record's
            ' own Contador means the pair already exists, and the write is refused.
            If CDblMister(Retorno1) > 0 And CDblMister(Retorno1) <> CDblMister(txtContador.Text) Then
                ' For example, when editing record 7, a found Contador of 7 passes, while a found
                ' 9 shows this message and returns False.
                MontaMsgBox("Terminal " & Terminal & " com ponto de produção " & PontoProducao & " já cadastrado!", 2, paf_nome) : Exit Function
            End If

            VerificaRepetido = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Enter moves on to the next field instead of being handled by the combo.
    ''' </summary>
    Private Sub cbPontoProducao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPontoProducao.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The stock combo is the last field, so Enter there submits: insert mode calls `BotaoInserir`,
    ''' browse mode calls `BotaoGravar`.
    ''' </summary>
    Private Sub cbEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbEstoque.KeyDown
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

End Class
