' A record screen for franchise point reasons: it lists records from the database in a DevExpress
' grid, shows the selected record in text boxes, and inserts, updates and deletes through stored
' procedures built as EXEC strings. Grid clicks, arrow keys and Page Up/Down call
' SelecionaRegistro, which clears the fields and refills them from the chosen code. The
' VariavelGravacao flag marks insert mode; while it is True, grid selection, record navigation and
' closing are blocked, and the New button saves instead of starting a new record. When
' Config.TemWEB is True the full list is never loaded, and the grid is cleared after each change
' instead of reloaded.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Web.HttpServerUtility

Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

Public Class FRM_Cadastro_Pontos_Franquias
    ''' <summary>
    ''' Inserir, Gravar and Excluir are public permission flags read by IniciaGravacao, BotaoGravar
    ''' and BotaoExcluir; nothing in this class sets them, so until the caller does, each stays
    ''' False and every attempt shows "Acesso negado!".
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean
    ''' <summary>
    ''' True while a new record is being typed; it gates navigation, grid selection and FechaTela,
    ''' and decides whether Enter in the quantity box inserts or updates.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False

    ''' <summary>
    ''' Grid row handle shared by loading, cancel, delete and navigation; ModoCarregamentoGrade
    ''' refocuses this row after a full reload, and BotaoExcluir starts from it to pick the row to
    ''' show after a delete.
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' Passed to SelecionaRegistro, with the True flag, when an insert session ends in
    ''' FinalizaGravacao.
    ''' </summary>
    Dim GUID As String
    ''' <summary>
    ''' True only until the first Paint, so the initial focus choice in the Paint handler runs once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' Registers the skin assembly before any drawing, then closes the form if PageLoad reports
    ''' failure; exceptions here are swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)

        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the screen and program names used by the shared error routines, then prepares the
    ''' search box and, in local mode only, loads the grid and shows the selected record. Returns
    ''' False only when the grid load fails or an exception is caught, which makes the Load handler
    ''' close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False

        Try
            ClassesDraveDex.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Pontos de Franquias"
            ClassesDraveDex.ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()
            VariavelGravacao = False
            ' A change of SelectedIndex raises cBoxPesquisa_SelectedIndexChanged, so
            ' EscolheCriterio configures the search box for text (50 characters) here.
            cBoxPesquisa.SelectedIndex = 1
            If ClassesDraveDex.Configuracoes.Config.TemWEB = False Then
                btRestaurar.Visible = True
                If ModoCarregamentoGrade() = False Then PageLoad = False : Exit Function
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    ' Shows the record on the grid's first selected row, so the text boxes match
                    ' the grid when the screen opens.
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Motivo"), False)
                End If

                ' DataRowCount counts only data rows; with none, the screen starts directly in
                ' insert mode, and Load=True suppresses the access-denied message if Inserir is
                ' False.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If

            End If

            PageLoad = True
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' If the quick-search box has text, the current filter is reapplied instead of loading
    ''' everything, so refreshes after saving or deleting keep the user's filter; that path returns
    ''' True whatever the filter finds. Otherwise the full-list procedure fills GridControl2, and
    ''' the result is True once that load succeeds, even with zero rows.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try

            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            End If

            If funcoesdados.CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, GridControl2, "Execute Motivos_Pontos_Franquia_Carrega_Grade", ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then ModoCarregamentoGrade = False : Exit Function

            ModoCarregamentoGrade = True

            If GridView2.RowCount <> 0 Then
                GridControl2.Visible = True
                GridControl2.Focus()
            Else
                ' With an empty grid the focus goes to the search box and the row restore below is
                ' skipped.
                txtBuscaRapida.Focus()
                Exit Function
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        ' Restores focus to the handle kept in Row; a handle that no longer exists after the
        ' reload is ignored by the empty Catch.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Puts the toolbar in insert mode: the New button's caption changes to "Gravar Nova Ficha"
    ''' because pressing it again saves, Cancel gets F4, and Save and Delete lose both their enabled
    ''' state and their F5/F6 shortcuts so neither can act on the half-typed record.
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
    ''' <summary>
    ''' Reverse of DesabilitaBotoesToolBar: restores the "Inserir Nova Ficha" caption, disables
    ''' Cancel and gives F5 back to Save and F6 back to Delete.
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
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Starts insert mode. Load=True is used only from PageLoad so that a user without insert
    ''' permission gets no message when the screen opens on an empty list.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then
                If Load = False Then FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If

            ' The flag is set before the fields are cleared, so grid events raised meanwhile are
            ' already blocked from loading a record.
            VariavelGravacao = True

            DesabilitaBotoesToolBar()

            LimpaCampos()
            txtNomeMotivo.Focus()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Ends insert mode after saving: restores the toolbar, reloads the record through
    ''' SelecionaRegistro with the True flag, and in local mode reloads the grid and focuses the row
    ''' whose code matches txtCodigoMotivo.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim i As Integer

        FinalizaGravacao = False
        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            ' The True flag is sent as the select procedure's second argument; the fields shown
            ' afterwards are whatever that procedure returns.
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is emptied instead of reloaded, so the user must search again
            ' to see rows.
            If ClassesDraveDex.Configuracoes.Config.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                If ModoCarregamentoGrade() = False Then FinalizaGravacao = False : Exit Function
                If GridView2.RowCount <> 0 Then
                    ' Linear scan that stops at the first row whose displayed code equals the
                    ' loaded one; for example, if the loaded code is 15 and row 3 shows 15, row 3
                    ' gets focus. With no match, the focus set by ModoCarregamentoGrade stays.
                    For i = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Motivo") = txtCodigoMotivo.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds "Execute Motivos_Pontos_Franquia_Inserir_Registro" followed by the current date-time,
    ''' the operator name from Config, the name and the point quantity, in that order, each
    ''' formatted by a FuncoesDados helper; the procedure's parameters must follow the same order.
    ''' No code is sent. Returns True only when InserirAtualizaRegistro reports success.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim strQuery$
        InserirRegistro = False
        Try

            ' strQuery$ starts as Nothing, which the & operator treats as an empty string, so the
            ' text begins with the EXEC keyword.
            strQuery$ = strQuery$ & "Execute Motivos_Pontos_Franquia_Inserir_Registro "

            strQuery$ = strQuery$ & FuncoesDados.Formata_DataHora_Dados_ST(Now, "-")
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Texto_Dados(txtNomeMotivo.Text)
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Numerico_Dados(txtQtdePontos.Text)

            If ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strQuery$, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then InserirRegistro = False : Exit Function


            InserirRegistro = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same as InserirRegistro but with the record code as the first argument, giving "Execute
    ''' Motivos_Pontos_Franquia_Update_Registro
    ''' &lt;code&gt;,&lt;now&gt;,&lt;operator&gt;,&lt;name&gt;,&lt;points&gt;"; returns True only on
    ''' reported success.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim strQuery$
        UpdateRegistro = False
        Try

            strQuery$ = strQuery$ & "Execute Motivos_Pontos_Franquia_Update_Registro "

            strQuery$ = strQuery$ & FuncoesDados.Formata_Numerico_Dados(txtCodigoMotivo.Text)

            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_DataHora_Dados_ST(Now, "-")
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Texto_Dados(ClassesDraveDex.Configuracoes.Config.ConfigUsuarioNome)
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Texto_Dados(txtNomeMotivo.Text)
            strQuery$ = strQuery$ & "," & FuncoesDados.Formata_Numerico_Dados(txtQtdePontos.Text)

            If ClassesDraveDex.ClasseFuncoesGerais.InserirAtualizaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, strQuery$, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then UpdateRegistro = False : Exit Function

            UpdateRegistro = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Clears the fields, runs the select procedure for the given code and flag, and copies the
    ''' code, operator, name and point quantity from the first row of the first table into the text
    ''' boxes. Columns holding DBNull are skipped, so those boxes keep their cleared values (the
    ''' quantity stays 0). With zero rows the loop does not run and the form stays blank. Returns
    ''' True whenever the query completes without an exception, found or not.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        Dim DataSet as DataSet
        Dim Contador As Integer
        Dim Query As String

        ' The wait cursor is set before the Try, and the Finally block restores it even when the
        ' query throws.
        Cursor.Current = Cursors.WaitCursor

        SelecionaRegistro = False
        Try
            LimpaCampos()

            Query = "Execute Motivos_Pontos_Franquia_Seleciona_Registro " & FuncoesDados.Formata_Numerico_Dados(Codigo) & "," & FuncoesDados.Formata_Booelano_Dados(Maximo)

            DataSet = FuncoesDados.ComCLS.RetornaDataSet(ClassesDraveDex.Configuracoes.Config.ConexaoDados, Query, ClassesDraveDex.Configuracoes.Config.TemWEB, True)

            For Contador = 0 To DataSet.Tables(0).Rows.Count - 1

                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Código Motivo")) Then txtCodigoMotivo.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Código Motivo"))
                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Operador")) Then txtOperador.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Operador"))
                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Nome Motivo")) Then txtNomeMotivo.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Nome Motivo"))
                If Not IsDBNull(DataSet.Tables(0).Rows(0)("Quantidade Ponto")) Then txtQtdePontos.Text = Convert.ToString(DataSet.Tables(0).Rows(0)("Quantidade Ponto"))

            Next

            SelecionaRegistro = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Resets the form. The quantity box gets the integer 0, which VB converts to the text "0".
    ''' Clearing txtCodigoMotivo matters because BotaoGravar and BotaoExcluir treat an empty code as
    ''' no selection.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            txtOperador.Text = ""
            txtCodigoMotivo.Text = ""
            txtNomeMotivo.Text = ""
            txtQtdePontos.Text = 0
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Only the name is required; an empty name stops insert and update with a message and puts
    ''' focus on the box. The quantity is not checked here.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        Try

            If txtNomeMotivo.Text = "" Then
                FuncoesDados.MontaMsgBox("Formato inválido: Classificação em branco!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtNomeMotivo.Focus()
                Exit Function
            End If


            VerificaCamposObrigatorio = True

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Two-stage New button: outside insert mode it only enters insert mode; inside, it validates,
    ''' inserts, then asks whether to add more. Yes clears the form and refreshes the grid while
    ''' staying in insert mode; No calls FinalizaGravacao to leave insert mode and show the saved
    ''' record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try

            If VariavelGravacao Then
                If VerificaCamposObrigatorio() = False Then BotaoInserir = False : Exit Function
                If InserirRegistro() = False Then BotaoInserir = False : Exit Function
                ' Processes pending window messages so the form repaints after the insert before
                ' the modal question opens.
                Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.Yes Then
                    LimpaCampos()
                    If ClassesDraveDex.Configuracoes.Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNomeMotivo.Focus()
                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If
            Else
                IniciaGravacao(False)
            End If
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Leaves insert mode without saving and shows the record on the grid's currently selected row
    ''' again; with an empty grid the fields stay cleared.
    ''' </summary>
    Private Sub BotaoCancela()
        Dim gu As Object

        Try

            VariavelGravacao = False

            HabilitaBotoesToolBar()

            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                gu = GridView2.GetRowCellDisplayText(Row, "Código Motivo")
                SelecionaRegistro(gu, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Update path in a fixed order: a record must be loaded, the user needs Gravar, the name must
    ''' be filled, and the user must confirm before UpdateRegistro runs. Afterwards, local mode
    ''' reloads the grid and keeps the edited values on screen, while web mode clears both the
    ''' fields and the grid.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try

            If txtCodigoMotivo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then BotaoGravar = False : Exit Function
            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.No Then BotaoGravar = False : Exit Function
            If UpdateRegistro() = False Then BotaoGravar = False : Exit Function

            If ClassesDraveDex.Configuracoes.Config.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Deletes the record whose code is in txtCodigoMotivo after a permission check and a
    ''' confirmation that names the record, then refreshes and shows a neighbouring record.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim obj As Object

        BotaoExcluir = False
        Try

            If txtCodigoMotivo.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir a classificação: " & txtNomeMotivo.Text & "?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.No Then BotaoExcluir = False : Exit Function

            If FuncoesDados.ComCLS.DeletaRegistro(ClassesDraveDex.Configuracoes.Config.ConexaoDados, "Execute Motivos_Pontos_Franquia_Delete_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigoMotivo.Text), ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then BotaoExcluir = False : Exit Function

            If ClassesDraveDex.Configuracoes.Config.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then BotaoExcluir = False : Exit Function

                ' After a reload, the row in Row is tried first; if it no longer exists its text
                ' is empty and the last row is used instead. Example: with 5 rows and Row=4
                ' deleted, 4 rows remain (handles 0 to 3), handle 4 reads as empty, so Row becomes
                ' 3 and that record is shown.
                If GridView2.RowCount <> 0 Then
                    obj = GridView2.GetRowCellDisplayText(Row, "Código Motivo")
                    If obj = "" Then
                        Row = GridView2.RowCount - 1
                        obj = GridView2.GetRowCellDisplayText(Row, "Código Motivo")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(obj, False)
                Else
                    ' No rows remain, so the form is just cleared.
                    LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaCampos()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while a new record is being typed; otherwise the user must confirm.
    ''' </summary>
    Private Sub FechaTela()
        Try

            If VariavelGravacao = False Then
                Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, ClassesDraveDex.Configuracoes.Config.paf_nome) = Windows.Forms.DialogResult.Yes Then
                    Me.Close()
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
            End If

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves to the next grid row. Example: with 5 rows and row 2 selected, row 3's code is loaded
    ''' and focused; with row 4 selected, 4+1 equals RowCount 5 and nothing happens. An empty code
    ''' on the next row ends the move without loading anything.
    ''' </summary>
    Private Sub ProximoRegistro()
        Dim Codigo$
        Try

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            Codigo$ = GridView2.GetRowCellDisplayText(Row + 1, "Código Motivo")

            If Codigo$ = "" Then Exit Sub

            SelecionaRegistro(Codigo$, False)

            ' Focus is moved only after the record loads, so the grid and the fields stay in step.
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ProximoRegistro; at row 0 it does nothing, otherwise it loads and focuses the row
    ''' above the selected one.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try

            If GridView2.RowCount = 0 Then Exit Sub

            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub

            Row = GridView2.GetSelectedRows(0)

            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Motivo"), False)

            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record for the focused grid row; negative handles, which DevExpress uses for group
    ''' rows and for no focused row, are ignored.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim Codigo As String

        Try

            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub

            Codigo = GridView2.GetRowCellDisplayText(Row, "Código Motivo")

            SelecionaRegistro(Codigo, False)

        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quick-search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The search text is cleared first so ModoCarregamentoGrade takes the full-load path instead
    ''' of reapplying the filter; PageLoad shows this button only in local mode.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, ClassesDraveDex.Configuracoes.Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Filters the grid using the quick-search text and the chosen criterion. Indexes 0 and 2 call
    ''' the numeric procedure with the text formatted as a number; index 1 calls the text procedure
    ''' with the text wrapped in % signs (for example "abc" becomes "%abc%"). The combo's caption
    ''' goes as the first argument in both cases. An empty search text is rejected with a message.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            Dim Query As String
            If txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0, 2

                    Query = "Execute Motivos_Pontos_Franquia_Filtra_Grade_Numero " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 1

                    Query = "Execute Motivos_Pontos_Franquia_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            End Select

            If FuncoesDados.CarregaGridTotalLocal(ClassesDraveDex.Configuracoes.Config.ConexaoDados, GridControl2, Query, ClassesDraveDex.Configuracoes.Config.TemWEB) = False Then FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, ClassesDraveDex.Configuracoes.Config.paf_nome) : Exit Sub

            ' An empty result leaves the grid empty and sends focus back to the search box for
            ' another try.
            If GridView2.RowCount = 0 Then
                FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, ClassesDraveDex.Configuracoes.Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ClassesDraveDex.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesDraveDex.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each criterion change resets the search box through EscolheCriterio.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Clears the search text and sets its input rules to match the index mapping in FiltraGrade:
    ''' indexes 0 and 2 accept only digits, up to 8; index 1 accepts any text, up to 50. A new
    ''' criterion must be added to both Select Case blocks.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.SoNumeros
                    txtBuscaRapida.MaxLength = 8
                Case 1
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Padrao
                    txtBuscaRapida.MaxLength = 50
            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Left arrow in the criterion combo returns focus to the search box.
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

    ''' <summary>
    ''' Works only outside insert mode. Because it runs on key up, the grid has already moved its
    ''' focused row, so SelecionaLinhaGrid reads the new row; Enter also moves focus to the code
    ''' field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try

            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCodigoMotivo.Focus()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A click loads the clicked row's record unless a new record is being typed.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Expands all groups after grouping so the data rows stay visible without manual expanding.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Page Down and Page Up move between records only outside insert mode; Escape always goes to
    ''' FechaTela, which itself refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                End If
            End If

            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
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
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs the filter only when criterion index 2 is selected.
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
    ''' On the first paint only, picks the starting focus: the search box in web mode or when the
    ''' grid has rows, otherwise the name box, since PageLoad has already started insert mode on an
    ''' empty list. The flag is then cleared so later repaints do not move the focus.
    ''' </summary>
    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela Then
                If ClassesDraveDex.Configuracoes.Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtNomeMotivo.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quantity box submits the form: it inserts while in insert mode, otherwise it
    ''' updates the loaded record.
    ''' </summary>
    Private Sub txtQtdePontos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdePontos.KeyDown
        Try

            If e.KeyCode = Keys.Enter Then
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

    ''' <summary>
    ''' The toolbar exit button uses the same confirmation and insert-mode check as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar navigation is blocked during an insert, like Page Up and Page Down.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnAnterior_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' One button both starts an insert and saves it, depending on VariavelGravacao.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuCancelar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuGravar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnMenuExcluir_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Moves focus to the quick-search box.
    ''' </summary>
    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception

        End Try
    End Sub

End Class
