' Drives the employee register screen: loading, clearing, switching between browse and insert
' mode, inserting and updating records. Opening fills the profile and state combos and clears the
' fields. Outside web mode it then loads the grid, shows the selected row's record, or starts
' insert mode when the grid is empty. The flag YesGravando and the toolbar state change together
' between insert and browse mode. Inserts go through UsarCLS.FuncionarioInsert after a
' duplicate-code check, and updates go through a positional command string.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports TalraRel.FuncoesDados
Imports System.Drawing.Printing
Imports Xceed.Chart.Standard

Partial Public Class FRM_Cadastro_Funcionarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' A False from abertura closes the form, so any failed setup step ends it.
    ''' </summary>
    Private Sub FRM_Cadastro_Funcionarios_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        If abertura() = False Then
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: profile combo, fixed selections, state list, then clearing,
    ''' because frmClear sets cbEstado.SelectedIndex to 0 and needs the list already filled. An
    ''' exception shows its message and returns the initial False, which closes the form.
    ''' </summary>
    Private Function abertura() As Boolean

        abertura = False

        Try

            If perfilCarrega() = False Then Return False

            cBoxPesquisa.SelectedIndex = 1

            cbMaoTouch.SelectedIndex = 0

            YesGravando = False

            ' The combo shows the state abbreviation and keeps the IBGE code as its value; that
            ' value is later sent as a number in insert and update.
            If PreencheComboBox(cbEstado, "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc", "Sigla", "Codigo") = False Then
                Return False
            End If

            frmClear()

            ' In web mode the form stays open after clearing, and no local grid is loaded.
            If UsarCLS.TemWEB Then
                Return True
            End If

            btRestaurar.Visible = True

            ' A failed grid load still returns True, so the form stays open with an empty screen.
            If frmCarrega() = False Then

                Return True

            Else

                If GridView2.RowCount <> 0 Then

                    ' itemRow stores the first selected row handle, which frmCarrega later uses to
                    ' restore the focus.
                    itemRow = CInt(GridView2.GetSelectedRows()(0))

                    frmSeleciona(GridView2.GetRowCellDisplayText(CInt(itemRow), "Código Funcionário"), False)

                End If

                ' With no data rows the form enters insert mode at once; Load is True here, so a
                ' refused insert shows the access message.
                If GridView2.DataRowCount = 0 Then
                    IniciaGravacao(True)
                End If

            End If

            Return True

        Catch EX As Exception

            MsgBox(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Binds cbPerfil to employees of the current store whose Perfil is 1, using their name as the
    ''' display text and their code as the value. True is returned only when
    ''' UsarCLS.ZeraConsulta(ds2) returns True after binding.
    ''' </summary>
    Private Function perfilCarrega() As Boolean

        perfilCarrega = False

        Try

            If RetornaConsulta(ds2, Util.Banco.redeServer, "SELECT [Código Funcionário], [Nome Funcionário] FROM [Funcionários] WHERE [Perfil] = 1 AND [Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), False) = False Then
                Return False
            End If

            rowColunaDataset(0, Space(1))

            cbPerfil.DataSource = ds2.Tables(0)
            cbPerfil.DisplayMember = "Nome Funcionário"
            cbPerfil.ValueMember = "Código Funcionário"

            If UsarCLS.ZeraConsulta(ds2) Then
                Return True
            End If

            Return False

        Catch EX As Exception

            MsgBox(EX.Message)

        End Try

    End Function

    ''' <summary>
    ''' Text in the quick search box makes the grid filter through FiltraGrade instead of reloading,
    ''' and True is returned. Exceptions are swallowed, and the return value is whatever was set
    ''' before the error.
    ''' </summary>
    Private Function frmCarrega() As Boolean

        frmCarrega = False

        Try

            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                Return True
            End If

            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute Funcionarios_Carrega_Grade " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB) = False Then
                Return False
            End If

            ' Set as soon as the grid loads, so an empty grid or a later focus error still counts
            ' as success.
            frmCarrega = True

            ' On an empty grid the focus goes to the quick search box, and Exit Try skips the grid
            ' focusing below.
            If GridView2.RowCount = 0 Then

                LimpaeFoco(txtBuscaRapida, False)

                Exit Try

            End If

            GridControl2.Visible = True
            GridControl2.Focus()
            GridView2.FocusedRowHandle = CInt(itemRow)

        Catch EX As Exception

        End Try

    End Function

    ''' <summary>
    ''' Resets every input to its blank or default value and puts the current user's name in the
    ''' operator field. An exception stops the reset at the failing line without any message.
    ''' </summary>
    Private Sub frmClear()

        Try

            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = ""
            txtCodigoFuncionario.Text = ""
            chkHabilitado.Checked = True
            chkTablita.Checked = False
            txtNomeFuncionario.Text = ""
            txtEndereco.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            txtNumero.Text = ""
            txtComplemento.Text = ""
            cbEstado.SelectedIndex = 0
            txtCEP.Text = ""
            txtDDD.Text = ""
            txtTelefone.Text = ""
            txtCarteiraProfissional.Text = ""
            txtCargo.Text = ""
            txtCPF.Text = ""
            txtRG.Text = ""
            txtSetor.Text = ""
            ' The commission and repique fields start from FormataPreco(0) rather than an empty
            ' string.
            txtComissao.Text = FormataPreco(0)
            txtDataNascimento.Text = ""
            txtDataAdimissao.Text = ""
            txtDataDemissao.Text = ""
            txtObservacao.Text = ""
            chkPerfil.Checked = False
            cbPerfil.SelectedValue = 0
            itemPerfil = False
            itemMembro = 0
            txtRepique.Text = FormataPreco(0)

            ' Runs last, so its state and city defaults override the index 0 set above.
            PreencheUFCidadeDefault()

        Catch EX As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Puts the toolbar in insert mode. Save and Delete lose F5 and F6, and Cancel gets F4. No
    ''' return type is declared, so the function returns Nothing, and callers ignore it.
    ''' </summary>
    Private Function ToolbarDisabled()

        Try

            PbMenuNovo.Text = ("Gravar Nova Ficha")

            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4

            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Shortcut.None

            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Shortcut.None

        Catch EX As Exception

        End Try

    End Function

    ''' <summary>
    ''' Mirror of ToolbarDisabled for browse mode: Save gets F5, Delete gets F6, and Cancel is
    ''' disabled.
    ''' </summary>
    Private Function ToolbarEnabled()

        Try

            PbMenuNovo.Text = ("Inserir Nova Ficha")

            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Shortcut.None

            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5

            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6

        Catch EX As Exception

        End Try

    End Function

    ''' <summary>
    ''' Without AllowInsert nothing changes; the denial message is shown only when Load is True.
    ''' Otherwise YesGravando is set, the fields are cleared, and the code box becomes editable
    ''' because the user types the new code.
    ''' </summary>
    Private Sub IniciaGravacao(ByVal Load As Boolean)

        Try

            If AllowInsert = False Then
                If Load Then
                    MsgBox("Acesso negado !", MsgBoxStyle.Critical, UsarCLS.paf_nome)
                End If
                Exit Sub
            End If

            YesGravando = True

            ToolbarDisabled()

            frmClear()

            txtCodigoFuncionario.ReadOnly = False
            txtCodigoFuncionario.Focus()

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode and shows the record whose code is in the code box. In web mode the grid
    ''' source is cleared, and Exit Try leaves the initial False as the result. Outside web mode the
    ''' grid is reloaded and refocused.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean

        FinalizaGravacao = False

        Try

            YesGravando = False

            ToolbarEnabled()

            txtCodigoFuncionario.ReadOnly = True

            frmSeleciona(txtCodigoFuncionario.Text, False)

            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Try
            End If

            If frmCarrega() = False Then Return False

            If GridView2.RowCount <> 0 Then

                ' Linear search comparing each row's display text with the code. The first match
                ' gets the focus; with no match, the focus set by frmCarrega stays.
                For i As Integer = 0 To GridView2.RowCount - 1

                    If GridView2.GetRowCellDisplayText(i, "Código Funcionário") = txtCodigoFuncionario.Text Then

                        GridView2.FocusedRowHandle = i

                        Exit For

                    End If

                Next

            End If

            LimpaeFoco(txtBuscaRapida, False)

            Return True

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Returns False and refocuses the code box when the procedure finds the code already in this
    ''' store. Otherwise every field is passed to FuncionarioInsert, with the code also passed
    ''' through ComSEG.CriptografaSelleRio as a separate argument. True is returned only when the
    ''' insert reports success.
    ''' </summary>
    Private Function frmNovo() As Boolean

        frmNovo = False

        Try

            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, "Código Funcionário", "Execute Funcionarios_Verifica_Codigo_Existente " & UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False) & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)) Then
                LimpaeFoco(txtCodigoFuncionario, False)
                Exit Try
            End If

            If UsarCLS.FuncionarioInsert(UsarCLS.ConexaoDados, UsarCLS.TemWEB, txtCodigoFuncionario.Text, txtNomeFuncionario.Text, UsarCLS.ConfigUsuarioNome, txtEndereco.Text, txtBairro.Text, cbCidade.Text, cbEstado.Text, txtCEP.Text, txtTelefone.Text, txtCarteiraProfissional.Text, txtCPF.Text, txtSetor.Text, txtCargo.Text, txtRG.Text, txtDataNascimento.Text, txtDataAdimissao.Text, txtDataDemissao.Text, chkHabilitado.Checked, txtObservacao.Text, ComSEG.CriptografaSelleRio(txtCodigoFuncionario.Text, True), txtComissao.Text, chkTablita.Checked, cbMaoTouch.Text, txtDDD.Text, UsarCLS.ConfigLoja, chkPerfil.Checked, CStr(cbPerfil.SelectedValue), txtRepique.Text, CInt(cbCidade.SelectedValue), CInt(cbEstado.SelectedValue), txtNumero.Text, txtComplemento.Text) Then
                Return True
            End If

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

    ''' <summary>
    ''' Arguments are concatenated in the positional order the procedure expects, so adding,
    ''' removing or reordering a line shifts every later parameter. The second argument is the
    ''' current time, sent as the update date.
    ''' </summary>
    Private Function frmUpdate() As Boolean

        frmUpdate = False

        Try
            Dim strSTR As String

            strSTR = "Execute Funcionarios_Update_Registro_01_26 "

            strSTR = strSTR & UsarCLS.C_strCampo(txtNomeFuncionario.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_dateCampo(CStr(Now))
            strSTR = strSTR & "," & UsarCLS.C_strCampo(UsarCLS.ConfigUsuarioNome, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtEndereco.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtBairro.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(cbCidade.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(cbEstado.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtCEP.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtTelefone.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtCarteiraProfissional.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtCPF.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtSetor.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtCargo.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtRG.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_dateCampo(txtDataNascimento.Text)
            strSTR = strSTR & "," & UsarCLS.C_dateCampo(txtDataAdimissao.Text)
            strSTR = strSTR & "," & UsarCLS.C_dateCampo(txtDataDemissao.Text)
            strSTR = strSTR & "," & CStr(UsarCLS.C_boolCampo(chkHabilitado.Checked))
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtObservacao.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(txtComissao.Text, False)
            strSTR = strSTR & "," & CStr(UsarCLS.C_boolCampo(chkTablita.Checked))
            strSTR = strSTR & "," & UsarCLS.C_strCampo(cbMaoTouch.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtDDD.Text, False, 1, False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False)
            strSTR = strSTR & "," & CStr(UsarCLS.C_boolCampo(chkPerfil.Checked))
            strSTR = strSTR & "," & UsarCLS.C_numCampo(CStr(cbPerfil.SelectedValue), False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(txtRepique.Text, False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(CStr(cbCidade.SelectedValue), False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(CStr(cbEstado.SelectedValue), False)
            strSTR = strSTR & "," & UsarCLS.C_numCampo(txtNumero.Text, False)
            strSTR = strSTR & "," & UsarCLS.C_strCampo(txtComplemento.Text, False, 1, False)

            ' Unchecking the profile flag is refused while another employee of the same store
            ' names this one as Membro de Perfil. The <> condition leaves the employee itself out
            ' of the lookup. Example: employee 12 is unchecked and employee 30 has Membro de
            ' Perfil 12, so the query finds 30, the message appears, and the update is skipped.
            If chkPerfil.Checked = False Then

                If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Código Funcionário] FROM [Funcionários] WHERE [Membro de Perfil] = " & UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False) & " AND [Código Funcionário] <> " & UsarCLS.C_numCampo(txtCodigoFuncionario.Text, False) & " AND [Loja] = " & UsarCLS.C_numCampo(UsarCLS.ConfigLoja, False), UsarCLS.TemWEB, True, "Código Funcionário") = False Then
                    Return False
                End If

                ' UsarCLS.Retorno1 is read after the lookup; a blank value lets the update go
                ' ahead.
                If Trim(UsarCLS.Retorno1) <> "" Then
                    MsgBox("Este perfil está sendo usado e não pode ser desativado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    Exit Try
                End If

            End If

            ' The command runs only after the profile check passes, and True is returned only when
            ' QueryExecuteBD reports success.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, strSTR, UsarCLS.TemWEB) Then
                Return True
            End If

        Catch EX As Exception
            MsgBox(EX.Message)
        End Try

    End Function

End Class
