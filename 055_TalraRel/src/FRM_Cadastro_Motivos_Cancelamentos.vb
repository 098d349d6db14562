' Maintains the list of cancellation reasons in a DevExpress form: a grid lists the records, edit
' fields show one record, and inserts, updates, deletes and filters are sent as "Execute ..."
' command strings through UsarCLS helpers. VariavelGravacao splits the form into browse mode and
' insert mode; IniciaGravacao enters insert mode, BotaoInserir saves and either stays there or
' calls FinalizaGravacao, and BotaoCancela leaves without saving. Row, the last grid row handle,
' is shared by loading, navigation and deletion to keep the grid focus and the edit fields on the
' same record. When UsarCLS.TemWEB is true the grid is not loaded on open and is emptied after
' each write, so only filters fill it. Most routines store their name in UsarCLS.RotinaErro before
' working and pass caught errors to MontaMsgErro and MontaInsertErro.
Imports FuncoesDados

Partial Public Class FRM_Cadastro_Motivos_Cancelamentos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Permission flags set by the caller before the form opens: Inserir gates IniciaGravacao,
    ''' Gravar gates BotaoGravar and Excluir gates BotaoExcluir; each refusal shows "Acesso
    ''' negado!".
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True only while a new record is being typed; it blocks navigation, grid clicks and closing,
    ''' and makes Enter in the name field insert instead of update.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Last selected grid row handle, kept as Double and converted implicitly wherever a handle is
    ''' needed; ModoCarregamentoGrade refocuses it after a reload and BotaoExcluir reuses it to pick
    ''' the row after a delete.
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' Set by InserirRegistro to the GUID sent with the new record, so FinalizaGravacao can fetch
    ''' that record before its numeric code is known.
    ''' </summary>
    Dim GUID As String
    ''' <summary>
    ''' Stays true only until the first Paint, so the initial focus choice runs once.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closes the form when PageLoad reports failure; exceptions here are swallowed without a
    ''' message.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If PageLoad() = False Then
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Prepares the form: clears the fields, picks the text search option and, outside web mode,
    ''' loads the grid and shows the selected row or opens insert mode on an empty table; returns
    ''' False only when the grid load fails or an exception is caught.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Motivos de Cancelamento"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"
            LimpaCampos()
            VariavelGravacao = False

            ' Index 1 is one of the options FiltraGrade treats as a text search with wildcards.
            cBoxPesquisa.SelectedIndex = 1

            If UsarCLS.TemWEB = False Then

                btRestaurar.Visible = True

                If ModoCarregamentoGrade() = False Then
                    Return False
                End If

                ' GetSelectedRows(0) gives the first selected handle, which is stored in Row and
                ' used to fill the edit fields from that row's code.
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Cancelamento"), False)
                End If

                ' An empty table starts insert mode directly; Load = True makes a missing Inserir
                ' permission exit silently instead of showing a refusal.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If

            End If

            aRetorn = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Refreshes the grid: with text in the quick search box it reapplies that filter and returns
    ''' True, so a refresh keeps the user's filter; otherwise it runs the full load command. It
    ''' returns False only when the load fails or throws.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"


        Try
            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()
                Return True

            End If

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Motivos_Cancelamento_Carrega_Grade", UsarCLS.TemWEB) = False Then
                Return False
            End If

            aRetorn = True

            ' An empty result still counts as success; focus goes to the search box and the grid's
            ' Visible flag is left unchanged.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Return aRetorn
            End If

            GridControl2.Visible = True

            GridControl2.Focus()

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

        ' Restores focus to the stored row handle in its own Try, so an out-of-range handle after
        ' a reload cannot change the result already decided above.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try

        Return aRetorn

    End Function
    ''' <summary>
    ''' Switches the toolbar to insert mode: the New button is relabelled so its next click saves,
    ''' Cancel gets F4, and Save and Delete are disabled with their shortcuts cleared.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = 0
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = 0

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Switches the toolbar back to browse mode: Cancel is disabled, Save takes F5 and Delete takes
    ''' F6, undoing DesabilitaBotoesToolBar.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = 0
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
    ''' Enters insert mode only when Inserir is granted; Load suppresses the denial message when
    ''' called during page load.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Inserir = False Then
                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If

            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            ' Fields are cleared after the toolbar switch, so the operator box shows the current
            ' user for the new record.
            LimpaCampos()
            txtNomeMotivo.Focus()

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves insert mode after a save: reloads the new record by its GUID so lblCodigoCancelamento
    ''' receives the code the database assigned, then in local mode reloads the grid and focuses the
    ''' row with that code.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "FinalizaGravacao"

        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            SelecionaRegistro(GUID, True)

            ' In web mode the grid is emptied rather than reloaded, so no row is refocused.
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Return True
            Else

                If ModoCarregamentoGrade() = False Then
                    Return False
                End If

                If GridView2.RowCount <> 0 Then
                    ' Linear scan by displayed code; for example, if the new code "12" sits at row
                    ' 3, row 3 gets focus and the loop stops.
                    For i As Integer = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(i, "Código Cancelamento") = lblCodigoCancelamento.Text Then
                            GridView2.FocusedRowHandle = i
                            Exit For
                        End If
                    Next
                End If

            End If

            aRetorn = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Builds and runs the insert command with name, operator and a fresh GUID as arguments; the
    ''' GUID is kept in the field so FinalizaGravacao can look the record up afterwards.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "InserirRegistro"

        Try

            Dim aUpdate As String
            GUID = System.Guid.NewGuid.ToString()

            ' aUpdate starts as Nothing, which VB string concatenation treats as an empty string,
            ' so the first += yields just the command text.
            aUpdate += "Execute Motivos_Cancelamento_Inserir_Registro "
            aUpdate += Formata_Texto_Dados(txtNomeMotivo.Text)
            aUpdate += "," & (Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome))
            aUpdate += "," & (Formata_Texto_Dados(GUID))

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, aUpdate, UsarCLS.TemWEB) = False Then
                Return False
            End If

            aRetorn = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Builds and runs the update command with name, operator, the current date and time, and the
    ''' code shown in lblCodigoCancelamento as the record key.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "UpdateRegistro"

        Try

            Dim aUpdate As String

            aUpdate += "Execute Motivos_Cancelamento_Update_Registro "
            aUpdate += Formata_Texto_Dados(txtNomeMotivo.Text)
            aUpdate += "," & (Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome))
            aUpdate += "," & (Formata_Data_Dados_ST(Now))
            aUpdate += "," & (Formata_Numerico_Dados(lblCodigoCancelamento.Text))

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, aUpdate, UsarCLS.TemWEB) = False Then
                Return False
            End If


            aRetorn = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Loads one record into the edit fields; TemGUID chooses between a text GUID lookup and a
    ''' numeric code lookup. Fields are cleared first, so an empty result leaves them blank with the
    ''' current user as operator.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim aRetorn As Boolean = False

        UsarCLS.RotinaErro = "SelecionaRegistro1"

        Try

            LimpaCampos()
            Dim aStrSelect As String
            Dim aDataSet As DataSet

            If TemGUID = True Then
                aStrSelect = "Execute Motivos_Cancelamento_Seleciona_Registro_GUID " & (Formata_Texto_Dados(Codigo))
            Else
                aStrSelect = "Execute Motivos_Cancelamento_Seleciona_Registro " & (Formata_Numerico_Dados(Codigo))
            End If

            aDataSet = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, aStrSelect, UsarCLS.TemWEB)

            UsarCLS.RotinaErro = "SelecionaRegistro2"

            ' Each pass reads row 0, so only the first returned row reaches the fields, and zero
            ' rows skips the loop entirely.
            For i As Integer = 0 To aDataSet.Tables(0).Rows.Count - 1
                If IsDBNull(aDataSet.Tables(0).Rows(0)("Código Cancelamento")) = False Then lblCodigoCancelamento.Text = Convert.ToString(aDataSet.Tables(0).Rows(0)("Código Cancelamento"))
                If IsDBNull(aDataSet.Tables(0).Rows(0)("Operador")) = False Then txtOperador.Text = Convert.ToString(aDataSet.Tables(0).Rows(0)("Operador"))
                If IsDBNull(aDataSet.Tables(0).Rows(0)("Data Atualização")) = False Then
                    ' A stored 01/01/1900 date is shown as an empty box rather than a real date.
                    If aDataSet.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' The short date string depends on the current culture; Mid keeps at most
                        ' 11 characters and Trim removes padding.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(aDataSet.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If IsDBNull(aDataSet.Tables(0).Rows(0)("Cancelamento")) = False Then txtNomeMotivo.Text = Convert.ToString(aDataSet.Tables(0).Rows(0)("Cancelamento"))
            Next

            aRetorn = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Runs in Finally so the wait cursor is reset even when the lookup throws.
            Cursor.Current = Cursors.Default
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Resets the edit fields; the operator defaults to the logged-in user name instead of blank.
    ''' </summary>
    Private Sub LimpaCampos()
        UsarCLS.RotinaErro = "LimpaCampos"

        Try
            lblCodigoCancelamento.Text = ""
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtNomeMotivo.Text = ""
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only the reason name is mandatory; when it is blank, a warning is shown, focus returns to
    ''' the field and False is returned.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"

        Try

            If txtNomeMotivo.Text = "" Then
                MsgBox("Formato inválido: Nome do Cartão em branco!", 48, UsarCLS.paf_nome)
                txtNomeMotivo.Focus()
                Return aRetorn
            End If


            aRetorn = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        Return aRetorn
    End Function
    ''' <summary>
    ''' Two-step New button: in browse mode it only starts insert mode, and in insert mode it
    ''' validates, inserts and asks whether to keep adding records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "BotaoInserir"

        Try
            If VariavelGravacao = True Then

                If VerificaCamposObrigatorio() = False Then
                    Return False
                End If

                If InserirRegistro() = False Then
                    Return False
                End If

                ' DoEvents lets pending UI messages run before the modal question appears.
                Application.DoEvents()
                ' 6 is compared as the Yes answer, matching MsgBoxResult.Yes; Yes keeps insert
                ' mode active and clears the fields for the next record.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = 6 Then
                    LimpaCampos()
                    If UsarCLS.TemWEB = False Then
                        ' Local mode reloads the grid so the record just inserted appears in the
                        ' list while insert mode continues.
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNomeMotivo.Focus()
                Else
                    ' Answering No leaves insert mode and shows the inserted record through its
                    ' GUID.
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

        Return aRetorn
    End Function
    ''' <summary>
    ''' Abandons insert mode without saving and reloads the record of the selected grid row; with an
    ''' empty grid the fields stay cleared.
    ''' </summary>
    Private Function BotaoCancela() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "BotaoCancela1"

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()

            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)


                Dim aCodigo
                aCodigo = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
                UsarCLS.RotinaErro = "BotaoCancela2"
                SelecionaRegistro(aCodigo, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


        Return aRetorn
    End Function
    ''' <summary>
    ''' Saves edits to the shown record, checking in order that a record is loaded, Gravar is
    ''' granted, the name is filled and the user confirms; an answer of 7 (No) stops before any
    ''' write.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "BotaoGravar1"

        Try

            If lblCodigoCancelamento.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Return aRetorn
            End If

            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Return aRetorn
            End If

            If VerificaCamposObrigatorio() = False Then
                Return False
            End If

            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = 7 Then
                Return False
            End If

            If UpdateRegistro() = False Then
                Return False
            End If

            ' After the update, local mode reloads the grid and keeps the fields, while web mode
            ' empties both the fields and the grid.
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

        Return aRetorn
    End Function
    ''' <summary>
    ''' Deletes the shown record after permission and confirmation checks, then loads a neighbouring
    ''' record so the fields do not keep showing the deleted one.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim aRetorn As Boolean = False
        UsarCLS.RotinaErro = "BotaoExcluir1"

        Try

            If lblCodigoCancelamento.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Return aRetorn
            End If

            If Excluir = False Then
                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Return aRetorn
            End If

            ' An answer of 7 (No) cancels before the delete command is built.
            If MontaMsgBox("Deseja excluir o motivo:" & txtNomeMotivo.Text & "?", 5, UsarCLS.paf_nome) = 7 Then
                Return False
            End If

            Dim aUpdate As String
            aUpdate = "Execute Motivos_Cancelamento_Delete_Registro " & (Formata_Numerico_Dados(lblCodigoCancelamento.Text))

            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, aUpdate, UsarCLS.TemWEB) = False Then
                Return False
            End If

            If UsarCLS.TemWEB = False Then

                If ModoCarregamentoGrade() = False Then
                    Return False
                End If

                ' Row still holds the handle from before the delete, so the next record slides
                ' into that position; for example, with 5 rows and row 4 deleted, the reload has 4
                ' rows, row 4 shows no code, and row 3 becomes Row and gets focus.
                If GridView2.RowCount <> 0 Then
                    Dim aCodigo
                    aCodigo = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")

                    If aCodigo = "" Then
                        Row = GridView2.RowCount - 1
                        aCodigo = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(aCodigo, False)
                Else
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


        Return aRetorn
    End Function

    ''' <summary>
    ''' Closes the form only from browse mode and after a Yes answer; in insert mode it only warns.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Moves to the next grid row and loads its record; it does nothing on an empty grid or on the
    ''' last row, e.g. with 5 rows and row 4 selected, 4 + 1 = 5 exits.
    ''' </summary>
    Private Sub ProximoRegistro()


        UsarCLS.RotinaErro = "ProximoRegistro1"


        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            Dim aCodigo As String

            aCodigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Cancelamento")

            ' A next row that shows no code stops the move instead of loading a blank lookup.
            If aCodigo = "" Then
                Exit Sub
            End If

            SelecionaRegistro(aCodigo, False)
            ' Focus moves only after the fields are filled, so Row records the row the user moved
            ' from.
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Moves to the previous grid row and loads its record; it stops on an empty grid or when the
    ''' first selected row is already 0.
    ''' </summary>
    Private Sub AnteriorRegistro()

        UsarCLS.RotinaErro = "AnteriorRegistro1"


        Try

            Dim aCodigo As String

            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            aCodigo = GridView2.GetRowCellDisplayText(Row - 1, "Código Cancelamento")

            SelecionaRegistro(aCodigo, False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Loads the record of the focused row; negative DevExpress row handles are skipped.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"


        Try
            Row = GridView2.FocusedRowHandle

            If Row < 0 Then
                Exit Sub
            End If

            ' The displayed code is converted to Integer; a non-numeric text throws and is
            ' reported by the Catch, and the value goes back to text when passed on.
            Dim aCode As Integer = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")

            SelecionaRegistro(aCode, False)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try


    End Sub

#Region "Teclas Especiais"
    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Navigation buttons are ignored in insert mode so the unsaved entry is not replaced by
    ''' another record.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Enter (key code 13) in the quick search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = 13 Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the search text first makes ModoCarregamentoGrade run the full load instead of
    ''' reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", 16, UsarCLS.paf_nome)
            Else
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Filters the grid by the search box using the option in cBoxPesquisa: index 0 sends a numeric
    ''' value, and indexes 1 and 2 send the text wrapped in % wildcards, so "ped" is sent as
    ''' "%ped%". The option's text is passed as the first argument.
    ''' </summary>
    Private Sub FiltraGrade()

        UsarCLS.RotinaErro = "FiltraGrade1"

        Dim aStrFiltro As String

        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", 48, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0
                    aStrFiltro = "Execute Motivos_Cancelamento_Filtra_Grade_Numerico " & (Formata_Texto_Dados(cBoxPesquisa.Text)) & "," & (Formata_Numerico_Dados(txtBuscaRapida.Text))

                Case 1, 2
                    aStrFiltro = "Execute Motivos_Cancelamento_Filtra_Grade_Texto " & (Formata_Texto_Dados(cBoxPesquisa.Text)) & "," & (Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%"))

            End Select


            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, aStrFiltro, UsarCLS.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar a lista!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If

            ' A filter with no matches shows a notice and returns focus to the search box.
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
    ''' <summary>
    ''' Filter button; does the same as pressing Enter in the search box.
    ''' </summary>
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Changing the search option clears the box and sets its input rules: the numeric option takes
    ''' whole numbers up to 4 characters, and the text options take up to 50.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Texto
                    txtBuscaRapida.MaxLength = 50
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Inteiro
                    txtBuscaRapida.MaxLength = 4
            End Select

            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Grid keys in browse mode: Enter loads the focused row and moves to the name field; Down,
    ''' Page Down, Up and Page Up (40, 34, 38, 33) load the row after the move, because KeyUp fires
    ''' once focus has changed.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        UsarCLS.RotinaErro = "GridView2_KeyUp1"
        Try

            If VariavelGravacao = False Then

                If e.KeyCode = 13 Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    txtNomeMotivo.Focus()
                    Exit Sub
                End If

                UsarCLS.RotinaErro = "GridView2_KeyUp2"

                If e.KeyCode = 40 Or e.KeyCode = 34 Or e.KeyCode = 38 Or e.KeyCode = 33 Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' A click loads the focused row in browse mode; in insert mode it only warns, so the entry is
    ''' not replaced.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If VariavelGravacao = False Then
            SelecionaLinhaGrid()
        Else
            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
        End If
    End Sub
    ''' <summary>
    ''' Expands every group after grouping, so rows are not hidden inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' New button; BotaoInserir decides between starting insert mode and saving the new record.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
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
    ''' <summary>
    ''' Form-wide keys: Page Down (34) and Page Up (33) move between records only in browse mode,
    ''' while Esc (27) always calls FechaTela, which checks insert mode itself.
    ''' </summary>
    Private Sub FRM_Cadastro_Motivos_Cancelamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = 34 Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                End If

                If e.KeyCode = 33 Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If

            If e.KeyCode = 27 Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Enter in the name field saves: it inserts in insert mode and updates the shown record
    ''' otherwise.
    ''' </summary>
    Private Sub txtNomeMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeMotivo.KeyDown
        Try
            If e.KeyCode = 13 Then
                If VariavelGravacao = True Then
                    BotaoInserir()
                Else
                    BotaoGravar()
                End If
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region " Menus "

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' On the first paint, web mode or a filled grid puts focus in the search box, and an empty
    ''' grid puts it in the name field; AberturaTela then becomes false so later repaints do not
    ''' move focus.
    ''' </summary>
    Private Sub FRM_Cadastro_Motivos_Cancelamentos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela = True Then
                If UsarCLS.TemWEB = True Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtNomeMotivo.Focus()
                End If
            End If

            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
