' Loads, validates, inserts, cancels and updates employee records on a registration form.
' frmSeleciona runs a stored-procedure query for an employee code and the store, copies the
' returned columns into the form's controls, and stores the loaded profile values in itemPerfil
' and itemMembro. btnInsert is a two-step action: the first call only starts recording mode, and
' the second call validates and saves. btnUpdate and btnCancela both reload data afterwards, from
' the selected grid row or the saved code. Every entry point catches exceptions, shows the message
' in a box and returns False, or simply stops in the case of the Sub.
Imports ClassesMisterChefNet
Imports ClassesMisterChefNet.ClasseFuncoesGerais
Imports ClassesMisterChefNet.Configuracoes
Imports Util.Conversoes.Converters
Imports Util.Formulario

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the query succeeds and the dataset is released; the result starts as
    ''' False, so an exception also yields False. With zero rows the loop body never runs, the
    ''' controls keep the blank state left by frmClear, and the result is still True.
    ''' </summary>
    Private Function frmSeleciona(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean

        Dim dsSeleciona As DataSet = Nothing

        frmSeleciona = False

        Try

            Dim i As Integer

            ' The Finally block restores the cursor even on the early Exit Function paths inside
            ' Try.
            Cursor = Cursors.WaitCursor

            ' Clearing first means any column that comes back DBNull leaves its control blank
            ' instead of keeping the previous employee's value.
            frmClear()

            If Not RetornaConsulta(dsSeleciona,
                    Config.ConexaoDados, "Execute Funcionarios_Seleciona_Registro " + C_numCampo(Codigo, False) + "," + C_numCampo(ConfigLoja, False),
                                        Config.TemWEB) Then frmSeleciona = False : Exit Function

            ' Every field below is read from the first row of the first table, so each pass of the
            ' loop writes the same values into the same controls.
            For i = 0 To dsSeleciona.Tables(0).Rows.Count - 1

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Operador"))
                End If

                ' The code treats the stored date 01/01/1900 as "no date" and shows an empty box.
                ' Other dates are converted to the short date format, and the first 11 characters
                ' are kept and trimmed.
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Data Atualização")) Then
                    If dsSeleciona.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dsSeleciona.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Código Funcionário")) Then
                    txtCodigoFuncionario.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Código Funcionário"))
                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Nome Funcionário")) Then
                    txtNomeFuncionario.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Nome Funcionário"))
                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Endereço")) Then
                    txtEndereco.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Endereço"))
                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Bairro")) Then
                    txtBairro.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Bairro"))
                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Cidade")) Then
                    txtCidade.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Cidade"))

                End If

                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Estado")) Then
                    ' FindStringExact returns -1 when the state text is not in the list, which
                    ' leaves the state combo with no selection.
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Estado")))
                End If

                ' When both IBGE columns are filled, the legacy free-text city box and its label
                ' are hidden. When either one is null, they are shown so the old city text stays
                ' visible.
                If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("IBGE Cidade")) And Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("IBGE Estado")) Then

                        txtCidade.Visible = False
                        lblCidadeAntiga.Visible = False

                Else

                        txtCidade.Visible = True
                        lblCidadeAntiga.Visible = True

                End If


                    ' A city text loaded above is matched exactly against the IBGE city combo, and
                    ' no match clears the selection. Because this branch needs txtCidade to hold
                    ' text, the legacy box can stay visible only here.
                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                        cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Cidade")))


                        If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                            cbCidade.SelectedIndex = -1
                        End If

                    Else

                        'Se não achou o valor antigo, preenche o valor DEFAULT no item de combo do IBGE
                        If cbEstado.SelectedValue = 0 Then
                            ' With no state chosen (value 0), the first city item is selected.
                            ' Otherwise the city selection is cleared by both index and value, so
                            ' the user must pick a city before frmValida will pass.
                            cbCidade.SelectedIndex = 0
                        Else
                            cbCidade.SelectedIndex = -1
                            cbCidade.SelectedValue = -1
                        End If


                        '...portanto, não tem mais necessidade da caixa de texto (coluna CIDADE)
                        txtCidade.Visible = False
                        lblCidadeAntiga.Visible = False

                    End If


                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("CEP")) Then
                        txtCEP.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("CEP"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("DDD")) Then
                        txtDDD.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("DDD"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Telefone")) Then
                        txtTelefone.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Telefone"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Carteira Profissional")) Then
                        txtCarteiraProfissional.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Carteira Profissional"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Cargo")) Then
                        txtCargo.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Cargo"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("CPF")) Then
                        txtCPF.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("CPF"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("RG")) Then
                        txtRG.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("RG"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Setor")) Then
                        txtSetor.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Setor"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Comissão")) Then
                        ' Commission and, further down, Repique are passed through FormataPreco
                        ' instead of being copied as raw text.
                        txtComissao.Text = FormataPreco(Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Comissão")))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Mão Touch Screen")) Then
                        cbMaoTouch.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Mão Touch Screen"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Numero")) Then
                        txtNumero.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Numero"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Complemento")) Then
                        txtComplemento.Text = Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Complemento"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Habilitado")) Then
                        ' The column is converted to a string and then to Boolean with CBool, so
                        ' its text must be something CBool accepts or the Catch reports the error.
                        chkHabilitado.Checked = CBool(Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Habilitado")))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Data Nascimento")) Then
                        If dsSeleciona.Tables(0).Rows(0)("Data Nascimento") = "01/01/1900" Then
                            txtDataNascimento.Text = ""
                        Else
                            txtDataNascimento.Text = Trim(Mid(Convert.ToDateTime(dsSeleciona.Tables(0).Rows(0)("Data Nascimento")).ToShortDateString, 1, 11))
                        End If
                    End If



                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Data Admissão")) Then
                        If dsSeleciona.Tables(0).Rows(0)("Data Admissão") = "01/01/1900" Then
                            txtDataAdmissao.Text = ""
                        Else
                            txtDataAdmissao.Text = Trim(Mid(Convert.ToDateTime(dsSeleciona.Tables(0).Rows(0)("Data Admissão")).ToShortDateString, 1, 11))
                        End If

                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Data Demissão")) Then
                        If dsSeleciona.Tables(0).Rows(0)("Data Demissão") = "01/01/1900" Then
                            txtDataDemissao.Text = ""
                        Else
                            txtDataDemissao.Text = Trim(Mid(Convert.ToDateTime(dsSeleciona.Tables(0).Rows(0)("Data Demissão")).ToShortDateString, 1, 11))
                        End If

                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Observação")) Then
                        txtObservacao.Text = dsSeleciona.Tables(0).Rows(0)("Observação")
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Tablita")) Then
                        chkTablita.Checked = CBool(dsSeleciona.Tables(0).Rows(0)("Tablita"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Perfil")) Then
                        chkPerfil.Checked = CBool(dsSeleciona.Tables(0).Rows(0)("Perfil"))
                    End If

                    ' itemPerfil keeps the loaded Perfil flag separately from the checkbox, so
                    ' later code still has the value that came from the database after the user
                    ' edits the form.
                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Perfil")) Then
                        itemPerfil = CBool(dsSeleciona.Tables(0).Rows(0)("Perfil"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Membro de Perfil")) Then
                        cbPerfil.SelectedValue = dsSeleciona.Tables(0).Rows(0)("Membro de Perfil")
                    End If
                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Membro de Perfil")) Then
                        ' itemMembro keeps the profile the employee belonged to when loaded.
                        ' btnUpdate compares the combo against it to decide whether a profile
                        ' change needs extra authorisation.
                        itemMembro = CInt(dsSeleciona.Tables(0).Rows(0)("Membro de Perfil"))
                    End If

                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Repique")) Then
                        txtRepique.Text = FormataPreco(Convert.ToString(dsSeleciona.Tables(0).Rows(0)("Repique")))
                    End If

                    ' Unlike most fields, a null Agente explicitly unchecks the box.
                    If Not IsDBNull(dsSeleciona.Tables(0).Rows(0)("Agente")) Then
                        chkAgente.Checked = CBool(dsSeleciona.Tables(0).Rows(0)("Agente"))
                    Else
                        chkAgente.Checked = False
                    End If


            Next

            'fecha a consulta
            If Not ComCLS.ZeraConsulta(dsSeleciona) Then frmSeleciona = False : Exit Function

            frmSeleciona = True : Exit Function

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Default    'volta o cursor ao normal
        End Try

    End Function

    ''' <summary>
    ''' On the first call, when not yet recording, it only calls IniciaGravacao and returns False.
    ''' On the next call it validates, saves through frmNovo, reloads profiles and then either ends
    ''' recording or prepares the form for another entry.
    ''' </summary>
    Private Function btnInsert() As Boolean

        btnInsert = False

        Try

            'verifica se o botão novo já foi clicado.
            If Not YesGravando Then

                'inicia a gravação.
                Call IniciaGravacao(False)

            Else

                'valida os campos.
                If Not frmValida() Then btnInsert = False : Exit Function

                ' frmNovo runs only after frmValida succeeds, so an invalid form never reaches the
                ' insert.
                If Not frmNovo() Then btnInsert = False : Exit Function

                'carrega os perfils    
                If Not perfilCarrega() Then
                    MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, Config.paf_nome)
                    ' If the profile reload fails, the function returns False even though frmNovo
                    ' has already saved the record.
                    Exit Function
                End If

                ' evento() is called before each information box. The second message appears only
                ' when the virtual-keyboard password setting is on.
                evento()
                MsgBox("A senha do novo funcionário cadastrado é igual ao código, para alterá-la, utilize a função de troca de senha!",
                        MsgBoxStyle.Information, Config.paf_nome)

                If Config.Config_Controle_Senha_Teclado_Virtual Then
                    evento()
                    MsgBox("Não esqueça de trocá-la por uma senha de 8 caracteres, caso contrário, o usuário não conseguirá entrar no sistema usando o teclado virtual!",
                            MsgBoxStyle.Information, Config.paf_nome)
                End If

                'verifica se quer cancelar e inserir outra descrição.
                If MsgBox("Deseja cadastrar mais fichas ?", _
                        MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then

                    'cancela a inserção.
                    FinalizaGravacao()
                    ' Answering No ends recording mode through FinalizaGravacao. Answering Yes
                    ' leaves YesGravando set, so the next call goes straight to validate and save.
                    btnInsert = True
                    Exit Function

                Else

                    If Not Config.TemWEB Then
                        frmClear()
                        ' Without TemWEB the grid is refilled through frmCarrega. With TemWEB the
                        ' grid is detached instead, and in both cases focus returns to the code
                        ' field for the next entry.
                        frmCarrega()
                        LimpaeFoco(txtCodigoFuncionario, False)
                        btnInsert = True : Exit Function
                    Else
                        frmClear()
                        GridControl2.DataSource = Nothing
                        LimpaeFoco(txtCodigoFuncionario, False)
                        btnInsert = True : Exit Function
                    End If

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, which shows a message and focuses
    ''' that control. The code must be non-blank and must not convert to 0 through C_dblCampo. The
    ''' name must be non-blank. The city combo value must not be 0.
    ''' </summary>
    Private Function frmValida() As Boolean

        frmValida = False

        Try

            'verifica se o código da ficha está em branco.
            If Trim(txtCodigoFuncionario.Text) = "" Then

                MsgBox("Código em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoFuncionario, False)
                Exit Function

            ElseIf C_dblCampo(txtCodigoFuncionario.Text) = 0 Then

                MsgBox("Código inválido !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtCodigoFuncionario, False)
                Exit Function

                'verifica se o nome do funcionário está em branco.
            ElseIf Trim(txtNomeFuncionario.Text) = "" Then

                MsgBox("Nome em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(txtNomeFuncionario, False)
                Exit Function

            End If


            '----------------------
            'verifica se a cidade foi selecionada...
            If cbCidade.SelectedValue = 0 Then
                ' This rejects the city item whose value is 0, such as the one frmSeleciona
                ' selects when no state is set, so a saved record always carries a chosen city.
                MsgBox("Selecione uma cidade !", MsgBoxStyle.Exclamation, Config.paf_nome)
                LimpaeFoco(cbCidade, False)
                Exit Function
            End If
            '----------------------

            frmValida = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Leaves recording mode, refreshes the toolbar and locks the code field again. Then it reloads
    ''' whichever employee is selected in the grid, or leaves the form blank when the grid is empty.
    ''' </summary>
    Private Sub btnCancela()

        Try

            YesGravando = False
            ToolbarEnabled()

            'limpa formulario
            frmClear()
            txtCodigoFuncionario.ReadOnly = True
            If GridView2.RowCount = 0 Then
            Else
                ' Only the first selected row is used. Its displayed employee code is passed to
                ' frmSeleciona, and the Boolean result is ignored.
                itemRow = GridView2.GetSelectedRows(0)
                frmSeleciona(GridView2.GetRowCellDisplayText(CInt(itemRow), "Código Funcionário"), False)
            End If

            LimpaeFoco(txtBuscaRapida, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Steps must stay in this order: a loaded code, the AllowUpdate permission, field validation,
    ''' profile-change authorisation, user confirmation, then frmUpdate. Any failure returns False
    ''' before anything is written.
    ''' </summary>
    Private Function btnUpdate() As Boolean

        btnUpdate = False

        Try

            'verifica se foi selecionado algum registro.
            If Trim(txtCodigoFuncionario.Text) = "" Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If

            'verifica se o usuário logado tem permissão de alteração
            If Not AllowUpdate Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            End If

            'valida os campos.
            If Not frmValida() Then btnUpdate = False : Exit Function

            ' Both sides go through C_dblCampo, so the combo value and itemMembro are compared as
            ' numbers. For example, a loaded profile 3 and a combo value of 3 skip the
            ' authorisation, while a change from 3 to 5 requires it.
            If C_dblCampo(cbPerfil.SelectedValue) = C_dblCampo(itemMembro) Then


            Else

                ' The change is authorised through acessoConfirma for the logged-in user's code. A
                ' refusal stops the update before the confirmation dialog appears.
                If Not ComCLS.acessoConfirma("MUDANCA DE PERFIL DE USUARIO", Config.ConfigUsuarioCodigo, "", 0, 1, 0, 0, False) Then
                    MsgBox("Acesso negado para mudança de perfil !", MsgBoxStyle.Exclamation, Config.paf_nome)
                    Exit Function
                End If

            End If

            'verifica se quer realmente alterar.
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then
                btnUpdate = False : Exit Function
            End If

            If Not frmUpdate() Then btnUpdate = False : Exit Function

            'carrega os perfils    
            If Not perfilCarrega() Then
                ' As in btnInsert, a profile reload failure returns False after frmUpdate has
                ' already saved.
                MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Function
            End If


            'pesquisa novamente o último cadastrado
            If Not Config.TemWEB Then
                ' Without TemWEB the saved record and the grid are reloaded from the database.
                ' With TemWEB the form and grid are cleared instead.
                frmSeleciona(txtCodigoFuncionario.Text, False)
                frmCarrega()
                btnUpdate = True : Exit Function
            Else
                frmClear()
                GridControl2.DataSource = Nothing
                btnUpdate = True : Exit Function
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

End Class
