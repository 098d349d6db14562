' Runs a DevExpress form for maintaining cancellation reasons. A grid lists the existing records,
' a detail area shows the selected one, and toolbar items or keys insert, update or delete rows
' through stored procedures run by helpers from the shared library. The flag VariavelGravacao
' separates insert mode from browse mode. While it is set, grid navigation is ignored, closing is
' refused, and the toolbar captions and shortcuts are swapped by DesabilitaBotoesToolBar and
' HabilitaBotoesToolBar. The detail fields are filled only by SelecionaRegistro, keyed either by a
' numeric code from the grid or by the GUID generated at insert time, and cleared by LimpaCampos.
' When Config.TemWEB is set, the grid is not loaded on opening and is emptied after writes instead
' of being reloaded.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.FuncoesDados
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.VariaveisPublicas
Imports ClassesMisterChefNet.Configuracoes
Imports System.Drawing.Printing
Public Class FRM_Cadastro_Motivos_Cancelamentos

    ''' <summary>
    ''' Handle of the grid row last selected or focused, shared by loading, navigation and deletion
    ''' so that a reload can restore the user's place. It is held as Double and implicitly converted
    ''' wherever it is used as a row handle.
    ''' </summary>
    Dim Row As Double
    ''' <summary>
    ''' True while a new record is being typed (insert mode). Set by IniciaGravacao and cleared by
    ''' FinalizaGravacao, BotaoCancela and PageLoad.
    ''' </summary>
    Dim VariavelGravacao As Boolean = False
    ''' <summary>
    ''' GUID created by InserirRegistro and sent with the insert, so FinalizaGravacao can reload the
    ''' new row without knowing its numeric code.
    ''' </summary>
    Dim GuidRegistro As String
    ''' <summary>
    ''' Permission flags checked before each write. Nothing in this form sets them, so they must be
    ''' assigned before the form loads; left False, every insert, update and delete is refused.
    ''' </summary>
    Public Inserir, Gravar, Excluir As Boolean
    ''' <summary>
    ''' Lets the Paint handler choose the initial focus on the first paint only; it is cleared
    ''' afterwards.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the custom skin assembly with the DevExpress skin manager before anything
        ' loads, so the form can use that skin.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            ' A False result from PageLoad closes the form at once. An exception here is swallowed
            ' and leaves the form open.
            If Not PageLoad() Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form: sets the error context, clears the fields and picks a search criterion.
    ''' When TemWEB is off, it also loads the grid and shows its selected row; an empty grid drops
    ''' straight into insert mode. Returns False on a grid load failure or an exception, which makes
    ''' the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        Try
            FormularioProgramaErro = "Cadastro de Motivos de Cancelamento"
            ExeProgramaErro = "Mister Chef Principal"
            LimpaCampos()
            VariavelGravacao = False
            ' Index 1 selects the reason-text criterion. If this changes the index,
            ' cBoxPesquisa_SelectedIndexChanged runs, clearing the search box and switching it to
            ' text input of up to 50 characters.
            cBoxPesquisa.SelectedIndex = 1
            If Not Config.TemWEB Then
                btRestaurar.Visible = True
                'Carregar Grade
                If Not ModoCarregamentoGrade() Then
                    Return False
                End If
                If GridView2.RowCount <> 0 Then
                    ' GetSelectedRows(0) takes the first selected handle; the row's code column
                    ' text is then used to load the record by number.
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Cancelamento"), False)
                End If
                ' DataRowCount counts data rows only. With none, insert mode starts with
                ' Load=True, so a missing Inserir permission stays silent instead of showing a
                ' message.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If
            End If
            Return True
        Catch EX As Exception
            MontaMsgErro(EX.Message, True)
            MontaInsertErro(EX.Message)
        End Try
    End Function

    ''' <summary>
    ''' Refills the grid. If the quick-search box has text, it reapplies that filter through
    ''' FiltraGrade and returns True whatever the filter finds. Otherwise it loads the full list
    ''' with Motivos_Cancelamento_Carrega_Grade. Afterwards it tries to refocus the handle kept in
    ''' Row, so a reload keeps the user's place when that handle still exists.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If
            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Motivos_Cancelamento_Carrega_Grade", Config.TemWEB) Then
                Return False
            Else
                ModoCarregamentoGrade = True
                ' An empty full list still returns True, but focus moves to the search box and the
                ' row restore below is skipped.
                If GridView2.RowCount = 0 Then
                    txtBuscaRapida.Focus()
                    Exit Function
                End If
                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch EX As Exception
            MontaMsgErro(EX.Message, True)
            MontaInsertErro(EX.Message)
        End Try
        Try
            ' Row may point past the end after a shorter reload; any error from this assignment is
            ' ignored.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar in insert mode. The New item now means save and Cancel gets F4, while Save
    ''' and Delete lose their shortcuts and are disabled, so a loaded record can't be changed
    ''' mid-insert.
    ''' </summary>
    Private Sub DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F4)
            btnMenuGravar.Enabled = False
            btnMenuGravar.ItemShortcut = DevExpress.XtraBars.BarShortcut.Empty
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ItemShortcut = DevExpress.XtraBars.BarShortcut.Empty
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Browse-mode counterpart of DesabilitaBotoesToolBar: Save on F5, Delete on F6, Cancel
    ''' disabled.
    ''' </summary>
    Private Sub HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ItemShortcut = DevExpress.XtraBars.BarShortcut.Empty
            btnMenuGravar.Enabled = True
            btnMenuGravar.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F5)
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(Keys.F6)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enters insert mode only if Inserir allows it. Load suppresses the access-denied message when
    ''' PageLoad calls this automatically. Clearing the fields leaves the code label empty and
    ''' prefills the operator with the current user.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Not Inserir Then
                If Not Load Then
                    MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                End If
                Exit Sub
            End If
            VariavelGravacao = True
            DesabilitaBotoesToolBar()
            LimpaCampos()
            txtNomeMotivo.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after a successful insert. It restores the browse toolbar and reloads the
    ''' new record by its GUID. With TemWEB it then empties the grid; otherwise it reloads the grid
    ''' and focuses the row whose code matches the one just shown.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()

            ' Must run before the grid scan below, because it fills lblCodigoCancelamento, the
            ' value the loop compares against.
            SelecionaRegistro(GuidRegistro, True)

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Return True
            Else

                If Not ModoCarregamentoGrade() Then
                    Return False
                End If

                If GridView2.RowCount <> 0 Then
                    ' Linear scan comparing display text. For example, if the new record got code
                    ' 12 and sits at handle 7, handle 7 is focused. With no match, focus stays
                    ' where ModoCarregamentoGrade left it.
                    For I = 0 To GridView2.RowCount - 1
                        If GridView2.GetRowCellDisplayText(I, "Código Cancelamento") = lblCodigoCancelamento.Text Then
                            GridView2.FocusedRowHandle = I
                            Exit For
                        End If
                    Next
                End If
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds the insert call from the reason text, the current user name and a fresh GUID, in that
    ''' order, and keeps the GUID in GuidRegistro for FinalizaGravacao. Returns False when the
    ''' shared helper reports failure or an exception is raised.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False

        Try
            GuidRegistro = Guid.NewGuid.ToString()
            Dim SQLCommand As String
            ' SQLCommand starts as Nothing, which VB string concatenation treats as an empty
            ' string.
            SQLCommand += "Execute Motivos_Cancelamento_Inserir_Registro "
            SQLCommand += Formata_Texto_Dados(txtNomeMotivo.Text)
            SQLCommand += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            SQLCommand += "," & Formata_Texto_Dados(GuidRegistro)

            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, SQLCommand, Config.TemWEB) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends the edited text, the current user, the current date and time and, last, the numeric
    ''' code to the update procedure. The argument order differs from the insert, which has no date
    ''' and ends with the GUID instead.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Dim SQLCommand As String
        Try
            SQLCommand += "Execute Motivos_Cancelamento_Update_Registro "
            SQLCommand += Formata_Texto_Dados(txtNomeMotivo.Text)
            SQLCommand += "," & Formata_Texto_Dados(Config.ConfigUsuarioNome)
            SQLCommand += "," & Formata_Data_Dados_ST(CStr(Now), "-", False)
            SQLCommand += "," & Formata_Numerico_Dados(lblCodigoCancelamento.Text)

            If Not ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(ConexaoFuncoesDados, SQLCommand, Config.TemWEB) Then
                Return False
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads one record into the detail fields; Codigo is a GUID when TemGUID is True and a numeric
    ''' code otherwise. Fields are cleared first, so if no row comes back the form shows blanks,
    ''' with the operator set to the current user, and the function still returns True. The wait
    ''' cursor is restored in Finally on every path.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Dim DSTemp As DataSet
        Dim J As Integer
        Dim SQLCommand As String
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            LimpaCampos()
            If TemGUID Then
                SQLCommand = "Execute Motivos_Cancelamento_Seleciona_Registro_GUID " & Formata_Texto_Dados(Codigo)
            Else
                SQLCommand = "Execute Motivos_Cancelamento_Seleciona_Registro " & Formata_Numerico_Dados(Codigo)
            End If
            DSTemp = ComCLS.RetornaDataSet(ConexaoFuncoesDados, SQLCommand, Config.TemWEB, True)
            ' Each column is copied only when it is not DBNull, so a null column keeps the value
            ' LimpaCampos left. Every pass reads the first row of the result.
            For J = 0 To DSTemp.Tables(0).Rows.Count - 1
                If Not IsDBNull(DSTemp.Tables(0).Rows(0).Item("Código Cancelamento")) Then
                    lblCodigoCancelamento.Text = Convert.ToString(DSTemp.Tables(0).Rows(0).Item("Código Cancelamento"))
                End If
                If Not IsDBNull(DSTemp.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(DSTemp.Tables(0).Rows(0).Item("Operador"))
                End If
                If Not IsDBNull(DSTemp.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' A stored date of 01/01/1900 is shown as empty. Any other value is converted
                    ' to a date, formatted as a short date string and cut to at most 11
                    ' characters.
                    If DSTemp.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(DSTemp.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(DSTemp.Tables(0).Rows(0).Item("Cancelamento")) Then
                    txtNomeMotivo.Text = Convert.ToString(DSTemp.Tables(0).Rows(0).Item("Cancelamento"))
                End If
            Next
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Resets the detail area. The operator field is prefilled with the logged-in user rather than
    ''' left blank, which is also what a new record shows.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            lblCodigoCancelamento.Text = ""
            txtOperador.Text = Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtNomeMotivo.Text = ""

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only the reason text is required. An empty value shows a warning, moves focus to the field
    ''' and returns False; text made only of spaces passes.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False

        Try
            If txtNomeMotivo.Text = "" Then
                MsgBox("Formato inválido: Nome do Cartão em branco!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtNomeMotivo.Focus()
                Exit Function
            End If
            Return True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Handles the New/save toolbar item and Enter in the name field. In browse mode it only calls
    ''' IniciaGravacao. In insert mode it validates, inserts, then asks whether to add more: Yes (6)
    ''' stays in insert mode with cleared fields and a refreshed or emptied grid, while any other
    ''' answer goes through FinalizaGravacao to show the saved record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            If VariavelGravacao = True Then
                If Not VerificaCamposObrigatorio() Then
                    Return False
                End If

                If Not InserirRegistro() Then
                    Return False
                End If
                ' Lets pending window messages run before the modal question appears.
                System.Windows.Forms.Application.DoEvents()

                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = 6 Then 'Sim
                    LimpaCampos()
                    If Not Config.TemWEB Then
                        ' The return value is ignored here, so a failed reload does not undo the
                        ' insert that already happened.
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNomeMotivo.Focus()
                    Exit Function
                Else
                    FinalizaGravacao()
                    txtBuscaRapida.Focus()
                    Exit Function
                End If

            End If
            IniciaGravacao(False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without writing anything and reloads the grid's selected row, if there is
    ''' one, into the detail fields.
    ''' </summary>
    Private Function BotaoCancela() As Boolean
        BotaoCancela = False
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaCampos()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Codigo
                Codigo = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
                SelecionaRegistro(Codigo, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Updates the shown record after checks in this order: a record must be loaded (code label not
    ''' empty), Gravar must be granted, the reason must not be empty, and the user must confirm. No
    ''' (7) stops without writing. After the update the grid is reloaded, or with TemWEB the fields
    ''' and grid are cleared.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Try
            If lblCodigoCancelamento.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            If Not Gravar Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If Not VerificaCamposObrigatorio() Then
                Return False
            End If

            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = 7 Then 'Não
                Return False
            End If

            If Not UpdateRegistro() Then
                Return False
            End If


            If Not Config.TemWEB Then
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
    ''' Deletes the shown record after the same loaded-record and permission checks plus a
    ''' confirmation, then picks what to show next. The delete goes through Config.ConexaoDados,
    ''' while the insert and update use ConexaoFuncoesDados.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Dim SQLCommand As String
        Try
            If lblCodigoCancelamento.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            If Not Excluir Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir o motivo:" & txtNomeMotivo.Text & "?", 5, Config.paf_nome) = 7 Then 'Não
                Return False
            End If

            SQLCommand = "Execute Motivos_Cancelamento_Delete_Registro " & Formata_Numerico_Dados(lblCodigoCancelamento.Text)
            If Not ComCLS.DeletaRegistro(Config.ConexaoDados, SQLCommand, Config.TemWEB) Then
                Return False
            End If
            If Not Config.TemWEB Then
                If Not ModoCarregamentoGrade() Then
                    Return False
                End If
                ' After the reload, Row still holds the deleted record's handle, so whichever row
                ' now sits at that position is shown. If its text is empty, the last row is used
                ' instead. For example, deleting handle 4 of five rows leaves handles 0 to 3, so
                ' handle 3 is focused and loaded.
                Dim CodProd As Object
                If GridView2.RowCount <> 0 Then
                    CodProd = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
                    If CodProd = "" Then
                        Row = GridView2.RowCount - 1
                        CodProd = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
                        GridView2.FocusedRowHandle = Row
                    End If

                    SelecionaRegistro(CodProd, False)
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
    ''' Closes the form only outside insert mode and only after a Yes answer. During an insert it
    ''' shows a reminder and the form stays open.
    ''' </summary>
    Private Sub FechaTela()
        Try

            If VariavelGravacao = False Then
                System.Windows.Forms.Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = 6 Then 'Sim
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row. It does nothing on an empty grid, on the last row, or when the
    ''' next row's code text is empty. The record is loaded first and focus moves afterwards.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Cancelamento")
            If Codigo = "" Then Exit Sub
            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro without the empty-code check; at handle 0 nothing happens.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Cancelamento"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the focused row. Negative handles, which DevExpress uses for group rows and other
    ''' special rows, are ignored. The code text is converted to Integer and back to text for
    ''' SelecionaRegistro, so non-numeric text raises an error that goes to the shared error
    ''' handlers.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Dim Codigo As Integer
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Codigo = GridView2.GetRowCellDisplayText(Row, "Código Cancelamento")
            SelecionaRegistro(Codigo, False)
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs FiltraGrade; e.Handled is left False, so the key is not marked as consumed.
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

    Private Sub btRestaurar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            ' Clearing the search text first makes ModoCarregamentoGrade load the full list
            ' instead of reapplying the filter.
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from a filter procedure chosen by the criterion index, passing the
    ''' criterion's display text as the first argument. Index 0 sends the value as a number. Indexes
    ''' 1 and 2 send it as text wrapped in % on both sides; typing mesa, for example, sends %mesa%.
    ''' An empty result leaves the grid empty and shows a message.
    ''' </summary>
    Private Sub FiltraGrade()
        Dim SQLCommand As String
        Try
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If

            Select Case cBoxPesquisa.SelectedIndex
                Case 0  'Código Cancelamento
                    SQLCommand = "Execute Motivos_Cancelamento_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 1, 2 'Motivo, Operador
                    SQLCommand = "Execute Motivos_Cancelamento_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, SQLCommand, Config.TemWEB) Then
                MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)
                Exit Sub
            End If
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search box and sets its input mode for the chosen criterion: integers of up to 4
    ''' digits for the code, text of up to 50 characters for the reason or operator. This matches
    ''' the numeric or text filter that FiltraGrade will use.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Texto
                    txtBuscaRapida.MaxLength = 50
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Somente_Inteiro
                    txtBuscaRapida.MaxLength = 4
            End Select
            txtBuscaRapida.Focus()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Outside insert mode, Enter loads the focused row and moves to the name field for editing.
    ''' Arrow and page keys load the row reached, since KeyUp fires after the grid has moved focus.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Return Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    txtNomeMotivo.Focus()
                    Exit Sub

                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the grid during an insert is refused with a reminder, so the typed data is kept.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        If VariavelGravacao = False Then
            SelecionaLinhaGrid()
        Else
            MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
        End If
    End Sub

    ''' <summary>
    ''' Expands every group after regrouping, so all data rows stay reachable by navigation.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            Me.GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only outside insert mode. Escape always calls
    ''' FechaTela, which refuses to close during an insert.
    ''' </summary>
    Private Sub FRM_Cadastro_Motivos_Cancelamentos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the name field saves: it inserts a new record in insert mode and otherwise updates
    ''' the shown record.
    ''' </summary>
    Private Sub txtNomeMotivo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeMotivo.KeyDown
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
    ''' Runs on every paint but acts only on the first one. Focus goes to the search box when TemWEB
    ''' is set or the grid has rows; otherwise it goes to the name field, matching the insert mode
    ''' PageLoad starts on an empty grid.
    ''' </summary>
    Private Sub FRM_Cadastro_Motivos_Cancelamentos_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If AberturaTela Then
                If Config.TemWEB Then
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

    Private Sub btnFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar navigation is ignored in insert mode, like the PageDown and PageUp keys.
    ''' </summary>
    Private Sub btnProximo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If Not VariavelGravacao Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If Not VariavelGravacao Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The same item starts an insert or saves it, depending on whether insert mode is active.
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

    Private Sub btnMenuFocoPesquisa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

End Class
