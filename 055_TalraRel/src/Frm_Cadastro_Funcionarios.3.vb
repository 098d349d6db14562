' Code behind an employee registration form that loads one employee record into the form's
' controls and handles the toolbar's new, cancel, save and delete buttons. Each click handler only
' delegates to a btn routine. Those routines check the fields with frmValida, store them with
' frmNovo or frmUpdate, reload the profile list with perfilCarrega, and then refresh the screen.
' In desktop mode the refresh uses frmSeleciona and frmCarrega; when TemWEB is set it clears the
' grid instead. The routines share form state: YesGravando marks edit mode, and itemMembro and
' itemPerfil keep the profile values loaded by frmSeleciona so that btnUpdate can tell when the
' profile was changed.
Imports System.Data.SqlClient
Imports System.Exception
Imports System.Data.Sql
Imports System.Data.SqlTypes
Imports System.Data.DataSet
Imports System.IO.StringWriter
Imports System.Object
Imports System.Math
Imports System.Array
Imports System.Convert
Imports System.Web.UI.Page
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports SegurancaSelleRio.Seguranca
Imports Microsoft.Win32
Imports TalraRel.FuncoesDados
Imports TalraRel.FuncoesDados.UsarCLS

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rotinas Posteriores"

#Region "Procedimento de Seleção"
    ''' <summary>
    ''' Runs the Funcionarios_Seleciona_Registro procedure with the employee code and the store
    ''' setting, then copies each non-null column into its control. Returns True only when both the
    ''' query and ZeraConsulta succeed. If anything throws, it shows the message and returns False.
    ''' </summary>
    Private Function frmSeleciona(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        Dim dsTemp As DataSet
        Dim fSel As Boolean
        ' Starts as False so that every early exit and every caught exception returns False.
        fSel = False
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The form is cleared before the query, so columns that come back null leave empty
            ' fields rather than values from the previous record.
            frmClear()
            ' Exit Function inside the Try still runs the Finally block, so the wait cursor is
            ' reset on this path too.
            If Not RetornaConsulta(dsTemp, UsarCLS.ConexaoDados, "Execute Funcionarios_Seleciona_Registro " & UsarCLS.C_numCampo(Codigo, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB) Then
                fSel = False
                Exit Function
            End If
            ' Each pass reads Rows(0), so with several rows the first row's values are written
            ' again each time. With no rows the cleared form is left as it is and the result can
            ' still be True.
            For x As Integer = 0 To dsTemp.Tables(0).Rows.Count - 1
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Operador")) Then txtOperador.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Operador"))

                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' 01/01/1900 counts as an empty date and shows as blank. Other dates go
                    ' through ToShortDateString in the current culture, and Mid(…,1,11) with Trim
                    ' keeps at most 11 characters.
                    If dsTemp.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dsTemp.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Código Funcionário")) Then txtCodigoFuncionario.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Código Funcionário"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Nome Funcionário")) Then txtNomeFuncionario.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Nome Funcionário"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Endereço")) Then txtEndereco.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Endereço"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Bairro")) Then txtBairro.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Bairro"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Cidade")) Then txtCidade.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Cidade"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Estado")) Then cbEstado.SelectedIndex = cbEstado.FindStringExact(Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Estado")))

                ' When both IBGE codes are present, the city is picked from the combo and the old
                ' free-text city field and its label are hidden. Otherwise they stay visible so
                ' the stored text can be seen.
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("IBGE Cidade")) And Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("IBGE Estado")) Then
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                Else
                    txtCidade.Visible = True
                    lblCidadeAntiga.Visible = True
                End If

                ' Selects the combo city whose text exactly matches the stored name.
                ' FindStringExact gives -1 when nothing matches, which leaves the combo with no
                ' selection.
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Cidade")) And Not txtCidade.Text = "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Cidade")))
                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedIndex = -1
                    End If
                Else
                    ' With no stored city, a state value of 0 selects the first city item, and any
                    ' other state leaves the city unselected. In both cases the free-text city is
                    ' hidden, overriding the IBGE check above.
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                End If

                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("CEP")) Then txtCEP.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("CEP"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("DDD")) Then txtDDD.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("DDD"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Telefone")) Then txtTelefone.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Telefone"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Carteira Profissional")) Then txtCarteiraProfissional.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Carteira Profissional"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Cargo")) Then txtCargo.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Cargo"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("CPF")) Then txtCPF.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("CPF"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("RG")) Then txtRG.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("RG"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Setor")) Then txtSetor.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Setor"))
                ' Commission and Repique pass through FormataPreco so they show in the same money
                ' format used elsewhere.
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Comissão")) Then txtComissao.Text = FormataPreco(Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Comissão")))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Mão Touch Screen")) Then cbMaoTouch.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Mão Touch Screen"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Numero")) Then txtNumero.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Numero"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Complemento")) Then txtComplemento.Text = Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Complemento"))
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Data Nascimento")) Then
                    If dsTemp.Tables(0).Rows(0).Item("Data Nascimento") = "01/01/1900" Then
                        txtDataNascimento.Text = ""
                    Else
                        txtDataNascimento.Text = Trim(Mid(Convert.ToDateTime(dsTemp.Tables(0).Rows(0).Item("Data Nascimento")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Data Admissão")) Then
                    If dsTemp.Tables(0).Rows(0).Item("Data Admissão") = "01/01/1900" Then
                        txtDataAdimissao.Text = ""
                    Else
                        txtDataAdimissao.Text = Trim(Mid(Convert.ToDateTime(dsTemp.Tables(0).Rows(0).Item("Data Admissão")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Data Demissão")) Then
                    If dsTemp.Tables(0).Rows(0).Item("Data Demissão") = "01/01/1900" Then
                        txtDataDemissao.Text = ""
                    Else
                        txtDataDemissao.Text = Trim(Mid(Convert.ToDateTime(dsTemp.Tables(0).Rows(0).Item("Data Demissão")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Observação")) Then txtObservacao.Text = CType(dsTemp.Tables(0).Rows(0).Item("Observação"), String)
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Tablita")) Then chkTablita.Checked = CType(dsTemp.Tables(0).Rows(0).Item("Tablita"), Boolean)
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Perfil")) Then chkPerfil.Checked = CType(dsTemp.Tables(0).Rows(0).Item("Perfil"), Boolean)
                ' itemPerfil and itemMembro keep the loaded profile values. btnUpdate compares
                ' cbPerfil against itemMembro to decide whether a profile change needs
                ' authorization.
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Perfil")) Then itemPerfil = CType(dsTemp.Tables(0).Rows(0).Item("Perfil"), Boolean)
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Membro de Perfil")) Then cbPerfil.SelectedValue = dsTemp.Tables(0).Rows(0).Item("Membro de Perfil")
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Membro de Perfil")) Then itemMembro = CType(dsTemp.Tables(0).Rows(0).Item("Membro de Perfil"), Integer)
                If Not IsDBNull(dsTemp.Tables(0).Rows(0).Item("Repique")) Then txtRepique.Text = FormataPreco(Convert.ToString(dsTemp.Tables(0).Rows(0).Item("Repique")))
            Next
            ' If releasing the dataset fails, the result is False even though the controls are
            ' already filled.
            If Not ZeraConsulta(dsTemp) Then
                fSel = False
                Exit Function
            End If
            fSel = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Restores the normal cursor on every path, including the early exits.
            Me.Cursor = Cursors.Default
        End Try
        Return fSel
    End Function
#End Region

#Region "Procedimento para Inserir novo Registro"
    ''' <summary>
    ''' Exceptions are swallowed here; btnInsert shows its own errors.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            btnInsert()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works in two phases. When not in edit mode, it starts editing through IniciaGravacao and
    ''' returns False. Once editing, it validates, inserts, reloads profiles and then asks whether
    ''' to enter another record.
    ''' </summary>
    Private Function btnInsert() As Boolean
        Try
            If YesGravando = False Then
                IniciaGravacao(False)
                Exit Function
            End If
            If frmValida() = False Then
                btnInsert = False
                Exit Function
            End If
            If Not frmNovo() Then
                btnInsert = False
                Exit Function
            End If
            ' The profile list is reloaded after the insert. If that fails, it reports a critical
            ' error and returns False without ending edit mode.
            If perfilCarrega() = False Then
                MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, paf_nome)
                Exit Function
            End If
            Util.Formulario.evento()
            MsgBox("A senha do novo funcionário cadastrado é igual ao cógido, para alterá-la, utilize a função de troca de senha!", MsgBoxStyle.Information, paf_nome)
            ' With the virtual-keyboard setting on, the user is also reminded that the password
            ' must be changed to one of 8 characters.
            If UsarCLS.Config_Controle_Senha_Teclado_Virtual = True Then
                Util.Formulario.evento()
                MsgBox("Não esqueça de trocá-la por uma senha de 8 caracteres, caso contrário, o usuário não conseguirá entrar no sistema usando o teclado virtual!", MsgBoxStyle.Information, paf_nome)
            End If
            ' Style 36 is Yes/No buttons with a question icon. Answering No ends edit mode through
            ' FinalizaGravacao.
            If MsgBox("Deseja cadastrar mais fichas ?", 36, paf_nome) = MsgBoxResult.No Then
                FinalizaGravacao()
                btnInsert = True
                Exit Function
            End If

            ' Answering Yes keeps edit mode and clears the form for the next record. In desktop
            ' mode the list is reloaded with frmCarrega, while in web mode the grid is emptied.
            ' Either way the focus returns to the code field.
            If UsarCLS.TemWEB = False Then
                frmClear()
                frmCarrega()
                LimpaeFoco(txtCodigoFuncionario, False)
                btnInsert = True
            Else
                frmClear()
                Me.GridControl2.DataSource = Nothing
                LimpaeFoco(txtCodigoFuncionario, False)
                btnInsert = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks run in this order: blank code, code that converts to 0, blank name, then city. The
    ''' first failure shows a warning (style 48), moves the focus to that control and returns the
    ''' default False. Only when all checks pass does it return True.
    ''' </summary>
    Private Function frmValida() As Boolean
        Try

            If Trim(txtCodigoFuncionario.Text) = "" Then
                MsgBox("Código em branco !", 48, paf_nome)
                LimpaeFoco(txtCodigoFuncionario, False)
                Exit Function
            End If

            ' Rejects any code that C_dblCampo converts to 0, even if the text is not blank.
            If C_dblCampo(txtCodigoFuncionario.Text) = 0 Then
                MsgBox("Código inválido !", 48, paf_nome)
                LimpaeFoco(txtCodigoFuncionario, False)
                Exit Function
            End If
            If Trim(txtNomeFuncionario.Text) = "" Then
                MsgBox("Nome em branco !", 48, paf_nome)
                LimpaeFoco(txtNomeFuncionario, False)
                Exit Function
            End If


            ' A city combo value of 0 counts as no city chosen.
            If (cbCidade.SelectedValue = 0) Then
                MsgBox("Selecione uma cidade !", 48, paf_nome)
                LimpaeFoco(cbCidade, False)
                Exit Function
            End If
            frmValida = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region

#Region "Procedimento para Cancelar Registro em Edição"
    Private Sub PbMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            btnCancela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves edit mode, restores the toolbar, clears the form and locks the code field again. It
    ''' then reloads the grid's selected employee so the stored values come back.
    ''' </summary>
    Private Sub btnCancela()
        Try
            YesGravando = False
            ToolbarEnabled()
            frmClear()
            txtCodigoFuncionario.ReadOnly = True

            ' Only reads the selected row when the grid has rows. With an empty grid the form
            ' stays cleared.
            If Me.GridView2.RowCount <> 0 Then
                Me.itemRow = Me.GridView2.GetSelectedRows()(0)
                frmSeleciona(Me.GridView2.GetRowCellDisplayText(itemRow, "Código Funcionário"), False)
            End If
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Procedimento para gravar um determinado registro já existente ou editado"
    Private Sub PbMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            btnUpdate()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Checks in order: a record is loaded, update permission, field validation, authorization for
    ''' a profile change, and user confirmation. Only after all of these does frmUpdate write the
    ''' record.
    ''' </summary>
    Private Function btnUpdate() As Boolean
        Try
            If Trim(txtCodigoFuncionario.Text) = "" Then
                MsgBox("Selecione algum registro !", 48, paf_nome)
                Exit Function
            End If
            If AllowUpdate = False Then
                MsgBox("Acesso negado !", 48, paf_nome)
                Exit Function
            End If
            If frmValida() = False Then
                btnUpdate = False
                Exit Function
            End If

            ' If the chosen profile differs from the one loaded by frmSeleciona, acessoConfirma
            ' must grant the profile-change operation for the current user, or the save is
            ' stopped.
            If C_dblCampo(cbPerfil.SelectedValue) <> C_dblCampo(itemMembro) Then
                If acessoConfirma("MUDANCA DE PERFIL DE USUARIO", ConfigUsuarioCodigo, "", 0, 1, 0, 0, False) = False Then
                    MsgBox("Acesso negado para mudança de perfil !", 48, paf_nome)
                    Exit Function
                End If
            End If

            ' 7 is the No button of the Yes/No box; answering No cancels the save and returns
            ' False.
            If MsgBox("Gravar esta ficha ?", 36, paf_nome) = 7 Then
                btnUpdate = False
                Exit Function
            End If

            If frmUpdate() = False Then
                btnUpdate = False
                Exit Function
            End If
            If perfilCarrega() = False Then
                MsgBox("Erro ao listar perfis !", MsgBoxStyle.Critical, paf_nome)
                Exit Function
            End If
            ' In desktop mode the saved record is read back and the list reloaded, so the screen
            ' shows what is stored. In web mode the form and grid are cleared instead.
            If UsarCLS.TemWEB = False Then
                frmSeleciona(txtCodigoFuncionario.Text, False)
                frmCarrega()
                btnUpdate = True
            Else
                frmClear()
                Me.GridControl2.DataSource = Nothing
                btnUpdate = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
#End Region


#Region "Procedimento para Excluir um determinado Registro"
    ''' <summary>
    ''' Delegates to btnDelete; any exception it throws is discarded here without a message.
    ''' </summary>
    Private Sub PbMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            btnDelete()

        Catch ex As Exception
        End Try
    End Sub

#End Region
#End Region
End Class
