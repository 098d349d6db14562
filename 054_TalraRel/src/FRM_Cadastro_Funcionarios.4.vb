' Runs the delete, close, quick-search, grid-navigation and keyboard handling of the employee and
' profile registration form. Filtering builds a stored-procedure call from the search-type combo
' and the search text, then loads the result into GridControl2. Clicking or moving through
' GridView2 takes the row's "Código Funcionário" and passes it to frmSeleciona to fill the editing
' fields. The field itemRow carries the last selected grid row between navigation and deletion, so
' after a delete the form reselects the row at that position or the last row. Navigation and
' shortcut keys are ignored while YesGravando is set, and TemWEB changes both the minimum search
' length and whether the grid is reloaded after a delete.
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex.Configuracoes.Config
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.BancoDados.Util
Imports Util.Conversoes.Converters

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funcoes botoes"


    ''' <summary>
    ''' Returns True only when the record was deleted and the form refreshed. Every refusal,
    ''' cancelled prompt or failed query leaves it False. Exceptions are shown through MontaMsgErro
    ''' and logged through MontaInsertErro rather than rethrown.
    ''' </summary>
    Private Function btnDelete() As Boolean

        btnDelete = False

        Dim CodUsado As String

        Try

            ' An empty code means no record is loaded, so there is nothing to delete.
            If Trim(txtCodigoFuncionario.Text) = "" Then MsgBox("Selecione um registro !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function

            If AllowDelete = False Then MsgBox("Acesso negado !", vbExclamation + vbOKOnly, Config.paf_nome) : Exit Function

            ' itemPerfil only changes the wording of the confirmation, and both branches delete
            ' through the same procedure below. vbDefaultButton2 makes No the default button, so
            ' pressing Enter does not confirm.
            If itemPerfil = True Then
                If MsgBox("Deseja excluir o perfil (" + txtNomeFuncionario.Text + ") ?", vbQuestion + vbYesNo + vbDefaultButton2, Config.paf_nome) = vbNo Then
                    btnDelete = False
                    Exit Function
                End If
            Else
                If MsgBox("Deseja excluir o funcionário (" + txtNomeFuncionario.Text + ") ?", vbQuestion + vbYesNo + vbDefaultButton2, Config.paf_nome) = vbNo Then
                    btnDelete = False
                    Exit Function
                End If
            End If

            ' Looks in the same store for another employee whose [Membro de Perfil] equals this
            ' code, excluding the record itself, and leaves the result in ComCLS.Retorno1. A False
            ' return means the query failed, and the delete stops.
            If FuncoesDados.ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Código Funcionário] FROM [Funcionários] WHERE [Membro de Perfil] = " + C_strCampo(txtCodigoFuncionario.Text, False, 1, False) + " AND [Código Funcionário] <> " + C_numCampo(txtCodigoFuncionario.Text, False) + " AND [Loja] = " + C_numCampo(ConfigLoja, False), TemWEB, True, "Código Funcionário", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "", "", _
                "", "", "", "", "", "", "", "", "") = False Then btnDelete = False : Exit Function
            ' A non-empty Retorno1 means at least one employee still belongs to this record as its
            ' profile, so deletion is refused.
            If Trim(FuncoesDados.ComCLS.Retorno1) <> "" Then MsgBox("Este perfil está sendo usado e não pode ser excluído !", vbExclamation + vbOKOnly, Config.paf_nome) : Exit Function


            ' The Funcionarios_Delete_Registro procedure does the delete, keyed by employee code
            ' and store.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, "Execute Funcionarios_Delete_Registro " + C_numCampo(txtCodigoFuncionario.Text, False) + "," + C_numCampo(ConfigLoja, False), TemWEB, True, False) = False Then btnDelete = False : Exit Function


            ' The profile list is reloaded so that it reflects the deletion.
            If perfilCarrega() = False Then MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, Config.paf_nome) : Exit Function

            ' In web mode the grid is emptied instead of reloaded and the fields are cleared, so
            ' the user must search again.
            If TemWEB = True Then
                Me.GridControl2.DataSource = Nothing
                frmClear()
                LimpaeFoco(txtBuscaRapida, False)
                btnDelete = True
                Exit Function
            Else
                ' Outside web mode the whole grid is reloaded. The row at the previous itemRow
                ' position is then selected, so the record that moved into the deleted one's
                ' position becomes current.
                If frmCarrega() = False Then btnDelete = False : Exit Function
                ' An empty grid leaves nothing to select, so the form is cleared and the delete
                ' still counts as done.
                If Me.GridView2.RowCount = 0 Then frmClear() : LimpaeFoco(txtBuscaRapida, False) : btnDelete = True : Exit Function
                CodUsado = Me.GridView2.GetRowCellDisplayText(CType(Me.itemRow, Integer), "Código Funcionário")
                ' An empty code is taken to mean itemRow now lies past the end. For example,
                ' deleting the last of 5 rows (itemRow 4) leaves rows 0 to 3, so the last row is
                ' selected instead.
                If CodUsado <> "" Then
                    Me.GridView2.FocusedRowHandle = CType(Me.itemRow, Integer)
                    frmSeleciona(CodUsado, False)
                    LimpaeFoco(txtBuscaRapida, False)
                    btnDelete = True
                    Exit Function
                Else
                    Me.itemRow = Me.GridView2.RowCount - 1
                    CodUsado = Me.GridView2.GetRowCellDisplayText(CType(Me.itemRow, Integer), "Código Funcionário")
                    Me.GridView2.FocusedRowHandle = CType(Me.itemRow, Integer)
                    Me.frmSeleciona(CodUsado, False)
                    LimpaeFoco(txtBuscaRapida, False)
                    btnDelete = True
                    Exit Function
                End If
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function



#End Region


#Region "Funções Config Form"



    ''' <summary>
    ''' Closing is refused while an insert is in progress and otherwise needs a Yes confirmation.
    ''' </summary>
    Private Sub FrmClose()

        Try

            If YesGravando Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Config.paf_nome)
                Exit Sub
            End If

            If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                Me.Close()
            Else : Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


#End Region

#Region "Filtro Grade"


    ''' <summary>
    ''' Enter runs the same filter as btFiltrar, and exceptions are swallowed.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full list through frmCarrega, undoing any filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click

        Try
            Me.txtBuscaRapida.Text = ""
            If Me.frmCarrega() = False Then Exit Sub
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when the grid was loaded, including when the result is empty. Returns False for
    ''' a missing criterion, a too-short web search or a load failure.
    ''' </summary>
    Private Function FiltraGrade() As Boolean

        Dim sql As String
        FiltraGrade = False

        Try

            If Trim(Me.txtBuscaRapida.Text) = "" Then MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtBuscaRapida, False) : Exit Function
            ' In web mode at least three characters are required. For example, "ab" is refused but
            ' "abc" is searched.
            If TemWEB = True And txtBuscaRapida.Text.Length < 3 Then MsgBox("Só serão aceitos acima de 2 caracteres !", MsgBoxStyle.Exclamation, Config.paf_nome) : LimpaeFoco(txtBuscaRapida, False) : Exit Function

            ' The combo index picks the procedure and how the text is passed. Indexes 0 and 2 send
            ' it as a number, 1 wraps it in % wildcards, and 3 and 4 send it as a string. The
            ' combo's visible text always goes as the first argument.
            Select Case Me.cBoxPesquisa.SelectedIndex
                Case 0
                    sql = "Execute Funcionarios_Filtra_Grade_Codigo " + C_strCampo(cBoxPesquisa.Text, False, 1, False) + "," + C_numCampo(txtBuscaRapida.Text, False) + "," + C_numCampo(ConfigLoja, False)
                Case 1
                    ' For example, the text "ana" becomes %ana% before being passed, so any value
                    ' containing "ana" matches.
                    sql = "Execute Funcionarios_Filtra_Grade_Texto " + C_strCampo(cBoxPesquisa.Text, False, 1, False) + "," + C_strCampo("%" + txtBuscaRapida.Text + "%", False, 1, False) + "," + C_numCampo(ConfigLoja, False)
                Case 2
                    sql = "Execute Funcionarios_Filtra_Grade_Codigo " + C_strCampo(cBoxPesquisa.Text, False, 1, False) + "," + C_numCampo(txtBuscaRapida.Text, False) + "," + C_numCampo(ConfigLoja, False)
                Case 3
                    sql = "Execute Funcionarios_Filtra_Grade_Numerico " + C_strCampo(cBoxPesquisa.Text, False, 1, False) + "," + C_strCampo(txtBuscaRapida.Text, False, 1, False) + "," + C_numCampo(ConfigLoja, False)
                Case 4
                    sql = "Execute Funcionarios_Filtra_Grade_Numerico " + C_strCampo(cBoxPesquisa.Text, False, 1, False) + "," + C_strCampo(txtBuscaRapida.Text, False, 1, False) + "," + C_numCampo(ConfigLoja, False)
            End Select

            If GridLoadModulo(Config.ConexaoDados, Me.GridControl2, sql, TemWEB) = False Then FiltraGrade = False : Exit Function
            If Me.GridView2.RowCount <> 0 Then FiltraGrade = True : Exit Function

            ' Only an empty result reaches this message, and the function still returns True
            ' because the load itself succeeded.
            MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, Config.paf_nome)
            LimpaeFoco(txtBuscaRapida, False)
            FiltraGrade = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Changing the search type clears the text and matches the input to how FiltraGrade will pass
    ''' it. Indexes 0 and 3 get 4-character custom formatting, 1 and 4 get 50 free-text characters,
    ''' and 2 gets 8-character barcode formatting.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged

        Try
            Me.txtBuscaRapida.Text = ""
            Select Case Me.cBoxPesquisa.SelectedIndex
                Case Is = 0
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Personalizado
                    Me.txtBuscaRapida.MaxLength = 4
                Case Is = 1
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoLivre
                    Me.txtBuscaRapida.MaxLength = 50
                Case Is = 2
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CodigoBarra
                    Me.txtBuscaRapida.MaxLength = 8
                Case Is = 3
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.Personalizado
                    Me.txtBuscaRapida.MaxLength = 4
                Case Is = 4
                    Me.txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TextoLivre
                    Me.txtBuscaRapida.MaxLength = 50
            End Select
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "Grade Resultado"

    ''' <summary>
    ''' Moves to the row after the first selected one and loads it. Returns False on an empty grid,
    ''' on the last row, or when the next row has no code.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean

        ProximoRegistro = False
        Dim CodUsado As String
        Try

            If Me.GridView2.RowCount = 0 Then ProximoRegistro = False : Exit Function
            ' For example, with 10 rows and row 9 selected, 9 + 1 = 10 equals RowCount, so there
            ' is no next row.
            If Me.GridView2.GetSelectedRows()(0) + 1 = Me.GridView2.RowCount Then ProximoRegistro = False : Exit Function
            ' itemRow keeps the row being left, and the focus moves to itemRow + 1 only after the
            ' fields are filled.
            Me.itemRow = Me.GridView2.GetSelectedRows()(0)
            CodUsado = Me.GridView2.GetRowCellDisplayText(CType((Me.itemRow + 1), Integer), "Código Funcionário")
            If Trim(CodUsado) = "" Then ProximoRegistro = False : Exit Function
            Me.frmSeleciona(CodUsado, False)
            Me.GridView2.FocusedRowHandle = CType((Me.itemRow + 1), Integer)
            ProximoRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Mirrors ProximoRegistro for the previous row and stops when the selection is already at row
    ''' 0.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean

        AnteriorRegistro = False
        Dim CodUsado As String

        Try

            If Me.GridView2.RowCount = 0 Then AnteriorRegistro = False : Exit Function
            If Me.GridView2.GetSelectedRows()(0) = 0 Then AnteriorRegistro = False : Exit Function
            Me.itemRow = Me.GridView2.GetSelectedRows()(0)
            CodUsado = Me.GridView2.GetRowCellDisplayText(CType((Me.itemRow - 1), Integer), "Código Funcionário")
            Me.frmSeleciona(CodUsado, False)
            Me.GridView2.FocusedRowHandle = CType((Me.itemRow - 1), Integer)
            AnteriorRegistro = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Loads the focused row into the form and records its handle in itemRow for the delete and
    ''' navigation code.
    ''' </summary>
    Private Sub getRowgrid()

        Try
            Dim CodUsado As String
            Me.itemRow = Me.GridView2.FocusedRowHandle
            CodUsado = Me.GridView2.GetRowCellDisplayText(CType(Me.itemRow, Integer), "Código Funcionário")
            Me.frmSeleciona(CodUsado, False)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click

        Try
            ' Clicks are ignored during an insert, so frmSeleciona does not overwrite the fields
            ' being entered.
            If YesGravando = False Then
                Me.getRowgrid()
                Exit Sub
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp

        Try

            If YesGravando = False Then
                ' In web mode only Enter loads the row. Outside it, the arrow and page keys also
                ' load each row as the focus lands on it, because KeyUp fires after the grid has
                ' already moved.
                If Config.TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        Me.getRowgrid()
                        Me.txtCodigoFuncionario.Focus()
                        e.Handled = False
                        Exit Sub
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        Me.getRowgrid()
                        Me.txtCodigoFuncionario.Focus()
                        e.Handled = False
                        Exit Sub
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        Me.getRowgrid()
                        e.Handled = False
                        Exit Sub
                    End If
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region "Tratamento de teclas"

    ''' <summary>
    ''' Enter on these combo and check boxes is turned into a Tab, moving to the next control.
    ''' Setting Handled keeps the Enter itself from being processed.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkPerfil.KeyPress, cbPerfil.KeyPress, cbCidade.KeyPress, cbEstado.KeyPress, chkHabilitado.KeyPress, cbMaoTouch.KeyPress

        Try

            If e.KeyChar = vbCr Then
                SendKeys.Send("{Tab}")
                e.Handled = True
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Form-wide shortcuts: PageDown and PageUp step through the grid, F9 changes the password, F11
    ''' opens access control for the loaded record, and Escape asks to close. All of them are
    ''' ignored while YesGravando is set.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            If YesGravando = False Then

                If e.KeyCode = Keys.PageDown Then
                    Call ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
                    Call AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.F9 Then
                    PasswdUpdate()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.F11 Then
                    ' F11 does nothing when no record is loaded.
                    If txtCodigoFuncionario.Text = "" Then e.Handled = False : Exit Sub
                    Call TelaControleAcesso(txtCodigoFuncionario.Text, txtNomeFuncionario.Text, chkPerfil.Checked)
                    e.Handled = False
                    Exit Sub
                End If


            End If

            If e.KeyCode = Keys.Escape And YesGravando = False Then
                Call FrmClose()
                e.Handled = False : Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtComissao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComissao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                Call PreencheComValorPadrao(txtComissao, "0,00")
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Opens the password dialog for the loaded employee and returns True only when the dialog sets
    ''' SenhaAlteradaOk. The flag is reset to False beforehand, so closing the dialog any other way
    ''' counts as no change.
    ''' </summary>
    Private Function PasswdUpdate() As Boolean

        PasswdUpdate = False

        Try

            If AllowUpdate = False Then MsgBox("Acesso negado !", vbCritical + vbOKOnly, Config.paf_nome) : Exit Function

            If YesGravando = True Then PasswdUpdate = False : Exit Function

            If Trim(txtCodigoFuncionario.Text) = "" Then PasswdUpdate = False : Exit Function

            ' Using disposes the dialog once the block ends, so its result flag is read inside the
            ' block.
            Using SenhaAlterada As New FRM_Troca_Senha_Funcionario

                SenhaAlterada.CodigoFuncionario = txtCodigoFuncionario.Text
                SenhaAlterada.SenhaAlteradaOk = False

                SenhaAlterada.ShowDialog()

                If SenhaAlterada.SenhaAlteradaOk = True Then MsgBox("Senha alterada com sucesso !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Config.paf_nome) : PasswdUpdate = True
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function


    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                ' Enter in the notes field collapses the extra-details panel and moves to txtCPF.
                ' DoEvents lets the collapse be processed before the focus changes.
                Me.OutlookPanelAdicionais.Collapsed = True
                Application.DoEvents()
                txtCPF.Focus()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub

    Private Sub chkTablita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkTablita.KeyDown

        Try

            ' Enter on this checkbox saves the record: btnInsert while a new record is being
            ' entered, btnUpdate otherwise.
            If e.KeyCode = Keys.Enter Then
                If YesGravando Then
                    Call btnInsert()
                    e.Handled = False
                    Exit Sub
                Else
                    Call btnUpdate()
                    e.Handled = False
                    Exit Sub
                End If
            End If

        Catch ex As Exception
        End Try


    End Sub

#End Region

    ''' <summary>
    ''' AllowClose acts as a one-shot flag here. The focus is set on the first paint after the flag
    ''' is raised, and the Finally clears it on every paint, so later repaints do not move the focus
    ''' again.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Try

            If AllowClose Then
                If Config.TemWEB Then
                    Me.txtBuscaRapida.Focus()
                    Exit Sub
                Else
                    ' Outside web mode the focus goes to the search box when the grid has rows,
                    ' otherwise to the code field.
                    If Me.GridView2.DataRowCount > 0 Then Me.txtBuscaRapida.Focus() : Exit Sub
                    Me.txtCodigoFuncionario.Focus()
                    Exit Sub
                End If
            End If

        Catch ex As Exception

        Finally
            AllowClose = False
        End Try

    End Sub

End Class
