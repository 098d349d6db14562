' Drives an employee registration form for the configured store. On load it fills the profile and
' state combos, resets the fields, loads the employee grid and shows the selected employee. The
' YesGravando flag, toolbar captions and shortcuts, and the read-only state of the code box switch
' together between browse mode and insert mode. New records are saved through frmNovo and edits
' through frmUpdate, and FinalizaGravacao then reloads the grid and refocuses the saved row.
Imports Controles
Imports Util.Conversoes
Imports ClassesMisterChefNet.Configuracoes
Imports ClassesMisterChefNet.Funcoes
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports Stimulsoft.Controls
Imports ClassesMisterChefNet
Imports TalraRel.ClasseModulos
Imports ClassesMisterChefNet.PVenda
Imports ClassesMisterChefNet.BancoDados.Util
Imports ClassesMisterChefNet.BancoDados.MySQL
Imports ClassesMisterChefNet.BancoDados.SQL

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If abertura reports failure the form closes at once, so setup never leaves a
    ''' half-initialised form on screen.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not abertura() Then
            Me.Close() : Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs setup in a fixed order: profiles, default selections, a reset, the state combo, then
    ''' (outside web mode) the grid and the first selected employee. Any exception shows its message
    ''' and returns False, which closes the form.
    ''' </summary>
    Private Function abertura() As Boolean
        abertura = False
        Try
            ' Profiles are bound first so that frmClear below has a bound cbPerfil when it sets
            ' SelectedValue to 0.
            If Not perfilCarrega() Then Return False

            cBoxPesquisa.SelectedIndex = 1
            cbMaoTouch.SelectedIndex = 0
            frmClear() : YesGravando = False
            ' States show the Sigla and carry the IBGE code as value, and frmUpdate sends both of
            ' them. This first frmClear ran before the combo was bound, so its state reset was
            ' skipped.
            If Not PreencheComboBox(cbEstado, "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc", "Sigla", "Codigo") Then Return False

            ' In web mode a second frmClear runs now that cbEstado is bound, so state index 0 is
            ' applied, and the form stays empty with no grid loaded.
            If Config.TemWEB Then
                frmClear()
                Return True
            Else
                btRestaurar.Visible = True
            End If

            ' A failed grid load still returns True, so the form stays open with an empty or stale
            ' grid.
            If Not frmCarrega() Then
                Return True : Exit Function
            End If

            ' itemRow keeps the handle of the first selected row, and frmCarrega later reuses it
            ' to restore grid focus.
            If GridView2.RowCount <> 0 Then
                itemRow = GridView2.GetSelectedRows()(0)
                frmSeleciona(GridView2.GetRowCellDisplayText(itemRow, "Código Funcionário"), False)
            End If

            ' With no employees at all the form goes straight into insert mode. Passing True makes
            ' a user without insert rights see the access-denied message.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If

            If Config.Config_Balcao_PedirAtendenteAgente = False Then
                chkAgente.Visible = False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the employees of this store that are marked as profiles into ds2 and binds cbPerfil to
    ''' that table, with names shown and codes as values. After binding, the result is whatever
    ''' ComCLS.ZeraConsulta reports for ds2.
    ''' </summary>
    Private Function perfilCarrega() As Boolean
        perfilCarrega = False
        Try
            If Not RetornaConsulta(ds2, Config.ConexaoDados, "SELECT [Código Funcionário], [Nome Funcionário] FROM [Funcionários] WHERE [Perfil] = 1 AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja.C_numCampo) Then
                Return False
                Exit Function
            Else
                rowColunaDataset(0, Space(1))
                cbPerfil.DataSource = ds2.Tables(0)
                cbPerfil.DisplayMember = "Nome Funcionário"
                cbPerfil.ValueMember = "Código Funcionário"

                If ComCLS.ZeraConsulta(ds2) Then
                    Return True
                Else
                    Return False
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' When the quick-search box has text, the grid is filtered instead of reloaded and True is
    ''' returned. Otherwise the grid is loaded for this store, and the result becomes True as soon
    ''' as the load succeeds, even if it returns no rows. Exceptions are swallowed, so the value set
    ''' before the failure is returned.
    ''' </summary>
    Private Function frmCarrega() As Boolean
        frmCarrega = False
        Try
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade() : Return True
                Exit Function
            End If


            If Not GridLoadModulo(Config.ConexaoDados, GridControl2, "Execute Funcionarios_Carrega_Grade " & ClasseFuncoesGerais.ConfigLoja.C_numCampo, Config.TemWEB) Then
                Return False : Exit Function
            End If

            frmCarrega = True


            ' An empty grid sends focus to the search box. Otherwise focus goes back to the row
            ' saved in itemRow.
            If GridView2.RowCount = 0 Then
                LimpaeFoco(txtBuscaRapida)
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()
            GridView2.FocusedRowHandle = itemRow

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Resets every field to the defaults for a new record: the operator is the current user, the
    ''' record is enabled, money fields show a formatted zero and no profile is selected. Errors are
    ''' swallowed.
    ''' </summary>
    Private Sub frmClear()
        Try
            txtOperador.Text = Config.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtCodigoFuncionario.Text = ""
            chkHabilitado.Checked = True
            chkTablita.Checked = False
            txtNomeFuncionario.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = "" : txtNumero.Text = "" : txtComplemento.Text = ""
            ' The state combo is only reset once it has a data source. On the first call from
            ' abertura it does not have one yet.
            If Not cbEstado.DataSource Is Nothing Then
                cbEstado.SelectedIndex = 0
            End If
            txtCEP.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtCarteiraProfissional.Text = ""
            txtCargo.Text = ""
            txtCPF.Text = ""
            txtRG.Text = ""
            txtSetor.Text = ""
            txtComissao.Text = FormataPreco(0)
            txtDataNascimento.Text = ""
            txtDataAdmissao.Text = ""
            txtDataDemissao.Text = ""
            txtObservacao.Text = ""
            chkPerfil.Checked = False
            cbPerfil.SelectedValue = 0
            itemPerfil = False : itemMembro = 0

            txtRepique.Text = FormataPreco(0)

            PreencheUFCidadeDefault()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Insert-mode toolbar: the New button becomes the save-new action and only Cancel (F4) stays
    ''' active. Removing the F5 and F6 shortcuts stops save and delete from firing by keyboard
    ''' during an insert.
    ''' </summary>
    Private Function ToolbarDisabled()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True : btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False : btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False : btnMenuExcluir.ShortCut = Shortcut.None

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Browse-mode toolbar, the inverse of ToolbarDisabled: Cancel is off, and save (F5) and delete
    ''' (F6) are enabled.
    ''' </summary>
    Private Function ToolbarEnabled()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False : btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True : btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True : btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Enters insert mode by setting YesGravando, switching the toolbar, clearing the fields and
    ''' unlocking the code box. Load only decides whether a denied user sees a message. Denial
    ''' always leaves the mode unchanged.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            If Me.AllowInsert = False Then
                If Load Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Critical, Config.paf_nome)
                End If
                Exit Sub
            End If

            YesGravando = True
            ToolbarDisabled()
            frmClear()
            txtCodigoFuncionario.ReadOnly = False
            txtCodigoFuncionario.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and reloads the just-saved record by its code. In web mode it unbinds the
    ''' grid and returns False even though the mode has already been switched back.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Try
            YesGravando = False
            ToolbarEnabled()
            txtCodigoFuncionario.ReadOnly = True

            frmSeleciona(txtCodigoFuncionario.Text, False)

            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
                Return False
                Exit Function
            End If

            If Not frmCarrega() Then
                Return False : Exit Function
            End If

            ' Scans the rows linearly and focuses the first one whose displayed code equals the
            ' code box. If no row matches, focus stays where frmCarrega put it.
            If GridView2.RowCount <> 0 Then
                Dim i As Integer
                For i = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código Funcionário") = txtCodigoFuncionario.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If

            LimpaeFoco(txtBuscaRapida)

            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' A code that already exists for this store is rejected: focus returns to the code box and
    ''' False is returned. True is returned only when FuncionarioInsert succeeds. The insert also
    ''' receives the code passed through ComSEG with True.
    ''' </summary>
    Private Function frmNovo() As Boolean
        frmNovo = False
        Try
            If ComCLS.VerificaCodigoRepetido(Config.ConexaoDados, "Código Funcionário", "Execute Funcionarios_Verifica_Codigo_Existente " & C_numCampo(txtCodigoFuncionario.Text) & "," & ClasseFuncoesGerais.ConfigLoja.C_numCampo) Then
                LimpaeFoco(txtCodigoFuncionario)
                Exit Function
            End If

            If ComCLS.FuncionarioInsert(Config.ConexaoDados, Config.TemWEB, txtCodigoFuncionario.Text, txtNomeFuncionario.Text, Config.ConfigUsuarioNome, txtEndereco.Text, txtBairro.Text, cbCidade.Text, cbEstado.Text, txtCEP.Text, txtTelefone.Text, txtCarteiraProfissional.Text, txtCPF.Text, txtSetor.Text, txtCargo.Text, txtRG.Text, txtDataNascimento.Text, txtDataAdmissao.Text, txtDataDemissao.Text, chkHabilitado.Checked, txtObservacao.Text, ComSEG.CriptografaMisterChef(txtCodigoFuncionario.Text, True), txtComissao.Text, chkTablita.Checked, cbMaoTouch.Text, txtDDD.Text, ConfigLoja, chkPerfil.Checked, cbPerfil.SelectedValue, txtRepique.Text, cbCidade.SelectedValue, cbEstado.SelectedValue, txtNumero.Text, txtComplemento.Text, chkAgente.Checked) Then
                frmNovo = True
            End If

            ' Without a multi-store licence, the new employee is granted access to the initial
            ' store number from Config.
            If Licenca_Multilojas = False Then
                Dim sql As String = "Execute FuncionariosAcessoLojaInsert "
                sql += C_numCampo(txtCodigoFuncionario.Text)
                sql += "," & Config.NumeroLojaIni
                InserirAtualizaRegistro(Config.ConexaoDados, sql, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds a stored-procedure call with 33 positional arguments. The procedure matches them by
    ''' position, so reordering any line sends values to the wrong parameters. The employee code
    ''' (24th) and store (25th) sit between the data fields. The update time is always the current
    ''' moment, not a form value.
    ''' </summary>
    Private Function frmUpdate() As Boolean
        frmUpdate = False
        Try

            Dim sql As String
            sql = "Execute Funcionarios_Update_Registro_01_26 "


            sql = sql & C_strCampo(txtNomeFuncionario.Text)
            sql = sql & "," & C_dateCampo(Now)
            sql = sql & "," & C_strCampo(Config.ConfigUsuarioNome)
            sql = sql & "," & C_strCampo(txtEndereco.Text)
            sql = sql & "," & C_strCampo(txtBairro.Text)
            sql = sql & "," & C_strCampo(cbCidade.Text)
            sql = sql & "," & C_strCampo(cbEstado.Text)
            sql = sql & "," & C_strCampo(txtCEP.Text)
            sql = sql & "," & C_strCampo(txtTelefone.Text)
            sql = sql & "," & C_strCampo(txtCarteiraProfissional.Text)
            sql = sql & "," & C_strCampo(txtCPF.Text)
            sql = sql & "," & C_strCampo(txtSetor.Text)
            sql = sql & "," & C_strCampo(txtCargo.Text)
            sql = sql & "," & C_strCampo(txtRG.Text)
            sql = sql & "," & C_dateCampo(txtDataNascimento.Text)
            sql = sql & "," & C_dateCampo(txtDataAdmissao.Text)
            sql = sql & "," & C_dateCampo(txtDataDemissao.Text)
            sql += "," & C_boolCampo(chkHabilitado.Checked)
            sql = sql & "," & C_strCampo(txtObservacao.Text)
            sql = sql & "," & C_numCampo(txtComissao.Text)
            sql += "," & C_boolCampo(chkTablita.Checked)
            sql = sql & "," & C_strCampo(cbMaoTouch.Text)
            sql = sql & "," & C_strCampo(txtDDD.Text)
            sql = sql & "," & C_numCampo(txtCodigoFuncionario.Text)
            sql = sql & "," & ConfigLoja.C_numCampo
            sql += "," & C_boolCampo(chkPerfil.Checked)
            sql = sql & "," & C_numCampo(cbPerfil.SelectedValue)
            sql = sql & "," & C_numCampo(txtRepique.Text)
            sql = sql & "," & C_numCampo(cbCidade.SelectedValue)
            sql = sql & "," & C_numCampo(cbEstado.SelectedValue)
            sql = sql & "," & C_numCampo(txtNumero.Text)
            sql = sql & "," & C_strCampo(txtComplemento.Text)
            sql += "," & C_boolCampo(chkAgente.Checked)


            ' Unchecking the profile flag is refused while other employees of this store still
            ' name this employee as their profile. The employee's own row is excluded, so
            ' self-membership does not block it.
            If Not chkPerfil.Checked Then
                If Not ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Código Funcionário] FROM [Funcionários] WHERE [Membro de Perfil] = " & txtCodigoFuncionario.Text.C_numCampo & " AND [Código Funcionário] <> " & txtCodigoFuncionario.Text.C_numCampo & " AND [Loja] = " & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB, True, "Código Funcionário") Then
                    Return False
                    Exit Function
                End If

                ' A non-blank ComCLS.Retorno1 means a member was found, so the form warns and
                ' returns False without running the update.
                If Trim(ComCLS.Retorno1) <> "" Then
                    MsgBox("Este perfil está sendo usado e não pode ser desativado !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If
            End If

            ' The result is exactly what QueryExecuteBD reports for the built call.
            If DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
