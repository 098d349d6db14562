''' <summary>
''' Maintains a table of observation records, each a numeric code plus text, through a grid list and
''' an edit panel that call stored procedures. The form runs in two modes tracked by
''' VariavelGravacao: browsing, where grid clicks, arrow keys and the previous and next buttons load
''' the chosen row into the fields through SelecionaRegistro, and insert mode, entered by
''' IniciaGravacao and left by FinalizaGravacao or BotaoCancela, which blocks navigation and
''' closing. The toolbar helpers swap menu labels and shortcuts to match the mode. When
''' UsarCLS.TemWEB is True the grid is not loaded on open and is emptied after each change, so only
''' a search fills it; otherwise each change reloads it through ModoCarregamentoGrade. The shared
''' Row field carries the last grid row handle between loading, navigation and deletion.
''' </summary>
Public Class FRM_Cadastro_Observacoes
    Inherits DevExpress.XtraEditors.XtraForm
#Region " Definições Windows Form "

    ''' <summary>
    ''' Permission flags the caller sets before the form is shown; IniciaGravacao, BotaoGravar and
    ''' BotaoExcluir each check their flag and show an access-denied message when it is False.
    ''' </summary>
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while a new record is being typed; navigation, grid clicks, PageUp/PageDown and closing
    ''' all check it and refuse to act while it is set.
    ''' </summary>
    Private VariavelGravacao As Boolean = False

    ''' <summary>
    ''' Last grid row handle used; ModoCarregamentoGrade refocuses it after a reload, and
    ''' BotaoExcluir reuses it to pick the row shown after a delete.
    ''' </summary>
    Dim Row As Double

    ''' <summary>
    ''' Lets the Paint handler set the initial focus only once, on the first paint after opening.
    ''' </summary>
    Dim AberturaTela As Boolean = True

    ''' <summary>
    ''' A False result from PageLoad closes the form before it is used.
    ''' </summary>
    Private Sub FRM_Cadastro_Observacoes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If PageLoad() = False Then

                Me.Close()
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Prepares the form on open; returns False only when the grid could not be loaded, which makes
    ''' the Load handler close the form.
    ''' </summary>
    Private Function PageLoad() As Boolean

        PageLoad = False
        ' RotinaErro names the running routine in UsarCLS before any work, so the catch blocks
        ' that call MontaMsgErro and MontaInsertErro report under the right label; every routine
        ' below follows this pattern.
        UsarCLS.RotinaErro = "PageLoad1"

        Try

            UsarCLS.FormularioProgramaErro = "Cadastro de Observações"

            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            LimpaCampos()

            VariavelGravacao = False
            ' Index 1 makes a text search the default; if the index changes, the
            ' SelectedIndexChanged handler sets the search box format and length to match.
            cBoxPesquisa.SelectedIndex = 1



            ' In web mode the grid stays empty on open and btRestaurar stays as the designer set
            ' it; only the local mode loads the full list here.
            If UsarCLS.TemWEB = False Then

                btRestaurar.Visible = True

                If ModoCarregamentoGrade() = False Then

                    PageLoad = False
                    Exit Function

                End If

                If GridView2.RowCount > 0 Then

                    ' Loads the first selected row into the edit fields so a record is shown as
                    ' soon as the form opens.
                    Row = GridView2.GetSelectedRows(0)

                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Observação"), False)

                End If

                If GridView2.DataRowCount = 0 Then

                    ' An empty table puts the form straight into insert mode; passing True
                    ' suppresses the access-denied message when the user lacks the insert
                    ' permission.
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
    ''' Refills the grid: a non-empty search box reapplies the filter through FiltraGrade, otherwise
    ''' the full list is loaded. The filter branch returns True whatever FiltraGrade finds, and an
    ''' empty grid still returns True, with focus moved to the search box.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean

        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"

        Try

            If txtBuscaRapida.Text <> "" Then

                FiltraGrade()

                Return True

            Else

                If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Observacoes_Carrega_Grade", UsarCLS.TemWEB) = False Then

                    Return False

                End If

            End If


            ' The result is set before the row count check, so an empty grid counts as a
            ' successful load.
            ModoCarregamentoGrade = True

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

        ' Restores focus to the last used row handle; this block swallows its own errors so a
        ' stale or out-of-range Row cannot fail the reload.
        Try

            GridView2.FocusedRowHandle = Row

        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' Switches the toolbar to insert mode: the New item now commits the new record, Cancel gets
    ''' F4, and Save and Delete are disabled with their shortcuts removed so F5 and F6 do nothing
    ''' while inserting.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()

        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try

    End Function
    ''' <summary>
    ''' Restores browse mode, the reverse of DesabilitaBotoesToolBar: Cancel is disabled, Save gets
    ''' F5 and Delete gets F6.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()

        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"

        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function
#End Region

#Region "Funções"

    ''' <summary>
    ''' Enters insert mode after the Inserir permission check; Load is True only from PageLoad,
    ''' where a missing permission exits quietly instead of showing a message.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If Inserir = False Then

                If Load = False Then
                    MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                End If

                Exit Sub

            End If

            ' Set before the fields are cleared so every handler that checks VariavelGravacao
            ' already treats the form as inserting.
            VariavelGravacao = True
            DesabilitaBotoesToolBar()

            LimpaCampos()

            ' The code field accepts typing only in insert mode; FinalizaGravacao and BotaoCancela
            ' make it read-only again so an existing record's key is not edited.
            txtCodigoObservacao.ReadOnly = False
            txtCodigoObservacao.Focus()

        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Leaves insert mode and shows the record just saved, by code. In web mode it clears the grid
    ''' and exits before the result is set to True; locally it reloads the grid and focuses the row
    ''' whose code matches the text box.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False
        UsarCLS.RotinaErro = "FinalizaGravacao"

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()

            txtCodigoObservacao.ReadOnly = True

            ' Reads the record back from the database by the code still in the text box, which
            ' also refreshes the operator and date fields filled in by the server.
            SelecionaRegistro(txtCodigoObservacao.Text, False)

            If UsarCLS.TemWEB = True Then

                GridControl2.DataSource = Nothing
                Exit Function

            Else

                If ModoCarregamentoGrade() = False Then

                    FinalizaGravacao = False
                    Exit Function

                End If


                If GridView2.RowCount > 0 Then

                    Dim i As Integer

                    ' Linear scan by displayed code: if code 12 sits at row 3 after the reload,
                    ' the loop stops at i = 3 and focuses that row.
                    For i = 0 To GridView2.RowCount - 1

                        If GridView2.GetRowCellDisplayText(i, "Código Observação") = txtCodigoObservacao.Text Then

                            GridView2.FocusedRowHandle = i
                            Exit For

                        End If

                    Next

                End If


            End If

            FinalizaGravacao = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Inserts the new record after rejecting a code that already exists. The command passes the
    ''' code, the observation text and the current user name in the order the insert procedure reads
    ''' them.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim Comando As String

        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"

        Try

            Comando &= "Execute Observacoes_Inserir_Registro "
            Comando &= Formata_Numerico_Dados(txtCodigoObservacao.Text)
            Comando &= "," & Formata_Texto_Dados(txtNomeObservacao.Text)
            Comando &= "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)

            ' The duplicate check runs before the insert is sent; when the code exists, the code
            ' field is cleared and refocused and the function returns False, so BotaoInserir stays
            ' in insert mode.
            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, "Código Observação", "Execute Observacoes_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoObservacao.Text)) = True Then

                LimpaeFoco(txtCodigoObservacao, False)

                Exit Function

            End If

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Comando, UsarCLS.TemWEB) = False Then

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
    ''' Saves edits to the selected record; the arguments are the text, the user name and the
    ''' current time, with the code last as the key, matching the update procedure's parameter
    ''' order.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        Dim Comando As String

        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"

        Try

            Comando &= "Execute Observacoes_Update_Registro "
            Comando &= Formata_Texto_Dados(txtNomeObservacao.Text)
            Comando &= "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            Comando &= "," & Formata_Data_Dados_ST(Now)
            Comando &= "," & Formata_Numerico_Dados(txtCodigoObservacao.Text)

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Comando, UsarCLS.TemWEB) = False Then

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
    ''' Fills the edit fields from the record with the given code. The fields are cleared first, so
    ''' a code with no row leaves them blank and the function still returns True; the wait cursor is
    ''' reset in Finally even on error.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False

        LimpaCampos()

        Try
            UsarCLS.RotinaErro = "SelecionaRegistro1"

            LimpaCampos()

            Dim Comando As String = "Execute Observacoes_Seleciona_Registo " & Formata_Numerico_Dados(Codigo)
            Dim TabelaAlimentador As DataSet
            Dim i As Integer
            Dim AuxDate As DateTime


            TabelaAlimentador = UsarCLS.RetornaDataSet(ConexaoFuncoesDados, Comando, UsarCLS.TemWEB)

            UsarCLS.RotinaErro = "SelecionaRegistro2"

            ' Each pass reads row 0, so the fields end up holding the first returned row; zero
            ' rows skip the loop.
            For i = 0 To TabelaAlimentador.Tables(0).Rows.Count - 1
                'Preenche os campos
                If Not IsDBNull(TabelaAlimentador.Tables(0).Rows(0).Item("Código Observação")) Then txtCodigoObservacao.Text = Convert.ToString(TabelaAlimentador.Tables(0).Rows(0).Item("Código Observação"))

                If Not IsDBNull(TabelaAlimentador.Tables(0).Rows(0).Item("Operador")) Then txtOperador.Text = Convert.ToString(TabelaAlimentador.Tables(0).Rows(0).Item("Operador"))

                If Not IsDBNull(TabelaAlimentador.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' The placeholder date compared here is shown as an empty box instead of a
                    ' date.
                    If TabelaAlimentador.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        AuxDate = Convert.ToDateTime(TabelaAlimentador.Tables(0).Rows(0).Item("Data Atualização"))
                        ' Shows only the short date part; Mid with length 11 and Trim cut the
                        ' string down to at most 11 characters.
                        txtDataAtualizacao.Text = Trim(Mid(AuxDate.ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(TabelaAlimentador.Tables(0).Rows(0).Item("Observação")) Then txtNomeObservacao.Text = Convert.ToString(TabelaAlimentador.Tables(0).Rows(0).Item("Observação"))

            Next

            SelecionaRegistro = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Blanks all edit fields; used before loading a record, before inserts and after deletes so no
    ''' values from the previous record remain.
    ''' </summary>
    Private Sub LimpaCampos()

        UsarCLS.RotinaErro = "LimpaCampos"

        Try

            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtCodigoObservacao.Text = ""
            ' Called after the code field is cleared, leaving its look to MudaCorFundoTxt.
            MudaCorFundoTxt(txtCodigoObservacao)
            txtNomeObservacao.Text = ""

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that code and text are filled, in that order; the first empty field gets a warning
    ''' and the focus, and only when both are filled is the result True.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"

        Try

            If txtCodigoObservacao.Text = "" Then

                ' Style 48 is the standard exclamation icon for MsgBox.
                MsgBox("Formato inválido: Código em branco!", 48, UsarCLS.paf_nome)
                txtCodigoObservacao.Focus()
                Exit Function

            End If

            If txtNomeObservacao.Text = "" Then

                MsgBox("Formato inválido: Observação em branco!", 48, UsarCLS.paf_nome)
                txtNomeObservacao.Focus()
                Exit Function

            End If

            VerificaCamposObrigatorio = True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Handles the New button in two steps: outside insert mode it calls IniciaGravacao; inside it
    ''' validates and inserts, then asks whether to add another record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"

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

                ' Lets pending paint and input messages run before the modal question box opens.
                Windows.Forms.Application.DoEvents()

                ' Yes keeps insert mode on with cleared fields and a refreshed grid, ready for the
                ' next code; No leaves insert mode and shows the saved record.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = vbYes Then

                    LimpaCampos()

                    If UsarCLS.TemWEB = False Then

                        ModoCarregamentoGrade()

                    Else

                        GridControl2.DataSource = Nothing

                    End If


                    txtCodigoObservacao.Focus()
                    Exit Function

                Else

                    FinalizaGravacao()
                    txtBuscaRapida.Focus()

                    Exit Function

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
    ''' Cancels insert mode without saving and reloads the record of the grid's selected row so the
    ''' panel matches the list again.
    ''' </summary>
    Private Sub BotaoCancela()

        UsarCLS.RotinaErro = "BotaoCancela1"

        Try

            VariavelGravacao = False
            HabilitaBotoesToolBar()

            LimpaCampos()

            txtCodigoObservacao.ReadOnly = True

            If GridView2.RowCount > 0 Then

                Row = GridView2.GetSelectedRows(0)

                Dim Codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Observação")

                SelecionaRegistro(Codigo, False)

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the shown record after checks in this order: a record is loaded, the Gravar
    ''' permission, required fields, then the user's confirmation. Any failure exits without saving.
    ''' </summary>
    Private Function BotaoGravar() As Boolean

        BotaoGravar = False
        UsarCLS.RotinaErro = "BotaoGravar1"

        Try

            If txtCodigoObservacao.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Gravar = False Then

                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function

            End If

            If VerificaCamposObrigatorio() = False Then

                BotaoGravar = False
                Exit Function

            End If

            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = vbNo Then

                BotaoGravar = False
                Exit Function

            End If

            If UpdateRegistro() = False Then

                BotaoGravar = False
                Exit Function

            End If

            ' Locally the grid is reloaded so the changed text appears; in web mode the fields and
            ' grid are emptied instead.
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

    ''' <summary>
    ''' Deletes the shown record after confirmation, then picks which record to show next.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean

        BotaoExcluir = False
        UsarCLS.RotinaErro = "BotaoExcluir1"

        Try

            If txtCodigoObservacao.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, UsarCLS.paf_nome)
                Exit Function
            End If

            If Excluir = False Then

                MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Function

            End If

            If MontaMsgBox("Deseja excluir a Observação: " & txtNomeObservacao.Text & "?", 5, UsarCLS.paf_nome) = vbNo Then

                BotaoExcluir = False
                Exit Function

            End If

            Dim Comando As String = "Execute Observacoes_Delete_Registro " & Formata_Numerico_Dados(txtCodigoObservacao.Text)

            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, Comando, UsarCLS.TemWEB) = False Then

                BotaoExcluir = False
                Exit Function

            End If

            If UsarCLS.TemWEB = False Then

                ' After the reload the same row handle now points at the row that followed the
                ' deleted one.
                If ModoCarregamentoGrade() = False Then

                    BotaoExcluir = False
                    Exit Function

                End If


                If GridView2.RowCount <> 0 Then

                    Dim CodigoRetornado As Object

                    CodigoRetornado = GridView2.GetRowCellDisplayText(Row, "Código Observação")

                    ' An empty code means Row fell past the end, for example deleting the last of
                    ' 5 rows (handle 4) leaves rows 0 to 3, so Row becomes RowCount - 1 = 3 and
                    ' that row is focused.
                    If CodigoRetornado = "" Then

                        Row = GridView2.RowCount - 1

                        CodigoRetornado = GridView2.GetRowCellDisplayText(Row, "Código Observação")
                        GridView2.FocusedRowHandle = Row

                    End If

                    SelecionaRegistro(CodigoRetornado, False)

                Else

                    LimpaCampos()

                End If

            Else

                GridControl2.DataSource = Nothing
                LimpaCampos()

            End If

            txtBuscaRapida.Focus()
            Exit Function

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Closes only after the user confirms; while inserting it refuses and asks the user to finish
    ''' or cancel first.
    ''' </summary>
    Private Sub FechaTela()

        Try

            If VariavelGravacao = False Then

                Windows.Forms.Application.DoEvents()

                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = vbYes Then

                    Me.Close()
                    Exit Sub

                End If

            Else

                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the next grid row and loads its record. With 10 rows and row 9 selected, 9 + 1 = 10
    ''' equals RowCount, so nothing happens on the last row.
    ''' </summary>
    Private Sub ProximoRegistro()

        UsarCLS.RotinaErro = "ProximoRegistro1"

        Dim Codigo As String

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows(0)

            Codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Observação")

            ' An empty code in the next row, as a group row can show, stops the move.
            If Codigo = "" Then

                Exit Sub

            End If

            SelecionaRegistro(Codigo, False)

            ' Focus moves after the record loads so the grid and the edit panel point at the same
            ' row.
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves to the previous row and loads its record; selected row 0 is the first row, so it exits
    ''' there.
    ''' </summary>
    Private Sub AnteriorRegistro()

        UsarCLS.RotinaErro = "AnteriorRegistro1"

        Dim Codigo As String

        Try

            If GridView2.RowCount = 0 Then

                Exit Sub

            End If

            If GridView2.GetSelectedRows(0) = 0 Then

                Exit Sub

            End If

            Row = GridView2.GetSelectedRows(0)

            Codigo = GridView2.GetRowCellDisplayText(Row - 1, "Código Observação")

            SelecionaRegistro(Codigo, False)

            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the record of the grid's focused row. Negative handles are skipped; CInt turns the
    ''' displayed code into a number, and a non-numeric code raises an error that the catch block
    ''' reports.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()

        UsarCLS.RotinaErro = "SelecionaLinhaGrid1"

        Try

            Row = GridView2.FocusedRowHandle

            If Row < 0 Then

                Exit Sub

            End If

            Dim CodigoObservacao As Integer = CInt(GridView2.GetRowCellDisplayText(Row, "Código Observação"))

            SelecionaRegistro(CodigoObservacao, False)

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

    Private Sub PowerButtonFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click

        Try

            FechaTela()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Previous-record navigation runs only outside insert mode, so typed data is not replaced.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click

        Try

            If VariavelGravacao = False Then

                AnteriorRegistro()

            Else

                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click

        Try

            If VariavelGravacao = False Then

                ProximoRegistro()

            Else

                Exit Sub

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the search box applies the filter.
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
    ''' Clears the search text and reloads the grid; with an empty search box ModoCarregamentoGrade
    ''' loads the full list.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try

            txtBuscaRapida.Text = ""


            If ModoCarregamentoGrade() = False Then

                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Sub

            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Filters the grid by the field chosen in cBoxPesquisa, whose displayed text is passed as the
    ''' column to search. Index 0 uses the numeric procedure with the typed value; indexes 1 and 2
    ''' use the text procedure with the value wrapped in wildcards.
    ''' </summary>
    Private Sub FiltraGrade()

        UsarCLS.RotinaErro = "FiltraGrade1"

        Dim Comando As String

        Try

            If txtBuscaRapida.Text = "" Then

                MontaMsgBox("Use algum critério!", 2, UsarCLS.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub

            End If

            Select Case cBoxPesquisa.SelectedIndex

                Case 0

                    Comando = "Execute Observacoes_Filtra_Grade_Numerico " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Numerico_Dados(txtBuscaRapida.Text)

                Case 1, 2

                    ' Wrapping in percent signs makes a contains match: typing abc sends %abc%.
                    Comando = "Execute Observacoes_Filtra_Grade_Texto " & Formata_Texto_Dados(cBoxPesquisa.Text) & "," & Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")

            End Select

            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, Comando, UsarCLS.TemWEB) = False Then

                MontaMsgBox("Erro ao carregar os dados da lista!", 2, UsarCLS.paf_nome)
                Exit Sub

            End If


            ' An empty result keeps the empty grid and tells the user, leaving focus in the search
            ' box.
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

    ''' <summary>
    ''' Resets the search text when the search field changes and sets the box's format to match:
    ''' index 0 takes numeric input of up to 8 characters, indexes 1 and 2 take free text of up to
    ''' 50.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try

            txtBuscaRapida.Text = ""

            Select Case cBoxPesquisa.SelectedIndex
                Case 1, 2
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.ftDefault
                    txtBuscaRapida.MaxLength = 50
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.ft07Numeros
                    txtBuscaRapida.MaxLength = 8
            End Select

            txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' On KeyUp the grid has already moved, so the focused row is the one to load. Enter also moves
    ''' focus to the text field for editing.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If VariavelGravacao = False Then

                If e.KeyCode = Keys.Enter Then

                    SelecionaLinhaGrid()
                    txtNomeObservacao.Focus()
                    e.Handled = False
                    Exit Sub

                End If

                If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then

                    SelecionaLinhaGrid()

                    e.Handled = False
                    Exit Sub

                End If

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A grid click loads that row's record; while inserting it shows a warning instead.
    ''' </summary>
    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click

        Try

            If VariavelGravacao = False Then

                SelecionaLinhaGrid()

            Else

                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Expands every group after grouping so all data rows stay visible and navigable.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping

        Try

            GridView2.ExpandAllGroups()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The New menu both starts and commits an insert; BotaoInserir chooses by mode.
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

    ''' <summary>
    ''' PageDown and PageUp navigate only outside insert mode; Escape is checked in both modes
    ''' because FechaTela itself refuses to close while inserting.
    ''' </summary>
    Private Sub FRM_Cadastro_Observacoes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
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

            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the text field commits: a new record while inserting, otherwise an update of the
    ''' shown one.
    ''' </summary>
    Private Sub txtNomeObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNomeObservacao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then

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

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click

        Try

            txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Sets the starting focus on the first paint, once the controls are visible: the search box
    ''' when there are rows or in web mode, otherwise the code field for the first new record.
    ''' </summary>
    Private Sub FRM_Cadastro_Observacoes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        Try

            If AberturaTela = True Then

                If UsarCLS.TemWEB = True Then

                    txtBuscaRapida.Focus()

                Else

                    If GridView2.DataRowCount > 0 Then

                        txtBuscaRapida.Focus()

                    Else

                        txtCodigoObservacao.Focus()

                    End If

                End If

            End If

            ' Cleared after the first paint so later repaints do not move the user's focus.
            AberturaTela = False

        Catch ex As Exception
        End Try

    End Sub

End Class
