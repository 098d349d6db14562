' Handles deleting, navigating, quick-searching and keyboard shortcuts for an employee and profile
' registration form, as one part of a partial form class. A delete first checks the loaded code,
' the delete permission and the user's confirmation. It then confirms that no other employee in
' the current store uses the record as its profile, runs a stored procedure, and reloads the data
' so a nearby row is selected again. The quick search turns the chosen search column into a stored
' procedure call that fills GridControl2, while grid clicks, Next/Previous buttons and page keys
' all pass a code read from GridView2 to frmSeleciona. The shared itemRow field remembers the grid
' row last used, YesGravando blocks navigation, closing and row selection while a new item is
' being inserted, and UsarCLS.TemWEB decides whether the grid is cleared or reloaded after a
' change.
Imports System.Web.Services
Imports ClassesSelleRioNet.DataManager
Imports ClassesSelleRioNet
Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funçoes do FRM"
    ''' <summary>
    ''' Returns True only when the delete procedure succeeded and the form was refreshed; a blank
    ''' code, missing permission, a No answer, a failed lookup or procedure, or an exception all
    ''' leave it False.
    ''' </summary>
    Private Function btnDelete() As Boolean
        btnDelete = False
        Dim CodigoFuncionario As String
        Try
            If Trim(txtCodigoFuncionario.Text) = "" Then
                MsgBox("Selecione um registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If AllowDelete = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' itemPerfil only changes the wording of the question; DefaultButton2 makes No the
            ' default, so pressing Enter on the prompt does not delete.
            If itemPerfil = True Then
                If MsgBox("Deseja excluir o perfil (" & txtNomeFuncionario.Text & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    btnDelete = False
                    Exit Function
                End If
            Else
                If MsgBox("Deseja excluir o funcionário (" & txtNomeFuncionario.Text & ") ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    btnDelete = False
                    Exit Function
                End If
            End If

            ' Looks for another employee of the current store (UsarCLS.ConfigLoja) whose [Membro
            ' de Perfil] equals this code, excluding the record's own row with <>; if the lookup
            ' itself returns False, the delete stops without a message.
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Código Funcionário] FROM [Funcionários] WHERE [Membro de Perfil] = " & UsarCLS.C_strCampo(txtCodigoFuncionario.Text, False, 1, False) & _
                " AND [Código Funcionário] <> " & UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False) & " AND [Loja] = " & _
                UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB, True, "Código Funcionário") = False Then
                btnDelete = False
                Exit Function
            End If

            ' The lookup's value is read back through UsarCLS.Retorno1; a non-blank value means
            ' some employee still references this record as its profile, so deletion is refused.
            If Trim(UsarCLS.Retorno1) <> "" Then
                MsgBox("Este perfil está sendo usado e não pode ser excluído !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If

            ' The delete procedure receives the employee code and the store code, both formatted
            ' as numeric fields.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, "Execute Funcionarios_Delete_Registro " & _
                                       UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False) & "," & _
                                       UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB) = False Then
                btnDelete = False
                Exit Function
            Else
                ' Profiles are reloaded before the grid so the profile list no longer offers the
                ' deleted record.
                If perfilCarrega() = False Then
                    MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                    Exit Function
                End If
                ' In web mode the grid is emptied rather than reloaded and the form cleared,
                ' leaving the user at the quick search box.
                If UsarCLS.TemWEB = True Then
                    GridControl2.DataSource = Nothing
                    frmClear()
                    LimpaeFoco(txtBuscaRapida, False)
                    btnDelete = True
                Else
                    If frmCarrega() = False Then
                        btnDelete = False
                        Exit Function
                    Else
                        ' An empty grid after the reload means the deleted record was the only
                        ' row, so there is nothing left to select.
                        If GridView2.RowCount = 0 Then
                            frmClear()
                            LimpaeFoco(txtBuscaRapida, False)
                            btnDelete = True
                        Else
                            ' itemRow still holds the deleted record's row index; after the
                            ' reload, with the order unchanged, that index holds the record that
                            ' followed it, e.g. deleting index 2 of 5 rows selects the former
                            ' index 3.
                            CodigoFuncionario = GridView2.GetRowCellDisplayText(itemRow, "Código Funcionário")
                            If CodigoFuncionario <> "" Then
                                GridView2.FocusedRowHandle = itemRow
                                frmSeleciona(CodigoFuncionario, False)
                                LimpaeFoco(txtBuscaRapida, False)
                                btnDelete = True
                            Else
                                ' A blank code means itemRow has fallen past the end because the
                                ' last row was deleted: with 5 rows and index 4 deleted, 4 rows
                                ' remain and index 3 is selected.
                                itemRow = GridView2.RowCount - 1
                                CodigoFuncionario = GridView2.GetRowCellDisplayText(itemRow, "Código Funcionário")
                                GridView2.FocusedRowHandle = itemRow
                                frmSeleciona(CodigoFuncionario, False)
                                LimpaeFoco(txtBuscaRapida, False)
                                btnDelete = True
                            End If
                        End If
                    End If
                End If
            End If
        Catch Ex As Exception
            ' The error is both shown and recorded through MontaInsertErro, and the function
            ' returns False.
            UsarCLS.MontaMsgErro(Ex.Message, True)
            UsarCLS.MontaInsertErro(Ex.Message)
        End Try
    End Function
#End Region

#Region "Botões de Controle do Form"

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            FrmClose()
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shared by the close button and the Escape key; closing is refused while an insertion is
    ''' pending, otherwise it needs a Yes.
    ''' </summary>
    Private Sub FrmClose()
        Try
            If YesGravando = True Then
                MsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
            Else
                If MsgBox("Deseja encerrar a tela ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Sub

    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If YesGravando = False Then
                AnteriorRegistro()
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If YesGravando = False Then
                ProximoRegistro()
            End If
        Catch EX As Exception

        End Try
    End Sub


#End Region

#Region "Botões de Busca Rápida"
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If frmCarrega() = False Then
                Exit Sub
            Else
                LimpaeFoco(txtBuscaRapida, False)
            End If
        Catch EX As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rejects an empty criterion and, in web mode only, criteria shorter than 3 characters; it
    ''' returns True whenever the grid load succeeds, even with no rows found.
    ''' </summary>
    Private Function FiltraGrade() As Boolean
        FiltraGrade = False
        Try
            If Trim(txtBuscaRapida.Text) = "" Then
                MsgBox("Use algum critério !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            ElseIf UsarCLS.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                MsgBox("Só serão aceitos acima de 2 caracteres !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            Dim strComando As String
            ' The index picks the procedure: 0 and 2 pass the criterion as a number, 1 wraps it
            ' for a contains match ("ana" becomes "%ana%"), and 3 and 4 pass it as text; each call
            ' also receives the combo's text and the store code.
            Select Case cBoxPesquisa.SelectedIndex()
                Case 0, 2
                    strComando = "Execute Funcionarios_Filtra_Grade_Codigo " & UsarCLS.C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & UsarCLS.C_numCampo(txtBuscaRapida.Text, False) & _
                    "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                Case 1
                    strComando = "Execute Funcionarios_Filtra_Grade_Texto " & UsarCLS.C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & UsarCLS.C_strCampo("%" & txtBuscaRapida.Text & "%", False, 1, False) & _
                    "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
                Case 3, 4
                    strComando = "Execute Funcionarios_Filtra_Grade_Numerico " & UsarCLS.C_strCampo(cBoxPesquisa.Text, False, 1, False) & "," & UsarCLS.C_strCampo(txtBuscaRapida.Text, False, 1, False) & _
                    "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
            End Select
            If GridLoadModulo(UsarCLS.ConexaoDados, Me.GridControl2, strComando, UsarCLS.TemWEB) = False Then
                FiltraGrade = False
                Exit Function
            Else
                ' An empty result still counts as success; only the message and the return of
                ' focus to the search box differ.
                If GridView2.RowCount <> 0 Then
                    FiltraGrade = True
                Else
                    MsgBox("Nenhum registro encontrado !", MsgBoxStyle.Information, UsarCLS.paf_nome)
                    LimpaeFoco(txtBuscaRapida, False)
                    FiltraGrade = True
                End If
            End If
        Catch EX As Exception
            MsgBox(EX.Message)
        End Try
    End Function
    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch EX As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Changing the search column clears the criterion and sets the box's Formatacao and MaxLength:
    ''' indexes 0 and 3 allow 4 characters, 1 and 4 allow 50, and 2 allows 8, matching the index
    ''' groups used by FiltraGrade.
    ''' </summary>
    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 3
                    txtBuscaRapida.Formatacao = 8
                    txtBuscaRapida.MaxLength = 4
                Case 1
                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
                Case 2
                    txtBuscaRapida.Formatacao = 9
                    txtBuscaRapida.MaxLength = 8
                Case 4
                    txtBuscaRapida.Formatacao = 8
                    txtBuscaRapida.MaxLength = 50
            End Select
            LimpaeFoco(txtBuscaRapida, False)
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub
#End Region

#Region "Navegação Grid"
    ''' <summary>
    ''' Moves to the row after the first selected row. It returns False on an empty grid, on the
    ''' last row (e.g. selected index 4 with RowCount 5, since 4+1=5), or when the next row's code
    ''' is blank.
    ''' </summary>
    Private Function ProximoRegistro() As Boolean
        Dim CodigoFuncionario As String
        ProximoRegistro = False
        Try
            If Me.GridView2.RowCount = 0 Then
                ProximoRegistro = False
                Exit Function
            End If

            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then
                ProximoRegistro = False
                Exit Function
            End If

            ' itemRow keeps the starting row, not the new one, so a later delete reselects
            ' relative to this index.
            itemRow = GridView2.GetSelectedRows(0)

            CodigoFuncionario = GridView2.GetRowCellDisplayText(itemRow + 1, "Código Funcionário")

            If Trim(CodigoFuncionario) = "" Then
                ProximoRegistro = False
                Exit Function
            End If

            ' The record is loaded into the form before the grid focus moves to the next row.
            frmSeleciona(CodigoFuncionario, False)

            GridView2.FocusedRowHandle = itemRow + 1
            ProximoRegistro = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirror of ProximoRegistro that stops at row 0; unlike it, the previous row's code is not
    ''' checked for blank before loading.
    ''' </summary>
    Private Function AnteriorRegistro() As Boolean
        AnteriorRegistro = False
        Try
            If GridView2.RowCount = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            If GridView2.GetSelectedRows(0) = 0 Then
                AnteriorRegistro = False
                Exit Function
            End If

            itemRow = GridView2.GetSelectedRows(0)

            frmSeleciona(GridView2.GetRowCellDisplayText(itemRow - 1, "Código Funcionário"), False)
            GridView2.FocusedRowHandle = itemRow - 1
            AnteriorRegistro = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function
#End Region

#Region "Captura Seleciona no Grid"

    ''' <summary>
    ''' Records the focused row in itemRow, which btnDelete later uses to pick a row after a reload,
    ''' and loads that row's record into the form.
    ''' </summary>
    Private Sub getRowgrid()
        Dim cod As String

        Try

            itemRow = GridView2.FocusedRowHandle '' Linha Selecionada
            cod = GridView2.GetRowCellDisplayText(itemRow, "Código Funcionário")
            frmSeleciona(cod, False)

        Catch EX As Exception


        End Try
    End Sub
    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            If YesGravando = False Then
                getRowgrid()
            End If
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' In web mode only Enter loads the focused row; otherwise arrow and page keys also load each
    ''' row as the user moves through the grid.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If YesGravando = False Then
                If UsarCLS.TemWEB = True Then
                    If e.KeyCode = Keys.Enter Then
                        getRowgrid()
                        Me.txtCodigoFuncionario.Focus()
                        e.Handled = False
                    End If
                Else
                    If e.KeyCode = Keys.Enter Then
                        getRowgrid()
                        Me.txtCodigoFuncionario.Focus()
                        e.Handled = False
                    ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                        getRowgrid()
                        e.Handled = False
                    End If
                End If
            End If
        Catch EX As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Enter in these combos and checkboxes is turned into Tab so the user moves to the next field,
    ''' and Handled stops the Enter character from reaching the control.
    ''' </summary>
    Private Sub cbEstado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbEstado.KeyPress, cbMaoTouch.KeyPress, chkHabilitado.KeyPress, chkPerfil.KeyPress, cbPerfil.KeyPress, cbCidade.KeyPress
        Try
            If e.KeyChar = Chr(13) Then
                System.Windows.Forms.SendKeys.Send("{Tab}")
                e.Handled = True
            End If
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While nothing is being inserted, PageDown and PageUp step through the grid, F9 opens the
    ''' password change and F11 opens access rights for the loaded code, passing whether it is a
    ''' profile.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If YesGravando = False Then
                If e.KeyCode = Keys.PageDown Then
                    '' Proximo Registro
                    ProximoRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.PageUp Then
                    '' Registro Anterior
                    AnteriorRegistro()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.F9 Then
                    '' Troca senha
                    PasswdUpdate()
                    e.Handled = False
                ElseIf e.KeyCode = Keys.F11 Then '' Libera Acesso
                    If Me.txtCodigoFuncionario.Text = "" Then
                        e.Handled = False
                        Exit Sub
                    End If
                    TelaControleAcesso(Me.txtCodigoFuncionario.Text, Me.txtNomeFuncionario.Text, chkPerfil.Checked)
                    e.Handled = False
                End If

            End If

            ' Escape is checked outside the block above but carries its own YesGravando test, so
            ' it too is ignored during an insertion.
            If e.KeyCode = Keys.Escape And YesGravando = False Then
                FrmClose()
                e.Handled = False
            End If

        Catch EX As Exception
            MsgBox(EX.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Enter hands the commission box to PreencheComValorPadrao with "0,00" as the default value.
    ''' </summary>
    Private Sub txtComissao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComissao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                PreencheComValorPadrao(Me.txtComissao, "0,00")
                e.Handled = False
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub PowerButtonDireitosAcesso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonDireitosAcesso.Click
        Try
            ' The second test compares (Text = "") with False, so it holds only when an employee
            ' code is loaded.
            If YesGravando = False And Me.txtCodigoFuncionario.Text = "" = False Then
                TelaControleAcesso(Me.txtCodigoFuncionario.Text, Me.txtNomeFuncionario.Text, chkPerfil.Checked)
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub PowerButtonTrocaSenha_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonTrocaSenha.Click
        PasswdUpdate()
    End Sub

    ''' <summary>
    ''' Needs update permission, no pending insertion and a loaded code; returns True only when the
    ''' dialog reports the password changed.
    ''' </summary>
    Private Function PasswdUpdate() As Boolean
        PasswdUpdate = False
        Try
            If AllowUpdate = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                Exit Function
            End If
            If YesGravando = True Then
                PasswdUpdate = False
                Exit Function
            End If
            If Trim(Me.txtCodigoFuncionario.Text) = "" Then
                PasswdUpdate = False
                Exit Function
            End If
            Dim frm As New FRM_Troca_Senha_Funcionario
            frm.CodigoFuncionario = Me.txtCodigoFuncionario.Text
            ' The flag is reset before showing the dialog, so only the dialog itself can set it to
            ' True.
            frm.SenhaAlteradaOk = False
            frm.ShowDialog()
            If frm.SenhaAlteradaOk = True Then
                MsgBox("Senha alterada com sucesso !", vbInformation, UsarCLS.paf_nome)
                PasswdUpdate = True
            End If
            frm.Dispose()
            ' When the fingerprint reader is enabled in the config file, the identification form
            ' opens with the employee code whether or not the password was changed.
            If ReadConfig("Leitor Digitais", "Ativado", "0", UsarCLS.arqConfig) = "1" Then
                Dim frm_id As New Frm_Id
                Nome_Arquivo_Digitais = "c:\ms\sellerionet\funcionarios.ISDB"
                frm_id.textUserID.Text = Me.txtCodigoFuncionario.Text
                frm_id.ShowDialog()
                frm_id.Dispose()
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Enter in the observation box collapses the additional-info panel; DoEvents lets pending UI
    ''' messages, including that collapse, run before focus moves to txtCPF.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtObservacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Me.OutlookPanelAdicionais.Collapsed = True
                Application.DoEvents()
                Me.txtCPF.Focus()
                e.Handled = False
            End If

        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter on this checkbox saves the form: it inserts while YesGravando marks a new record,
    ''' otherwise it updates the loaded one.
    ''' </summary>
    Private Sub chkTablita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkTablita.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If YesGravando = True Then
                    btnInsert()
                    e.Handled = False
                Else
                    btnUpdate()
                    e.Handled = False
                End If
            End If
        Catch EX As Exception

        End Try
    End Sub

    Private Sub PbMenuFocoPesquisa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuFocoPesquisa.Click
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch EX As Exception

        End Try
    End Sub

    ''' <summary>
    ''' AllowClose acts as a one-shot flag for the first paint: it sends focus to the search box in
    ''' web mode or when the grid has rows, otherwise to the code field; the Finally reset keeps
    ''' later repaints from moving focus.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AllowClose = True Then
                If UsarCLS.TemWEB = True Then
                    txtBuscaRapida.Focus()
                ElseIf GridView2.DataRowCount > 0 Then
                    txtBuscaRapida.Focus()
                Else
                    txtCodigoFuncionario.Focus()
                End If
            End If
        Catch EX As Exception
        Finally
            AllowClose = False
        End Try
    End Sub

    ''' <summary>
    ''' Prints the registration through PrintCadastro.
    ''' </summary>
    Private Sub PbMenuImprimirCadastro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuImprimirCadastro.Click
        Try
            PrintCadastro()
        Catch EX As Exception

        End Try
    End Sub

End Class
