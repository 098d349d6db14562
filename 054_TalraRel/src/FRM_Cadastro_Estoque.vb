' Maintains a per-store list of auxiliary stock names. A grid lists records loaded through stored
' procedure calls, and the edit fields below it show the record picked from the grid. Every read
' and write builds an Execute command string with the shared formatting helpers and passes it
' along with Config.ConexaoDados and Config.TemWEB. Each command also carries
' ClasseFuncoesGerais.ConfigLoja, so the records stay scoped to one store. The flag
' VariavelGravacao switches the form between browsing and insert mode, and grid clicks, arrow
' keys, page navigation and closing all check it first. The field Row carries the last grid row
' handle between navigation, reload and delete. In web mode the grid is not loaded at start and is
' cleared after each write, so rows appear only through a filter.
Imports FuncoesDados
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.Configuracoes
Imports System
Imports System.Windows.Forms
Imports System.Drawing

Public Class FRM_Cadastro_Estoque
    '------------------------------------------------------------------------ será utilizado no controle de acesso
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    '------------------------------------------------------------------------ será utilizado no controle de acesso
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Grid row handle of the record last loaded by navigation or selection. ModoCarregamentoGrade
    ''' refocuses it after a reload, and BotaoExcluir reuses it to pick the record shown after a
    ''' deletion.
    ''' </summary>
    Private Row As Double
    Private GUID As String
    ''' <summary>
    ''' One-shot flag so the Paint handler sets the initial focus only on the first paint.
    ''' </summary>
    Private AberturaTela As Boolean = True
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' If PageLoad fails, the form closes at once. PageLoad already reports its own exceptions, so
    ''' this catch only guards the close itself.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub

#Region "Rotinas genéricas da página [ PageLoad ]"
    ''' <summary>
    ''' Sets the names used in error reports and clears the fields. Outside web mode it also loads
    ''' the grid and shows its first selected row, and with an empty grid it enters insert mode
    ''' directly. Returns False only when the grid load fails or an exception is caught, which makes
    ''' the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            'Define constantes
            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Estoque Auxiliar"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "Mister Chef Principal"
            'Limpa campos
            LimpaCampos()
            '-------------------------------------------------
            VariavelGravacao = False
            ' Selects the name criterion. When this changes the index it raises
            ' SelectedIndexChanged, so EscolheCriterio clears the search box and sizes it for
            ' names.
            cBoxPesquisa.SelectedIndex = 1
            If Config.TemWEB = False Then
                btRestaurar.Visible = True
                If ModoCarregamentoGrade() = False Then
                    Return False
                End If
                ' Loads the fields from the first selected row so the form opens showing a record
                ' instead of blank fields.
                If GridView2.RowCount = 0 Then
                Else
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Estoque"), False)
                End If
                ' Passing True as Load keeps IniciaGravacao silent when insert rights are missing,
                ' so an empty table without rights just opens blank in browse mode.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If
            End If
            '-------------------------------------------------
            PageLoad = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' With text in the quick search box, it re-applies that filter and returns True whatever the
    ''' filter found; otherwise it runs the full per-store load. Returns False only when that load
    ''' fails. An empty result still returns True but leaves early, skipping the focus restore
    ''' below. With rows, it shows the grid and focuses it.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Estoque_Auxiliar_Carrega_Grade " & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja), Config.TemWEB) = False Then
                Return False
            Else
                ModoCarregamentoGrade = True
            End If
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        ' Runs only after a full load that produced rows, or after a caught exception, because
        ' every other path has already returned. An invalid handle is absorbed by the empty catch.
        Try
            GridView2.FocusedRowHandle = Row 'Recupera o foco anterior
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Toolbar state for insert mode. The New button's caption becomes the save action and Cancel
    ''' gets F4. Save and Delete are disabled and lose their shortcuts, so the record on screen
    ''' cannot be updated or deleted mid-insert. HabilitaBotoesToolBar undoes each of these
    ''' settings.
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
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Browse-mode toolbar: restores the New caption, disables Cancel, and gives Save F5 and Delete
    ''' F6.
    ''' </summary>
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
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode only when Inserir is True: raises VariavelGravacao, switches the toolbar
    ''' and clears the fields for a new name. Without the right it refuses, and shows the message
    ''' only when Load is False, that is, for a user action rather than the automatic call from
    ''' PageLoad.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Inserir Then
            Else
                If Not Load Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtNomeEstoque.Focus()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a save the user does not continue. It restores the toolbar and
    ''' reloads a record into the fields with Maximo True. Then it either clears the grid in web
    ''' mode, or reloads the grid and focuses the row whose code equals the one now in
    ''' txtCodigoEstoque.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            '------------------------------------------------------------------------------------------------
            SelecionaRegistro(GUID, True)
            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If
            If ModoCarregamentoGrade() = False Then
                Return False
            End If
            If Me.GridView2.RowCount = 0 Then
            Else
                Dim I As Integer
                ' Linear scan comparing each row's displayed code with the field text. For
                ' example, if the fields show code 12 and row 3 displays 12, row 3 gets focus and
                ' the scan stops. Without a match, focus stays where the reload put it.
                For I = 0 To Me.GridView2.RowCount - 1
                    If Me.GridView2.GetRowCellDisplayText(I, "Código Estoque") = txtCodigoEstoque.Text Then
                        Me.GridView2.FocusedRowHandle = I
                        Exit For
                    End If
                Next
            End If
            '------------------------------------------------------------------------------------------------
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Sends the arguments in the order timestamp, user name, stock name, store. The procedure
    ''' receives them by position, so this order must match its parameter list. No code is sent, so
    ''' the new record's code is not chosen here.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            Dim Comando As String
            Comando = "Execute Estoque_Auxiliar_Inserir_Registro "
            'to all sql instructions
            Comando = Comando & Formata_DataHora_Dados_ST(Now, "-")
            'to name user
            Comando = Comando & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Comando = Comando & "," & Formata_Texto_Dados(txtNomeEstoque.Text)
            Comando = Comando & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            '-------------------------------------------------
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) = False Then
                Return False
            Else
                InserirRegistro = True
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Ordered as code, store, timestamp, user, name, which differs from the insert order. Both
    ''' commands send the current time and the configured user name alongside the stock name.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim Comando As String
            Comando = "Execute Estoque_Auxiliar_Update_Registro "
            Comando = Comando & Formata_Numerico_Dados(txtCodigoEstoque.Text)
            Comando = Comando & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            Comando = Comando & "," & Formata_DataHora_Dados_ST(Now, "-")
            Comando = Comando & "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            Comando = Comando & "," & Formata_Texto_Dados(txtNomeEstoque.Text)
            '-------------------------------------------------
            If ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) = False Then
                Return False
            Else
                UpdateRegistro = True
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields, then fills them from the first row the select procedure returns for
    ''' Codigo and the current store; a null column leaves its field blank. Zero returned rows leave
    ''' the fields cleared, and every iteration reads row 0. The wait cursor is reset in Finally
    ''' even when the query throws.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            Dim I As Integer
            LimpaCampos()
            Dim Comando As String
            Dim Tabela As DataSet
            Comando = "Execute Estoque_Auxiliar_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja) & "," & Formata_Booelano_Dados(Maximo)
            Tabela = ComCLS.RetornaDataSet(Config.ConexaoDados, Comando, Config.TemWEB, True)
            For I = 0 To Tabela.Tables(0).Rows.Count - 1
                If Not (IsDBNull(Tabela.Tables(0).Rows(0)("Operador"))) Then
                    txtOperador.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Operador"))
                End If
                If Not (IsDBNull(Tabela.Tables(0).Rows(0)("Data Atualização"))) Then
                    ' The placeholder date compared here is displayed as an empty field instead of
                    ' as a real date.
                    If Tabela.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' Other dates are converted to the short date string, cut to at most 11
                        ' characters and trimmed, so no time part reaches the field.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Tabela.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not (IsDBNull(Tabela.Tables(0).Rows(0)("Código Estoque"))) Then
                    txtCodigoEstoque.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Código Estoque"))
                End If
                If Not (IsDBNull(Tabela.Tables(0).Rows(0)("Nome Estoque"))) Then
                    txtNomeEstoque.Text = Convert.ToString(Tabela.Tables(0).Rows(0)("Nome Estoque"))
                End If
            Next
            SelecionaRegistro = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Blanks all four edit fields. Most load and mode-change paths call it first, so values from
    ''' the previous record never mix with a new one.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigoEstoque.Text = ""
            txtNomeEstoque.Text = ""
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Only the name is required. On failure it warns, returns focus to the name box and returns
    ''' False, so the caller stops before any database call.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try
            If txtNomeEstoque.Text = "" Then
                MontaMsgBox("Formato inválido: Nome em branco!", 2, Config.paf_nome)
                txtNomeEstoque.Focus()
                Exit Function
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Two-step action behind the New button and Enter in the name box. In browse mode it only
    ''' calls IniciaGravacao; in insert mode it validates, inserts and asks whether to add more. Yes
    ''' keeps insert mode with cleared fields and a refreshed grid, while No returns to browsing
    ''' through FinalizaGravacao. A failed check or insert returns False with insert mode still on,
    ''' so the user can correct and retry.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If VariavelGravacao Then
            Else
                IniciaGravacao(False)
                Exit Function
            End If
            '------------------------------------------- GRAVAÇÃO
            If VerificaCamposObrigatorio() = False Then
                Return False
            End If
            If InserirRegistro() = False Then
                Return False
            End If
            '-------------------------------------------
            Application.DoEvents()
            If MontaMsgBox("Deseja cadastrar mais fichas ?", 4, Config.paf_nome) = vbYes Then
                LimpaCampos()
                If Config.TemWEB = False Then
                    ModoCarregamentoGrade()
                Else
                    GridControl2.DataSource = Nothing
                End If
                txtNomeEstoque.Focus()
            Else
                FinalizaGravacao()
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Abandons insert mode without saving and reloads the fields from the grid's first selected
    ''' row, storing that handle in Row. With an empty grid, the fields stay blank.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            If GridView2.RowCount = 0 Then
            Else
                Row = GridView2.GetSelectedRows(0)
                Dim Codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
                SelecionaRegistro(Codigo, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves edits to the displayed record. The checks run in order: a record must be loaded
    ''' (non-empty code), Gravar must be True, the name must be filled, and the user must confirm.
    ''' Any failure returns before UpdateRegistro. Afterwards the grid reloads, or in web mode the
    ''' fields and grid are cleared.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtCodigoEstoque.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If
            If Gravar Then
            Else
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                Return False
            End If
            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = vbNo Then
                Return False
            End If
            If UpdateRegistro() = False Then
                Return False
            End If
            If Config.TemWEB = False Then
                Call ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Deletes the displayed record after the same code and permission checks, plus a confirmation
    ''' that names the stock. Afterwards it reloads the grid and shows the record now at the old
    ''' handle in Row, so the row that followed the deleted one takes its place.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If txtCodigoEstoque.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If
            If Excluir Then
            Else
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir o Estoque: " & txtNomeEstoque.Text & "?", 4, Config.paf_nome) = vbNo Then
                Return False
            End If

            Dim Comando As String
            Comando = "Execute Estoque_Auxiliar_Delete_Registro " & Formata_Texto_Dados(txtCodigoEstoque.Text) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            If ComCLS.DeletaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) = False Then
                Return False
            End If

            If Config.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then
                    Return False
                End If
                If GridView2.RowCount = 0 Then
                    LimpaCampos()
                Else
                    '--------------------------------------------------------------------------------------------- 
                    Dim Codigo As Object
                    ' An empty display text is taken to mean the old handle is past the end. For
                    ' example, deleting the last of five rows (handle 4) leaves four; handle 4
                    ' then reads empty, so Row becomes 3, the new last row.
                    Codigo = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
                    If Codigo = "" Then
                        Row = GridView2.RowCount - 1
                        Codigo = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
                        GridView2.FocusedRowHandle = Row
                    End If
                    '--------------------------------------------------------------------------------------------- 
                    SelecionaRegistro(Codigo, False)
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Shared by Escape and the close button. It closes only after confirmation, and refuses while
    ''' insert mode is on so a new record is not dropped silently.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = vbYes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Stops on an empty grid or when the selected row is the last: with 3 rows and row 2 selected,
    ''' 2 + 1 equals RowCount. Otherwise it loads the next row's record before moving focus; an
    ''' empty code leaves both unchanged.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            ElseIf GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If
            Row = GridView2.GetSelectedRows(0)
            '------------------------------------------------------------------------------------------------------------ OBTEM O PRÓXIMO CÓDIGO
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Estoque")
            If Codigo = "" Then
                Exit Sub
            End If
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = Row + 1
            '------------------------------------------------------------------------------------------------------------ OBTEM O PRÓXIMO CÓDIGO
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: stops on an empty grid or at row 0, otherwise loads the record at
    ''' Row - 1 and focuses that row.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            ElseIf GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            '------------------------------------------------------------------------------------------------------------ OBTEM O CÓDIGO ANTERIOR
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Estoque"), False)
            GridView2.FocusedRowHandle = Row - 1
            '------------------------------------------------------------------------------------------------------------ OBTEM O CÓDIGO ANTERIOR
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record under the grid's focused row and stores that handle in Row. Negative
    ''' handles, which the grid uses for group rows and for no focus, are skipped so no lookup runs
    ''' without a real data row.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            '------------------------------------------------------------------------------------------------------------ OBTEM O CÓDIGO DA LINHA
            If Row < 0 Then
                Exit Sub
            End If
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row, "Código Estoque")
            SelecionaRegistro(Codigo, False)
            '------------------------------------------------------------------------------------------------------------ OBTEM O CÓDIGO DA LINHA
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

#Region "controles específicos do formulário [ controles ] "
    ''' <summary>
    ''' Enter in the quick search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the search text first makes ModoCarregamentoGrade do a full load instead of
    ''' re-applying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Loads the grid from one of two filter procedures, chosen by the criterion combo. Index 0
    ''' sends the text as a number for a code search, and index 1 wraps it in % wildcards for a name
    ''' search; the combo's own text goes as the first argument. An empty search box is refused, and
    ''' an empty result shows a notice and returns focus to the box.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Dim Comando As String
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'Código
                    Comando = "Execute Estoque_Auxiliar_Filtra_Grade_Numero " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text) & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
                Case 1 'Nome 
                    Comando = "Execute Estoque_Auxiliar_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%") & "," & Formata_Numerico_Dados(ClasseFuncoesGerais.ConfigLoja)
            End Select
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Comando, Config.TemWEB) = False Then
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
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box on each criterion change, so text typed for one criterion is not sent
    ''' to the other. It then sets the box's format and length limit: 8 characters for codes, 50 for
    ''' names.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'Código
                    txtBuscaRapida.Formatacao = 8
                    txtBuscaRapida.MaxLength = 8
                Case 1 'Nome
                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
                Case Else


            End Select
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Left arrow in the criterion combo moves focus back to the search box.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Uses KeyUp, so the grid has already moved its focused row when SelecionaLinhaGrid reads
    ''' FocusedRowHandle. Enter also moves focus to the code field. All of this is skipped in insert
    ''' mode.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = True Then
            Else
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigoEstoque.Focus()
                    e.Handled = False
                    Exit Sub
                End If
                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' A click loads the clicked row's record unless insert mode is on.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = True Then
            Else
                SelecionaLinhaGrid()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group whenever grouping changes, so data rows are not left hidden under
    ''' collapsed group rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only in browse mode, while Escape always reaches
    ''' FechaTela, which itself refuses during insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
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
            Exit Sub
        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the name box saves: as an insert while in insert mode, otherwise as an update of
    ''' the loaded record, subject to BotaoGravar's checks.
    ''' </summary>
    Private Sub txtNomeEstoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeEstoque.KeyDown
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
            Exit Sub
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sets the initial focus on the first paint, since focus calls during Load happen before the
    ''' form is visible. Web mode and a filled grid focus the search box. An empty local grid, where
    ''' PageLoad may have entered insert mode, focuses the name box.
    ''' </summary>
    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        Me.txtNomeEstoque.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

#Region "controles do Menu "
    ''' <summary>
    ''' Routes through FechaTela, so the close button gets the same confirmation and insert-mode
    ''' check as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar navigation is ignored while inserting, like the PageDown key.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = True Then
            Else
                ProximoRegistro()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same insert-mode guard as the next-record button, for stepping backwards.
    ''' </summary>
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = True Then
            Else
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub PowerButtonOperacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' First press opens insert mode; the second press, with the caption changed to the save
    ''' action, validates and inserts.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Cancel is enabled only in insert mode, so this runs only to abandon a new record.
    ''' </summary>
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Save is disabled in insert mode, so this path always updates an existing record.
    ''' </summary>
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
#End Region

End Class
