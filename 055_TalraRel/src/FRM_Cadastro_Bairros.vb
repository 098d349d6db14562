' Maintains bairro records through stored procedures run via UsarCLS, with a DevExpress grid for
' browsing and quick search. Each record holds a name, a linked loja, an operator and an update
' date. Load fills the two loja combos and, unless UsarCLS.TemWEB is set, loads the grid and shows
' its selected row; in web mode the grid stays empty until a search is run. VariavelGravacao
' switches between two modes: browsing, where grid clicks, keys and the navigation buttons load a
' row for saving or deleting, and insertion, which the first Novo click starts and the second
' commits. Each inserted row is tagged with a fresh GUID so it can be read back without knowing
' its generated code.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Public Class FRM_Cadastro_Bairros
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission flags set by whoever opens the form. Being plain Booleans they start False, so
    ''' any flag left unset blocks the matching action.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new record is being typed. It blocks grid selection, record navigation and
    ''' closing, and makes the Novo button and Enter on the loja combo insert instead of update.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the record last shown. It is reapplied as the focused row after each grid
    ''' reload, and BotaoExcluir reuses it to pick the row to show after a delete.
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' Set by InserirRegistro to a new GUID string that is sent with the insert. FinalizaGravacao
    ''' then uses it to read the just-inserted record back through Bairros_Seleciona_Registro_GUID.
    ''' </summary>
    Dim GUID As String
    ''' <summary>
    ''' Lets the Paint handler place the initial focus once; the first paint clears it.
    ''' </summary>
    Private AberturaTela As Boolean = True

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Closes the form when PageLoad reports failure. Exceptions raised here are swallowed, leaving
    ''' the form open.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Clears the fields, sets search type 1, fills both loja combos from Bairros_Seleciona_Lojas
    ''' and, outside web mode, loads the grid. It then shows the grid's selected row, or goes
    ''' straight into insertion when the grid is empty. The search type is set before
    ''' txtBuscaRapida2 is filled, so that combo's change handler does not start a search during the
    ''' fill. Returns False if a combo or the grid fails to load, or on any exception, and the Load
    ''' handler then closes the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try

            UsarCLS.FormularioProgramaErro = "Cadastro de Bairros"
            UsarCLS.ExeProgramaErro = "Mister Chef Principal"

            'Esvazia Campos
            LimpaCampos()

            'Variável para controle da Gravação
            VariavelGravacao = False

            'Seta Tipo de Busca Rápida
            cBoxPesquisa.SelectedIndex = 1

            'Preenche Lojas
            If Not PreencheComboBox(cbNomeLojaAtendente, "Execute Bairros_Seleciona_Lojas", "Nome Loja", "Código Loja") Then
                PageLoad = False
                Exit Function
            End If

            'Preenche Lojas
            If Not PreencheComboBox(txtBuscaRapida2, "Execute Bairros_Seleciona_Lojas", "Nome Loja", "Código Loja") Then
                PageLoad = False
                Exit Function
            End If

            ' Outside web mode the restore button is shown and the full list is loaded. In web
            ' mode this block is skipped, so the grid starts empty and PageLoad still succeeds.
            If UsarCLS.TemWEB = False Then
                btRestaurar.Visible = True
                'Carrega Grades
                If Not ModoCarregamentoGrade() Then
                    PageLoad = False
                    Exit Function
                End If
                If GridView2.DataRowCount > 0 Then
                    ' Takes the first selected row handle of the freshly loaded grid and loads
                    ' that record by its code.
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Bairro"), False)
                Else
                    ' Passing True keeps a denial silent, so a user without insert permission
                    ' simply sees an empty form.
                    IniciaGravacao(True)
                End If
            End If
            PageLoad = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Fills GridControl2. If the quick-search box holds text, the current filter is reapplied
    ''' instead of loading all rows, so a reload after saving keeps the user's search. A reapplied
    ''' filter is always reported as success; False comes only from a failed full load or an
    ''' exception. Afterwards the focused row is set back to Row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        'Carrega as Grades
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try

            'Testa se existe algum filtro sendo usado na Busca Rápida
            If Me.txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            'Carrega o Grid
            If Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Bairros_Carrega_Grade", UsarCLS.TemWEB) Then
                ModoCarregamentoGrade = False
                Exit Function
            End If

            ModoCarregamentoGrade = True

            ' With an empty result, focus goes to the search box and the grid is neither made
            ' visible nor focused. The function still returns True.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
        Try
            ' Runs even after an exception above, restoring the previous focused row. Any error
            ' from the handle is ignored.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Switches the toolbar to insertion mode. The Novo button now reads as a save action and
    ''' Cancel gets F4. Save and Delete are disabled and their shortcuts removed, so F5 and F6
    ''' cannot fire an update or delete mid-insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Nothing
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Nothing
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Reverses DesabilitaBotoesToolBar for browsing: Novo reads as insert, Cancel is disabled,
    ''' Save gets F5 and Delete gets F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try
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
    ''' <summary>
    ''' Enters insertion mode when Inserir allows it. Load is True only from PageLoad, where a
    ''' denial shows no message. Sets VariavelGravacao before switching the toolbar and clearing the
    ''' fields. The loja combo is left as it was, so its selection carries into the new record.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            'Testa se o usuário tem acesso ao módulo de inclusão
            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True

            'Desabilita Botões da ToolBar
            DesabilitaBotoesToolBar()

            LimpaCampos()

            txtBairro.Focus()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Leaves insertion mode after the user declines to add more records. It restores the browsing
    ''' toolbar and loads the inserted record by its GUID. Outside web mode it then reloads the grid
    ''' and focuses the row whose code matches the one just loaded; in web mode it empties the grid
    ''' instead. E.g. if the insert produced code 57, the loop stops at the first grid row showing
    ''' 57.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        'Finaliza Gravação e Carrega as Grades
        FinalizaGravacao = False
        UsarCLS.RotinaErro = "FinalizaGravacao"
        Dim Cont As Integer
        Try
            VariavelGravacao = False

            'Habilita Botões da ToolBar
            HabilitaBotoesToolBar()

            'Carrega o Registro Gravado
            SelecionaRegistro(GUID, True)

            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If
            'Carrega Grades
            If ModoCarregamentoGrade() = False Then
                FinalizaGravacao = False
                Exit Function
            End If

            ' A nonzero row count is read as True. The loop scans the displayed code column in
            ' order and leaves focus unchanged when no row matches, e.g. when an active filter
            ' hides the new record.
            If GridView2.RowCount Then
                For Cont = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(Cont, "Código Bairro") = Me.lblCodigoBairro.Text Then
                        GridView2.FocusedRowHandle = Cont
                        Exit For
                    End If
                Next

            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Builds the insert call from the name, the selected loja code, the user name and a new GUID,
    ''' in that positional order, and runs it through UsarCLS.InserirAtualizaRegistro. Returns False
    ''' when that call reports failure or throws. GUID is kept in the field so FinalizaGravacao can
    ''' find the row.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim Sql As String
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            GUID = System.Guid.NewGuid.ToString

            Sql += "Execute Bairros_Inserir_Registro "
            Sql += Formata_Texto_Dados(txtBairro.Text)
            Sql += "," & Formata_Numerico_Dados(Me.cbNomeLojaAtendente.SelectedValue)
            Sql += "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Sql += "," & Formata_Texto_Dados(GUID)

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, UsarCLS.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            End If
            InserirRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Builds the update call from the name, loja code, current date and time, user name and, last,
    ''' the code shown in lblCodigoBairro, which identifies the record. The arguments are
    ''' positional, so their order matters.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim Sql As String
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Try

            Sql += "Execute Bairros_Update_Registro "
            Sql += Formata_Texto_Dados(txtBairro.Text)
            Sql += "," & Formata_Numerico_Dados(Me.cbNomeLojaAtendente.SelectedValue)
            Sql += "," & Formata_Data_Dados_ST(Now)
            Sql += "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Sql += "," & Formata_Numerico_Dados(Me.lblCodigoBairro.Text)

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Sql, UsarCLS.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            End If
            UpdateRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the fields, then reads one record, either by GUID (TemGUID True, formatted as text)
    ''' or by numeric code. Its columns are copied into the edit fields, skipping DB nulls, with
    ''' values taken from the first row of the first table. With no rows returned the fields stay
    ''' empty and the function still returns True. Finally restores the default cursor on every
    ''' path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        Dim Ds As DataSet
        Dim Cont As Integer
        Dim Str As String
        Try
            LimpaCampos()
            If TemGUID Then
                Str = "Execute Bairros_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo)
            Else
                Str = "Execute Bairros_Seleciona_Registro " & Formata_Numerico_Dados(Codigo)
            End If

            Ds = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Str, UsarCLS.TemWEB)

            For Cont = 0 To Ds.Tables(0).Rows.Count - 1
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Código Bairro")) Then
                    Me.lblCodigoBairro.Text = Convert.ToString(Ds.Tables(0).Rows(0)("Código Bairro"))
                End If
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Operador")) Then
                    Me.txtOperador.Text = Convert.ToString(Ds.Tables(0).Rows(0)("Operador"))
                End If
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Data Atualização")) Then
                    ' A stored date equal to 01/01/1900 is shown as blank. Any other date is shown
                    ' as a short date string, cut to at most 11 characters.
                    If Ds.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Ds.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Bairro")) Then
                    txtBairro.Text = Convert.ToString(Ds.Tables(0).Rows(0)("Bairro"))
                End If
                If Not IsDBNull(Ds.Tables(0).Rows(0)("Código Loja")) Then
                    ' Selects the loja entry whose value matches the stored code converted to
                    ' text.
                    Me.cbNomeLojaAtendente.SelectedValue = Convert.ToString(Ds.Tables(0).Rows(0)("Código Loja"))
                End If

            Next Cont
            SelecionaRegistro = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Clears the code label, operator, update date and name, but not the loja combo. BotaoGravar
    ''' and BotaoExcluir read an empty lblCodigoBairro as no record selected.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            'Esvazia Campos
            Me.lblCodigoBairro.Text = ""
            Me.txtOperador.Text = ""
            Me.txtDataAtualizacao.Text = ""
            Me.txtBairro.Text = ""
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only the name is required. Blank or whitespace-only text shows a warning, returns focus to
    ''' the name box and returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try

            If Trim(txtBairro.Text) = "" Then
                MsgBox("Formato inválido: Nome do Bairro em branco!", 48, UsarCLS.paf_nome)
                txtBairro.Focus()
                Exit Function
            End If

            VerificaCamposObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Drives both halves of an insertion; outside insertion mode it only calls IniciaGravacao. In
    ''' insertion mode it validates, inserts, then asks whether to add more. A reply of 6 keeps
    ''' insertion mode, clears the fields and refreshes or empties the grid; any other reply ends
    ''' insertion through FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"
        Try
            If VariavelGravacao = True Then
                'Verifica Campos Obrigatórios
                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Lets pending window messages run before the modal question appears.
                System.Windows.Forms.Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = 6 Then
                    LimpaCampos()
                    ' Staying in insertion mode clears only the fields, so the loja chosen for the
                    ' last record stays selected for the next one.
                    If UsarCLS.TemWEB = False Then ModoCarregamentoGrade()
                    If UsarCLS.TemWEB Then GridControl2.DataSource = Nothing
                    txtBairro.Focus()
                    Exit Function
                Else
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
    ''' <summary>
    ''' Abandons an insertion by restoring the browsing toolbar and clearing the fields. It then
    ''' reloads the grid's first selected row so the edit area again shows an existing record. With
    ''' an empty grid the fields stay blank.
    ''' </summary>
    Private Sub BotaoCancela()
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False

            'Habilita Botões da ToolBar
            HabilitaBotoesToolBar()

            LimpaCampos()

            If GridView2.RowCount Then
                Row = GridView2.GetSelectedRows(0)
                Dim Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                UsarCLS.RotinaErro = "BotaoCancela2"
                SelecionaRegistro(Codigo, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Saves edits to the loaded record. The checks run in order: a record must be loaded, Gravar
    ''' must allow it, the name must be filled, and the user must confirm. MsgBox style 36 is a
    ''' Yes/No question and 7 is its No reply. After a successful update the grid is reloaded,
    ''' keeping any active filter; in web mode the fields and grid are emptied instead.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        UsarCLS.RotinaErro = "BotaoGravar1"
        Try
            ' Style 48 is the exclamation icon of MsgBox.
            If Me.lblCodigoBairro.Text = "" Then MsgBox("Selecione algum registro!", 48, UsarCLS.paf_nome) : Exit Function

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            'Verifica Campos Obrigatórios
            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If MsgBox("Gravar esta ficha?", 36, UsarCLS.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            End If

            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If UsarCLS.TemWEB = False Then ModoCarregamentoGrade()

            If UsarCLS.TemWEB Then
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If

            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the loaded record after a permission check and confirmation; a reply of 7 stops it.
    ''' Outside web mode it then reloads the grid and shows the row at the old handle Row, falling
    ''' back to the last row when that handle now shows no code. E.g. with five rows and the last
    ''' one (handle 4) deleted, handle 4 reads empty after the reload, so row 3 is focused and
    ''' loaded.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        UsarCLS.RotinaErro = "BotaoExcluir1"
        Try
            Dim Resp As String
            Dim str As String

            If Me.lblCodigoBairro.Text = "" Then MsgBox("Selecione algum registro!", 48, UsarCLS.paf_nome) : Exit Function

            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function
            End If

            Resp = MontaMsgBox("Deseja excluir o bairro:" & txtBairro.Text & "?", 4, UsarCLS.paf_nome)

            'Exclui Item da Grade na SQL e Application
            If Resp = 7 Then
                BotaoExcluir = False
                Exit Function
            End If

            ' The record to delete is identified only by the code in lblCodigoBairro.
            str = "Execute Bairros_Delete_Registro " & Formata_Numerico_Dados(Me.lblCodigoBairro.Text)

            If Not UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, str, UsarCLS.TemWEB) Then
                BotaoExcluir = False
                Exit Function
            End If

            If UsarCLS.TemWEB = False Then
                ModoCarregamentoGrade()
                If GridView2.RowCount Then
                    Dim Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                    If Codigo = "" Then
                        Row = GridView2.RowCount - 1
                        Codigo = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Codigo, False)
                Else
                    LimpaCampos()
                End If
            Else
                ' Web mode has no loaded list to refresh, so the grid and fields are simply
                ' emptied.
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Outside insertion mode, closing asks for confirmation and a reply of 6 closes the form.
    ''' During insertion it refuses with a message, so the user must cancel or finish the insert
    ''' first. Both the Fim button and the Escape key use this path.
    ''' </summary>
    Private Sub FechaTela()
        UsarCLS.RotinaErro = "FechaTela"
        Dim Resp As String
        Try
            If VariavelGravacao = False Then
                System.Windows.Forms.Application.DoEvents()
                Resp = MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome)
                If Resp = 6 Then Me.Close()
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the next grid row. It stops on an empty grid, when the selected row is the last, or
    ''' when the next row shows no code. E.g. with 5 rows and row 2 selected, row 3's code is loaded
    ''' and Row and the focus become 3; with row 4 selected, 4 + 1 = 5 equals RowCount and nothing
    ''' happens.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Dim Codigo As String = GridView2.GetRowCellDisplayText(Row + 1, "Código Bairro")
            If Codigo = "" Then Exit Sub
            SelecionaRegistro(Codigo, False)
            Row = Row + 1
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro without the empty-code check. It stops on an empty grid or at row
    ''' 0; otherwise it loads row Row - 1 and focuses it, while Row keeps the handle it had before
    ''' the move.
    ''' </summary>
    Private Sub AnteriorRegistro()
        UsarCLS.RotinaErro = "AnteriorRegistro1"
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Bairro"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record under the focused grid row. Negative handles, which DevExpress uses for
    ''' group rows and for no focused row, are skipped. The displayed code is converted to Integer
    ''' before being passed on, so a non-numeric cell raises an error that the Catch reports.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Dim Cod As Integer = GridView2.GetRowCellDisplayText(Row, "Código Bairro")
            SelecionaRegistro(Cod, False)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub
    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Navigation is ignored while inserting, so the entry being typed is not replaced by a loaded
    ''' record.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then AnteriorRegistro()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then ProximoRegistro()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the quick-search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Clears the search text first so ModoCarregamentoGrade loads the full list instead of
    ''' reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            'Esvazia TextBox
            txtBuscaRapida.Text = ""

            'Carrega Grade
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub
            End If

            'Seta Foco
            txtBuscaRapida.Focus()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Runs a quick search chosen by cBoxPesquisa. Index 0 sends the typed value as a number; 1 and
    ''' 3 send the typed text wrapped in %; 2 sends the loja picked in txtBuscaRapida2. The caption
    ''' of the chosen option goes as the first argument of the filter procedure. An empty criterion
    ''' stops before any query, and an empty result leaves the grid empty and returns focus to the
    ''' search box.
    ''' </summary>
    Private Sub FiltraGrade()
        UsarCLS.RotinaErro = "FiltraGrade1"
        Dim Sql As String
        Try
            Dim Indice As Integer
            Dim Codigo As String

            Indice = cBoxPesquisa.SelectedIndex
            If Indice = 2 Then
                If Me.txtBuscaRapida2.Text = "" Then
                    MontaMsgBox("Nenhuma loja selecionada!", 2, UsarCLS.paf_nome)
                    Exit Sub
                End If
            Else
                If txtBuscaRapida.Text = "" Then
                    MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                    txtBuscaRapida.Focus()
                    Exit Sub
                End If
            End If

            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    Codigo = txtBuscaRapida.Text
                    Sql = "Execute Bairros_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 2
                    Sql = "Execute Bairros_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida2.SelectedValue)
                Case 1, 3
                    ' E.g. typing Centro sends %Centro% as the second argument of
                    ' Bairros_Filtra_Grade_Texto.
                    Codigo = "%" + txtBuscaRapida.Text + "%"
                    Sql = "Execute Bairros_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados(Codigo)
            End Select

            'Carrega Grid
            If (Not CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Sql, UsarCLS.TemWEB)) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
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
    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Switching the search type clears the typed text and shows the matching input: the text box
    ''' for 0, 1 and 3, the loja combo for 2. Type 0 accepts only numbers, up to 4 characters; 1 and
    ''' 3 accept general text, up to 50. PageLoad's setting of index 1 also fires this.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 3
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Geral
                    txtBuscaRapida.MaxLength = 50

                Case 2
                    txtBuscaRapida.Visible = False
                    txtBuscaRapida2.Visible = True
                Case 0
                    txtBuscaRapida.Visible = True
                    txtBuscaRapida2.Visible = False
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.AceitaSomenteNumeros
                    txtBuscaRapida.MaxLength = 4
            End Select
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Handled on KeyUp, after the grid has moved its focus, so the row now focused is the one
    ''' loaded. Enter also moves the cursor to the name box for editing. Nothing happens during
    ''' insertion.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    Me.SelecionaLinhaGrid()
                    Me.txtBairro.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' A click loads the focused row unless an insertion is in progress.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then SelecionaLinhaGrid()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Expands every group after grouping ends, so the grouped rows stay visible.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Novo button both starts and commits an insertion, as BotaoInserir decides from
    ''' VariavelGravacao.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            Me.BotaoInserir()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            Me.BotaoGravar()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            Me.BotaoExcluir()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            Me.BotaoCancela()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' PageDown and PageUp step through records only outside insertion mode. Escape always goes to
    ''' FechaTela, which itself refuses to close during insertion.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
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
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the loja combo submits the form: it inserts during insertion mode and otherwise
    ''' saves the loaded record, which still asks for confirmation.
    ''' </summary>
    Private Sub cbNomeLojaAtendente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbNomeLojaAtendente.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If VariavelGravacao Then
                    Me.BotaoInserir()
                Else
                    Me.BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida2.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Picking a loja filters at once, but only when the search type is 2. Fills made during
    ''' PageLoad happen while the type is 1, so they start no search.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBuscaRapida2.SelectedIndexChanged
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then FiltraGrade()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            Me.txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

    End Sub

    ''' <summary>
    ''' Places the initial focus on the first paint only. Focus goes to the search box in web mode
    ''' or when the grid has rows, otherwise to the name box for a first entry.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If UsarCLS.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtBairro.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PowerButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButton1.Click

    End Sub

    Private Sub PowerButtonOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonOperacoes.Click

    End Sub


End Class
