' Maintains a table of order observations, each a numeric code plus text, through a form with a
' list grid, an edit area and a subgroup panel. On load, PageLoad lays out the form, loads the
' grid, shows the selected record and fills the subgroup combo. Insert runs in two steps tracked
' by VariavelGravacao: IniciaGravacao switches the toolbar into insert mode, and BotaoInserir then
' saves the record. FinalizaGravacao or BotaoCancela switch it back. Every database call is a
' stored procedure built as text through the Formata_* helpers. When UsarCLS.TemWEB is True, the
' grid is emptied rather than reloaded after each change.
Imports FuncoesDados

Partial Public Class FRM_Cadastro_Observacao_Pedido
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Closes the form as soon as PageLoad reports a failure, so a half-built screen is never
    ''' shown.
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
    ''' Order matters: the layout and the cleared fields come first, then the grid, then the first
    ''' selected row, then the subgroup combo. The second grid loads only when a record was actually
    ''' selected. Returns True only when every step succeeds. Any exception is reported and logged,
    ''' and the result stays False.
    ''' </summary>
    Private Function PageLoad() As Boolean
        PageLoad = False
        UsarCLS.RotinaErro = "PageLoad1"
        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Observações"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"
            If MontaTela() = False Then
                PageLoad = False
                Exit Function
            End If
            LimpaCampos()
            VariavelGravacao = False
            ' Index 1 is chosen as the starting search option.
            cBoxPesquisa.SelectedIndex = 1

            If UsarCLS.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then
                    PageLoad = False
                    Exit Function
                End If
                ' Shows the record under the grid's current selection, so the edit area matches
                ' the highlighted row when the form opens.
                If GridView2.RowCount <> 0 Then
                    Row = GridView2.GetSelectedRows(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código Observação"), False)
                End If
            End If

            Dim comandoSQL As String = ""
            ' Passes the store configuration and an empty text to the subgroup procedure; the
            ' combo then uses its "Subgrupo" column.
            comandoSQL = comandoSQL & "Execute Produtos_Carrega_Subgrupos " & Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            comandoSQL = comandoSQL & "," & Formata_Texto_Dados("")
            If PreencheComboBox(cbSubgrupos, comandoSQL, "Subgrupo", "") = False Then
                PageLoad = False
                Exit Function
            End If

            ' txtCodigoObservacao is filled only if SelecionaRegistro found a record, so the
            ' second grid loads only when a record is showing.
            If txtCodigoObservacao.Text <> "" Then
                If ModoCarregamentoGrade2() = False Then
                    PageLoad = False
                    Exit Function
                End If
            End If

            ' With an empty table outside web mode, the form opens directly in insert mode.
            ' Passing True suppresses the access-denied message when the user lacks the Inserir
            ' permission.
            If GridView2.DataRowCount = 0 Then
                If UsarCLS.TemWEB = False Then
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
    ''' Sizes the form to the configuration: 800 pixels wide with the subgroup panel and the F10
    ''' "delete all subgroups" action, or 568 pixels without them. The footer text lists only the
    ''' shortcuts that are active.
    ''' </summary>
    Private Function MontaTela() As Boolean
        MontaTela = False
        Try
            If UsarCLS.Config_Vendas_Usar_Observacoes_Por_Subgrupo = True Then
                Me.Size = New Size(800, 546)
                PanelSubgrupos.Visible = True
                DesbloqueiaMenu(PbMenuApagarTodosSubgrupos, Windows.Forms.Shortcut.F10)
                PbBarraRodape.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   |   F10 - Apagar Todos Subgrupos   "
            Else
                Me.Size = New Size(568, 546)
                PanelSubgrupos.Visible = False
                BloqueiaMenu(PbMenuApagarTodosSubgrupos)
                PbBarraRodape.Text = "F3 - Inserir   |   F4 - Cancelar   |   F5 - Gravar   |   F6 - Excluir   |   F7 - Foco Busca   "
            End If
            MontaTela = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When the quick-search box has text, only the grid filter is applied and nothing is reloaded.
    ''' Otherwise the whole list is fetched again. An empty list sends focus to the search box; a
    ''' non-empty list shows the grid, focuses it and refocuses the row remembered in Row.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        UsarCLS.RotinaErro = "ModoCarregamentoGrade1"
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                ' Return leaves before the block that restores the focused row, so the filtered
                ' view keeps its own focus.
                Return True
            End If
            If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Observacoes_Carrega_Grade", UsarCLS.TemWEB) = False Then
                Return False
            End If
            ModoCarregamentoGrade = True
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                ' Exit Function returns True here, because the result was already set above, and
                ' skips restoring the row focus.
                Exit Function
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try

        'Seleciona a linha que estava antes de ter outro registro selecionado.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar in insert mode. The New button is relabelled to save the new record, Cancel
    ''' gets F4, and Save and Delete are disabled with their shortcuts removed, so an existing
    ''' record cannot be changed mid-insert.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "DesabilitaBotoesToolBar"
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Windows.Forms.Shortcut.F4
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
    ''' Reverses DesabilitaBotoesToolBar for browsing mode. Cancel loses F4, and Save (F5) and
    ''' Delete (F6) become available again.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        UsarCLS.RotinaErro = "HabilitaBotoesToolBar"
        Try

            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Nothing
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Windows.Forms.Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Windows.Forms.Shortcut.F6

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode only when the Inserir flag allows it. The code box is made editable and
    ''' focused, because outside insert mode the code is read-only.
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
            LimpaCampos()
            txtCodigoObservacao.ReadOnly = False
            txtCodigoObservacao.Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode, then reloads the saved record by the code still in the text box. Outside
    ''' web mode it also reloads the grid and moves focus to the saved row.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        UsarCLS.RotinaErro = "FinalizaGravacao"
        Try
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            txtCodigoObservacao.ReadOnly = True

            SelecionaRegistro(txtCodigoObservacao.Text, False)

            ' In web mode the grid is emptied and the function stops before the reload.
            If UsarCLS.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If

            If ModoCarregamentoGrade() = False Then
                Return False
            End If

            'Seleciona a linha do registro gravado.
            If GridView2.RowCount > 0 Then
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código Observação") = txtCodigoObservacao.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next i
            End If

            Return True

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The duplicate check runs before the insert. An existing code clears and focuses the code
    ''' box, and the function returns False without inserting. The insert sends code, observation
    ''' text and user name, in that order, over ConexaoFuncoesDados.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        UsarCLS.RotinaErro = "InserirRegistro1"
        Try
            Dim ComandoSQL As String = ""
            ComandoSQL = ComandoSQL & "Execute Observacoes_Inserir_Registro "
            ComandoSQL = ComandoSQL & Formata_Numerico_Dados(txtCodigoObservacao.Text)
            ComandoSQL = ComandoSQL & "," & Formata_Texto_Dados(txtNomeObservacao.Text)
            ComandoSQL = ComandoSQL & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)

            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, "Código Observação", "Execute Observacoes_Verifica_Codigo_Existente " & Formata_Numerico_Dados(txtCodigoObservacao.Text)) = True Then
                LimpaeFoco(txtCodigoObservacao, False)
                Exit Function
            End If

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, ComandoSQL, UsarCLS.TemWEB) = False Then
                InserirRegistro = False
                Exit Function
            Else
                InserirRegistro = True
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The argument order differs from the insert: text, user name, current timestamp, then the
    ''' code last as the key. The current time is sent as the update date.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        UsarCLS.RotinaErro = "UpdateRegistro1"
        Try
            Dim ComandoSQL As String = ""
            ComandoSQL = ComandoSQL & "Execute Observacoes_Update_Registro "
            ComandoSQL = ComandoSQL & Formata_Texto_Dados(txtNomeObservacao.Text)
            ComandoSQL = ComandoSQL & "," & Formata_Texto_Dados(UsarCLS.ConfigUsuarioNome)
            ComandoSQL = ComandoSQL & "," & Formata_Data_Dados_ST(CStr(Now))
            ComandoSQL = ComandoSQL & "," & Formata_Numerico_Dados(txtCodigoObservacao.Text)

            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, ComandoSQL, UsarCLS.TemWEB) = False Then
                UpdateRegistro = False
                Exit Function
            Else
                UpdateRegistro = True
            End If

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Fields are cleared first, so a code that returns no rows leaves an empty edit area. Values
    ''' are always read from the first returned row, and each non-null column fills its box. After
    ''' that the second grid is reloaded for this record. The outer Finally restores the cursor on
    ''' every exit, including the early Return.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        Try
            Dim i As Integer
            Dim comandoSQL As String
            Dim Cliente As DataSet

            Try
                LimpaCampos()
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

                comandoSQL = "Execute Observacoes_Seleciona_Registo "
                comandoSQL = comandoSQL & Formata_Numerico_Dados(Codigo)
                Cliente = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, comandoSQL, UsarCLS.TemWEB)

                For i = 0 To Cliente.Tables(0).Rows.Count - 1
                    'Código
                    If Not IsDBNull(Cliente.Tables(0).Rows(0).Item("Código Observação")) Then
                        txtCodigoObservacao.Text = Convert.ToString(Cliente.Tables(0).Rows(0).Item("Código Observação"))
                    End If

                    'Operador
                    If Not IsDBNull(Cliente.Tables(0).Rows(0).Item("Operador")) Then
                        txtOperador.Text = Convert.ToString(Cliente.Tables(0).Rows(0).Item("Operador"))
                    End If

                    'Data Atualização
                    If Not IsDBNull(Cliente.Tables(0).Rows(0).Item("Data Atualização")) Then
                        ' A stored date equal to the text "01/01/1900" is shown as blank. Any
                        ' other date is shown in short form and cut to at most 11 characters.
                        If Cliente.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                            txtDataAtualizacao.Text = ""
                        Else
                            txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(Cliente.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                        End If
                    End If

                    'Observação
                    If Not IsDBNull(Cliente.Tables(0).Rows(0).Item("Observação")) Then
                        txtNomeObservacao.Text = Convert.ToString(Cliente.Tables(0).Rows(0).Item("Observação"))
                    End If

                Next

                If ModoCarregamentoGrade2() = False Then
                    Return False
                Else
                    Return True
                End If

            Catch ex As Exception
                UsarCLS.MontaMsgErro(ex.Message, True)
                UsarCLS.MontaInsertErro(ex.Message)
            End Try

        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Empties every edit box and reapplies the code box's background colour. It is used before
    ''' loading, inserting and after deleting.
    ''' </summary>
    Private Sub LimpaCampos()

        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigoObservacao.Text = ""
            MudaCorFundoTxt(txtCodigoObservacao)
            txtNomeObservacao.Text = ""

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks the code first, then the text. Only the first blank field is reported and focused.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            If txtCodigoObservacao.Text = "" Then
                MsgBox("Formato inválido: Código em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                txtCodigoObservacao.Focus()
                Exit Function
            End If

            If txtNomeObservacao.Text = "" Then
                MsgBox("Formato inválido: Observação em branco!", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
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
    ''' One button, two roles. Outside insert mode it calls IniciaGravacao with False, so a denial
    ''' is reported. In insert mode it validates the fields, then inserts the record.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        UsarCLS.RotinaErro = "BotaoInserir1"
        Try
            If VariavelGravacao = True Then
                If VerificaCamposObrigatorio() = False Then
                    Return False
                End If

                If InserirRegistro() = False Then
                    Return False
                End If

                ' Lets pending UI events run before the confirmation box opens.
                Application.DoEvents()
                ' Answering yes keeps insert mode and clears the fields for another record. The
                ' grid is refreshed, or emptied in web mode. Answering no returns to browsing
                ' through FinalizaGravacao.
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, UsarCLS.paf_nome) = vbYes Then
                    LimpaCampos()
                    If UsarCLS.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCodigoObservacao.Focus()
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
    ''' Leaves insert mode without saving. The edit area is then refilled from the row currently
    ''' selected in the grid, if there is one.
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

                Dim CodigoGlobal As Object = (GridView2.GetRowCellDisplayText(Row, "Código Observação"))
                SelecionaRegistro(CodigoGlobal, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Steps run in order, and each can stop the save: a record must be selected, the Gravar
    ''' permission must allow it, the required fields must be filled, and the user must confirm.
    ''' Only then does the update run and the grid refresh. In web mode the fields and grid are
    ''' cleared instead.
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
                Return False
            End If
            If MontaMsgBox("Gravar esta ficha?", 4, UsarCLS.paf_nome) = vbNo Then
                Return False
            End If
            If UpdateRegistro() = False Then
                Return False
            End If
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
    ''' Requires a selected record and the Excluir permission, then asks for confirmation with the
    ''' observation text in the message. After a successful delete, the view moves to a neighbouring
    ''' record.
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

            Dim result As String = MontaMsgBox("Deseja excluir a Observação: " & txtNomeObservacao.Text & "?", 5, UsarCLS.paf_nome)
            If result = vbNo Then
                Return False
            End If

            Dim ComandoSQL As String = ""
            ComandoSQL = "Execute Observacoes_Delete_Registro " & Formata_Numerico_Dados(txtCodigoObservacao.Text)

            If UsarCLS.DeletaRegistro(UsarCLS.ConexaoDados, ComandoSQL, UsarCLS.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            ' Row still holds the index that was selected before the reload. If that cell now has
            ' empty text, focus moves to the last row. Example: three rows with Row 2; deleting
            ' one leaves two rows, so Row becomes 1.
            If UsarCLS.TemWEB = False Then
                If ModoCarregamentoGrade() = False Then
                    Return False
                End If
                If GridView2.RowCount <> 0 Then
                    Dim Codigo As Object = (GridView2.GetRowCellDisplayText(Row, "Código Observação"))
                    If Codigo = "" Then
                        Row = GridView2.RowCount - 1
                        Codigo = (GridView2.GetRowCellDisplayText(Row, "Código Observação"))
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Codigo, False)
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
    End Function

    ''' <summary>
    ''' Closing is refused while an insert is in progress. Otherwise the form closes only after the
    ''' user confirms.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                Application.DoEvents()
                If MontaMsgBox("Deseja encerrar a tela?", 4, UsarCLS.paf_nome) = vbYes Then
                    Me.Close()
                    Exit Sub
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, UsarCLS.paf_nome)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stops on an empty grid or at the last row. Example: with four rows and row 3 selected, 3 + 1
    ''' equals 4, so nothing moves. Otherwise the next row's record is loaded and that row gets
    ''' focus.
    ''' </summary>
    Private Sub ProximoRegistro()
        UsarCLS.RotinaErro = "ProximoRegistro1"
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)

            Dim Codigo As String
            Codigo = GridView2.GetRowCellDisplayText(Row + 1, "Código Observação")

            ' A blank code in the next row is skipped, so the current record stays loaded.
            If Codigo = "" Then
                Exit Sub
            End If

            SelecionaRegistro(Codigo, False)
            GridView2.FocusedRowHandle = Row + 1

        Catch ex As Exception

            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops at row 0. Otherwise it loads the record above and
    ''' focuses that row.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows()(0) = 0 Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código Observação"), False)
            GridView2.FocusedRowHandle = Row - 1

        Catch ex As Exception

        End Try
    End Sub

End Class
