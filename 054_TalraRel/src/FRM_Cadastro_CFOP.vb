' Maintains CFOP records through a single form: a grid lists the records, the edit fields show the
' selected one, and the toolbar, keyboard and grid events insert, update, delete or move between
' them. Each database action is an "Execute CFOP_..." command string built from the fields and run
' through shared helpers, with Config.TemWEB passed along. When Config.TemWEB is True the grid is
' never loaded and is cleared after each change. VariavelGravacao marks insert mode and Row holds
' the current grid row; both are shared across almost every method. The caller must set the
' Inserir, Gravar and Excluir flags before the form loads, because PageLoad may already start an
' insertion.
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Controles

Public Class FRM_Cadastro_CFOP

    ''' <summary>
    ''' Permission flags, all False by default. IniciaGravacao checks Inserir, BotaoGravar checks
    ''' Gravar and BotaoExcluir checks Excluir, and each shows "Acesso negado!" when its flag is
    ''' off.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True from IniciaGravacao until FinalizaGravacao or BotaoCancela. While it is set, grid
    ''' clicks and navigation are blocked, closing is refused, and Enter in the name field inserts
    ''' instead of updating.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle kept as a Double and passed through CInt at each use. Navigation, delete and
    ''' FinalizaGravacao update it, and ModoCarregamentoGrade refocuses it after a reload.
    ''' </summary>
    Dim Row As Double
    Dim GUID As String
    ''' <summary>
    ''' Lets only the first Paint event choose the initial focus.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' The skin assembly is registered before PageLoad runs. PageLoad catches its own errors and
    ''' then returns False, so a load failure closes the form.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.FcamaraMisterChefSkindefault).Assembly)
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Cadastro de CFOP"
            ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            VariavelGravacao = False
            ' Index 1 is the "contains" search in FiltraGrade. Changing the index also fires
            ' cBoxPesquisa_SelectedIndexChanged, which clears the search box.
            cBoxPesquisa.SelectedIndex = 1
            ' The purpose combo is filled in both modes, so a record saved in web mode keeps its
            ' purpose. Only in local mode is the grid loaded and the first record shown.
            PreencheComboFinalidadeNFe()
            If Config.TemWEB = False Then


                ' The restore button is shown only when a grid exists to reload.
                btRestaurar.Visible = True
                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If

                ' The empty Then branch leaves the fields blank when there are no rows. Otherwise
                ' the first selected row's code is loaded into the fields.
                If GridView2.RowCount = 0 Then
                Else
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row), "Código CFOP"), False)
                End If
                ' With no records the form goes straight into insert mode. Load = True keeps
                ' IniciaGravacao silent when Inserir is False.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If

            End If
            PageLoad = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refreshes the grid. A non-empty search box means FiltraGrade runs again instead of a full
    ''' load, so the user's filter survives saves and deletes. FiltraGrade reports its own failures
    ''' by message, so that path returns True.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute CFOP_Carrega_Grade", Config.TemWEB) = False Then
                ModoCarregamentoGrade = False
                Exit Function
            Else
                ModoCarregamentoGrade = True
                ' An empty result still counts as success, but focus goes to the search box and
                ' the row refocus below is skipped.
                If GridView2.RowCount = 0 Then
                    txtBuscaRapida.Focus()
                    Exit Function
                Else
                    GridControl2.Visible = True
                    GridControl2.Focus()
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
        ' Puts focus back on the saved row. Any error here, such as a saved handle beyond the new
        ' row count, is ignored.
        Try
            GridView2.FocusedRowHandle = CInt(Row)
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Switches the toolbar to insert mode. "Novo" now saves the new record, Cancel gets F4, and
    ''' Gravar and Excluir lose their shortcuts as well as being disabled, so F5 and F6 cannot
    ''' update or delete mid-insert. HabilitaBotoesToolBar reverses each of these settings.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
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
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Enters insert mode only when Inserir is set. Load = True means it was called from PageLoad,
    ''' so the denial is silent there.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Inserir = False Then
                If Not Load Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            ' The code field is editable only while inserting. Outside insert mode it identifies
            ' the record that update and delete act on.
            txtCodigo.ReadOnly = False
            txtCodigo.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode after a successful insert. txtCodigo still holds the saved code, so
    ''' SelecionaRegistro reloads that record from the database. In local mode the refreshed grid is
    ''' scanned row by row for the same code, and both Row and focus move to it. If the code is not
    ''' in the grid, for example because a filter hides it, Row keeps its old value.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            txtCodigo.ReadOnly = True
            SelecionaRegistro(txtCodigo.Text, True)
            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                If Not ModoCarregamentoGrade() Then
                    FinalizaGravacao = False
                    Exit Function
                End If
                If GridView2.RowCount <> 0 Then
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código CFOP") = txtCodigo.Text Then
                            Row = i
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
    ''' Builds the insert command. Its arguments are code, name, current timestamp, user name and
    ''' NFe purpose value, and they must stay in the order the procedure expects. A duplicate code,
    ''' found by running the select procedure through VerificaCodigoRepetido, stops the insert
    ''' before anything is written.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            ' The string starts as Nothing, and VB string concatenation treats Nothing as empty,
            ' so += works from the first line.
            Dim ExecutaInsert As String
            ExecutaInsert += "Execute CFOP_Inserir_Registro "
            ExecutaInsert += Formata_Texto_Dados(txtCodigo.Text)
            ExecutaInsert += "," & Formata_Texto_Dados(txtNome.Text)

            ExecutaInsert += "," & Formata_DataHora_Dados_ST(Now(), "-")
            ExecutaInsert += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            ' SelectedValue is the valor field of the bound option, 1 or 4.
            ExecutaInsert += "," & Formata_Numerico_Dados(cBoxFinalidadeNFe.SelectedValue)

            ' On a duplicate, the code field goes to LimpaeFoco and False is returned, so
            ' BotaoInserir stays in insert mode for a new code.
            If ComCLS.VerificaCodigoRepetido(Config.ConexaoDados, "Código CFOP", "Execute CFOP_Seleciona_Registro " & Formata_Texto_Dados(txtCodigo.Text)) = True Then
                LimpaeFoco(txtCodigo, False)
                Exit Function
            End If
            If InserirAtualizaRegistro(Config.ConexaoDados, ExecutaInsert, Config.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If
            InserirRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same argument order as InserirRegistro. No duplicate check is needed because the
    ''' code field is read-only outside insert mode and names the existing record.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim ExecutaUpdate As String
            ExecutaUpdate += "Execute CFOP_Update_Registro "
            ExecutaUpdate += Formata_Texto_Dados(txtCodigo.Text)
            ExecutaUpdate += "," & Formata_Texto_Dados(txtNome.Text)

            ExecutaUpdate += "," & Formata_DataHora_Dados_ST(Now(), "-")
            ExecutaUpdate += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            ExecutaUpdate += "," & Formata_Numerico_Dados(cBoxFinalidadeNFe.SelectedValue)

            If InserirAtualizaRegistro(Config.ConexaoDados, ExecutaUpdate, Config.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            End If
            UpdateRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the fields, then fills them from the rows returned for the given code. Fields are
    ''' copied only when not DBNull. If no row comes back, the fields stay blank and the function
    ''' still returns True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' The wait cursor is restored in Finally, so an exception cannot leave it on screen.
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
        Dim x As Integer
        Dim Row As DataSet
        Dim Executa As String
            LimpaCampos()
            Executa = "Execute CFOP_Seleciona_Registro " & Formata_Texto_Dados(Codigo)
            Row = ComCLS.RetornaDataSet(Config.ConexaoDados, Executa, Config.TemWEB, True)
            For x = 0 To Row.Tables(0).Rows.Count - 1
                If Not IsDBNull(Row.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = Convert.ToString(Row.Tables(0).Rows(0)("Operador"))
                End If
                If Not IsDBNull(Row.Tables(0).Rows(0)("Data Atualização")) Then
                    ' An update date equal to 01/01/1900 is shown as blank. Any other date is
                    ' formatted with ToShortDateString in the current culture, then cut to at most
                    ' 11 characters and trimmed.
                    If Row.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Row.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(Row.Tables(0).Rows(0)("Código CFOP")) Then
                    txtCodigo.Text = Convert.ToString(Row.Tables(0).Rows(0)("Código CFOP"))
                End If
                If Not IsDBNull(Row.Tables(0).Rows(0)("Nome CFOP")) Then
                    txtNome.Text = Convert.ToString(Row.Tables(0).Rows(0)("Nome CFOP"))
                End If
                If Not IsDBNull(Row.Tables(0).Rows(0)("FinalidadeNFe")) Then
                    ' The Int32 matches the Integer valor members that the combo is bound to.
                    cBoxFinalidadeNFe.SelectedValue = Convert.ToInt32(Row.Tables(0).Rows(0)("FinalidadeNFe"))
                End If
            Next
            SelecionaRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Blanks every field and resets the purpose combo to its first option, "1-NFe Normal". Errors
    ''' are swallowed, including the one from index 0 on a combo with no items yet, as in the
    ''' PageLoad call made before PreencheComboFinalidadeNFe.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtNome.Text = ""
            cBoxFinalidadeNFe.SelectedIndex = 0

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Code is checked before name. A value of only spaces counts as blank because of Trim, and the
    ''' first failing field gets focus.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If Trim(txtCodigo.Text) = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCodigo.Focus()
                Exit Function
            End If
            If Trim(txtNome.Text) = "" Then
                MsgBox("Formato inválido: Nome em branco!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNome.Focus()
                Exit Function
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Works in two phases. Outside insert mode it starts an insertion. In insert mode it validates
    ''' and inserts, then asks whether to add more: Yes clears the fields and stays in insert mode,
    ''' No ends it through FinalizaGravacao.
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
                ' DoEvents lets the form repaint before the modal question appears.
                Application.DoEvents()
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    ' Insert mode stays on, so the code field remains editable for the next
                    ' record.
                    LimpaCampos()
                    If Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCodigo.Focus()
                Else
                    ' The fields are not cleared on this branch, so FinalizaGravacao can still
                    ' read the saved code from txtCodigo.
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
    ''' Drops insert mode without saving. It restores the toolbar and read-only code field, then
    ''' reloads whichever record is selected in the grid, if the grid has rows.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            txtCodigo.ReadOnly = True
            If GridView2.RowCount = 0 Then
            Else
                Row = GridView2.GetSelectedRows(0)
                Dim Cod As Object
                Cod = GridView2.GetRowCellDisplayText(CInt(Row), "Código CFOP")
                SelecionaRegistro(Cod, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in this order: a record must be shown, Gravar must be set, required fields must
    ''' be filled, and the user must confirm. Only then is the update sent. Afterwards local mode
    ''' refreshes the grid and web mode clears the fields and grid.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtCodigo.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If
            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If
            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = MsgBoxResult.No Then
                BotaoGravar = False
                Exit Function
            End If
            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If
            If Config.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the shown record after the permission and confirmation checks. In local mode it
    ''' reloads the grid and shows the record now at the saved Row. If that row no longer exists,
    ''' its display text is empty and the last row is used instead. Example: with 5 rows, deleting
    ''' index 4 leaves 4 rows, so index 4 reads "" and Row becomes 3. Deleting index 2 instead shows
    ''' the record that moved up into index 2.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If txtCodigo.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If
            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If
            If MontaMsgBox("Deseja excluir o CFOP: " & txtCodigo.Text & "?", 4, Config.paf_nome) = MsgBoxResult.No Then
                BotaoExcluir = False
                Exit Function
            End If
            Dim ExecutaDelete As String
            ExecutaDelete = ("Execute CFOP_Deleta_Registro " & Formata_Texto_Dados(txtCodigo.Text))
            If ComCLS.DeletaRegistro(Config.ConexaoDados, ExecutaDelete, Config.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If
            If Config.TemWEB = False Then
                ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    Dim Cod As Object
                    Cod = GridView2.GetRowCellDisplayText(CInt(Row), "Código CFOP")
                    If Cod = "" Then
                        Row = GridView2.RowCount - 1
                        Cod = GridView2.GetRowCellDisplayText(CInt(Row), "Código CFOP")
                        GridView2.FocusedRowHandle = CInt(Row)
                    End If
                    SelecionaRegistro(Cod, False)
                Else
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Closing asks for confirmation and is refused while an insertion is open.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the next grid row. It stops at the last row: with 5 rows and index 4 selected, 4 +
    ''' 1 = 5 equals RowCount, so it exits. The record is loaded before focus moves, and Row keeps
    ''' the index from before the move.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows(0)
            Dim CFOP As String
            CFOP = GridView2.GetRowCellDisplayText(CInt(Row + 1), "Código CFOP")
            If CFOP = "" Then
                Exit Sub
            End If
            SelecionaRegistro(CFOP, False)
            GridView2.FocusedRowHandle = CInt(Row + 1)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors ProximoRegistro and stops at index 0.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(CInt(Row - 1), "Código CFOP"), False)
            GridView2.FocusedRowHandle = CInt(Row - 1)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record of the focused row. Negative handles, such as DevExpress group rows, are
    ''' skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If
            Dim Cod As String
            Cod = GridView2.GetRowCellDisplayText(CInt(Row), "Código CFOP")
            SelecionaRegistro(Cod, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Binds two anonymous objects whose valor values are 1 and 4, and each description starts with
    ''' its value. ValueMember and DisplayMember name the anonymous-type properties, so renaming
    ''' them breaks the binding.
    ''' </summary>
    Private Sub PreencheComboFinalidadeNFe()
        Dim opcoes As Object = {
            New With {.valor = 1, .descricao = "1-NFe Normal"},
            New With {.valor = 4, .descricao = "4-NFe Devolução/Retorno"}
        }

        cBoxFinalidadeNFe.DataSource = opcoes
        cBoxFinalidadeNFe.ValueMember = "valor"
        cBoxFinalidadeNFe.DisplayMember = "descricao"
    End Sub
    ''' <summary>
    ''' Enter in the search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the search text first makes ModoCarregamentoGrade take the full-load path rather
    ''' than re-filtering.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            Else
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Sends the criterion's display text and the search value to the filter procedure. Index 0
    ''' passes the value as typed, and index 1 wraps it in % for a contains match: "510" becomes
    ''' "%510%". An empty box is rejected, and an empty result is reported to the user.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            Dim Executa As String
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                Select Case cBoxPesquisa.SelectedIndex
                    Case 0
                        Executa = "Execute CFOP_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados(txtBuscaRapida.Text)
                    Case 1
                        Executa = "Execute CFOP_Filtra_Grade " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                End Select
            End If
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Executa, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)
                Exit Sub
            Else
                If GridView2.RowCount = 0 Then
                    MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If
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
    ''' Both criteria use the default text formatting and a 50-character limit. The search box is
    ''' cleared whenever the criterion changes.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = TextoNumerico.TipoFormatacao.Padrao
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Left arrow in the criterion combo returns focus to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' KeyUp is used so the grid has already moved its focused row when the arrow or page keys are
    ''' handled. Enter also sends focus to the code field. All of this is ignored in insert mode.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigo.Focus()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' In insert mode a click does not load the row, so the unsaved fields are kept.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Expands every group after the user groups the grid, so the data rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' PageDown and PageUp move through the records unless an insertion is open. Escape always goes
    ''' through FechaTela, which applies its own insert-mode check.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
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
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filters immediately only when the criterion index is 2.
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
    ''' Enter in the name field submits the form: it inserts in insert mode and updates otherwise.
    ''' </summary>
    Private Sub txtNome_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNome.KeyDown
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
    ''' Focus is chosen on the first Paint because the form is not yet visible during Load. In web
    ''' mode focus goes to search. In local mode it goes to search if the grid has rows, otherwise
    ''' to the code field that PageLoad opened for insertion.
    ''' </summary>
    Private Sub FRM_Cadastro_CFOP_Paint(sender As Object, e As PaintEventArgs) Handles MyBase.Paint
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

    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Navigation is ignored during an insertion.
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Same insert-mode guard as the Next button.
    ''' </summary>
    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
                Exit Sub
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the interstate CFOP link form modally. This button is not blocked by insert mode.
    ''' </summary>
    Private Sub btnMenuVincularCFOPInterestadual_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuVincularCFOPInterestadual.ItemClick
        Dim frmVinculoCFOPInterestadual As New FRM_Vinculacao_CFOP_Interestadual()
        frmVinculoCFOPInterestadual.ShowDialog()
    End Sub
End Class
