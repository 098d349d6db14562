' Loads one supplier record from the database into the form's controls and handles the toolbar
' buttons for new, cancel, save, delete, close and previous. SelecionaRegistro runs a stored
' procedure, chosen by whether the key is a GUID or a numeric code, and copies each non-null
' column into its control; the cancel, save and delete paths call it again to refresh the fields
' afterwards. The shared flag VariavelGravacao marks insert mode: it makes the Novo button either
' start an insert or commit one, and it blocks closing and moving to the previous record. The
' shared Row field carries the grid row handle from cancel to delete. Config.TemWEB decides
' whether the grid is reloaded through ModoCarregamentoGrade or simply unbound and the fields
' cleared. Errors are passed to MontaMsgErro and MontaInsertErro, and the toolbar click handlers
' discard any exception that still escapes.
#Region "Imports"

Imports ClassesMisterChefNet
Imports System.Drawing.Imaging
Imports System.Drawing
Imports TalraRel.FuncoesDados
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns


#End Region


Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns True only when the query and the filling finish without an exception. If the query
    ''' returns no rows the loop body never runs, so no field is filled, yet the result is still
    ''' True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False

        ' The wait cursor is put back in the Finally block, so it is restored on both success and
        ' failure.
        Cursor.Current = Cursors.WaitCursor
        Try

            Dim dr As DataSet
            Dim array As Integer
            Dim comando As String

            ' Runs before filling so that any column skipped for being null leaves the control as
            ' CancelaTxt set it, and no value from the previous record remains.
            CancelaTxt()

            ' With TemGUID the key is sent as text through crtTexto; otherwise it is sent as a
            ' number through crtNumero to the other procedure.
            If TemGUID Then
                comando = "Execute Fornecedores_Seleciona_Registro_GUID " & crtTexto(Codigo)
            Else
                comando = "Execute Fornecedores_Seleciona_Registro " & crtNumero(Codigo)
            End If

            ' The Config.TemWEB flag is passed through, so the same call serves both connection
            ' modes.
            dr = ComCLS.RetornaDataSet(ConexaoFuncoesDados, comando, Config.TemWEB, True)

            For array = 0 To dr.Tables(0).Rows.Count - 1
                'variaveis recebendo dados
                If Not IsDBNull(dr.Tables(0).Rows(0)("Código Fornecedor")) Then
                    txtCodigoFornecedor.Text = Convert.ToString(dr.Tables(0).Rows(0)("Código Fornecedor"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Operador")) Then
                    txtOperador.Text = Convert.ToString(dr.Tables(0).Rows(0)("Operador"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Data Atualização")) Then
                    ' A stored date equal to "01/01/1900" is treated as no update date, and the
                    ' field is left blank.
                    If dr.Tables(0).Rows(0)("Data Atualização") = "01/01/1900" Then
                        Me.txtDataAtualizacao.Text = ""
                    Else
                        ' The date is shown in short format; Mid keeps at most its first 11
                        ' characters before trimming.
                        Me.txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(dr.Tables(0).Rows(0)("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Nome Fornecedor")) Then
                    txtNomeFornecedor.Text = Convert.ToString(dr.Tables(0).Rows(0)("Nome Fornecedor"))
                    ' A second copy of the name as loaded is kept, separate from the editable name
                    ' field.
                    txtNomeOriginal.Text = Convert.ToString(dr.Tables(0).Rows(0)("Nome Fornecedor"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Endereço")) Then
                    txtEndereco.Text = Convert.ToString(dr.Tables(0).Rows(0)("Endereço"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Bairro")) Then
                    txtBairro.Text = Convert.ToString(dr.Tables(0).Rows(0)("Bairro"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Cidade")) Then
                    txtCidade.Text = Convert.ToString(dr.Tables(0).Rows(0)("Cidade"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Estado")) Then
                    ' FindStringExact returns -1 when the state text is not in the list, which
                    ' leaves the combo with no selection.
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(Convert.ToString(dr.Tables(0).Rows(0)("Estado")))
                End If

                ' When both IBGE codes exist, txtCidade is overwritten with the IBGE city value
                ' and the label turns black. Otherwise the label reads "Cidade a Corrigir" in red
                ' and the old city text is made visible.
                If Not IsDBNull(dr.Tables(0).Rows(0)("IBGE Cidade")) And Not IsDBNull(dr.Tables(0).Rows(0)("IBGE Estado")) Then
                    txtCidade.Text = dr.Tables(0).Rows(0)("IBGE Cidade")
                    lblCidadeAntiga.Text = "IBGE Município"
                    lblCidadeAntiga.ForeColor = System.Drawing.Color.Black
                Else
                    txtCidade.Visible = True
                    lblCidadeAntiga.Visible = True
                    lblCidadeAntiga.Text = "Cidade a Corrigir"
                    lblCidadeAntiga.ForeColor = System.Drawing.Color.Red
                End If

                ' Selects the city combo by the stored city name, but only while txtCidade still
                ' holds text.
                If Not IsDBNull(dr.Tables(0).Rows(0)("Cidade")) And txtCidade.Text <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(dr.Tables(0).Rows(0)("Cidade")))

                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedIndex = -1
                    End If

                Else
                    ' A state value of 0 puts the city combo on its first entry. Any other state
                    ' clears both the selection and the value. This branch also hides the old city
                    ' text and label, even if they were made visible just above.
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                End If

                If Not IsDBNull(dr.Tables(0).Rows(0)("CEP")) Then
                    txtCEP.Text = Convert.ToString(dr.Tables(0).Rows(0)("CEP"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("DDI")) Then
                    txtDDI.Text = Convert.ToString(dr.Tables(0).Rows(0)("DDI"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("País")) Then
                    txtPais.Text = Convert.ToString(dr.Tables(0).Rows(0)("País"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("DDD")) Then
                    txtDDD.Text = Convert.ToString(dr.Tables(0).Rows(0)("DDD"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Telefone")) Then
                    txtTelefone.Text = Convert.ToString(dr.Tables(0).Rows(0)("Telefone"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Fax")) Then
                    txtFax.Text = Convert.ToString(dr.Tables(0).Rows(0)("Fax"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Contato")) Then
                    txtContato.Text = Convert.ToString(dr.Tables(0).Rows(0)("Contato"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Mala Direta")) Then
                    ' The string from Convert.ToString is converted implicitly to Boolean when it
                    ' is assigned to Checked.
                    chkMalaDireta.Checked = Convert.ToString(dr.Tables(0).Rows(0)("Mala Direta"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Inscrição Estadual")) Then
                    txtIE.Text = Convert.ToString(dr.Tables(0).Rows(0)("Inscrição Estadual"))
                End If

                ' An IE value of exactly "PR" marks the supplier as a person. The document field
                ' switches to CPF formatting and the CPF check box is ticked, which
                ' VerificaCamposObrigatorio later reads to choose the validator. This is set
                ' before the CGC value is written into txtCNPJ.
                If txtIE.Text = "PR" Then
                    chkPR.Checked = True
                    txtCNPJ.Formatacao = TextoNumerico.TipoFormatacao.CPF
                Else
                    chkPR.Checked = False
                    txtCNPJ.Formatacao = TextoNumerico.TipoFormatacao.CNPJ
                End If

                If Not IsDBNull(dr.Tables(0).Rows(0)("CGC")) Then
                    txtCNPJ.Text = Convert.ToString(dr.Tables(0).Rows(0)("CGC"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("E-mail")) Then
                    txtEmail.Text = Convert.ToString(dr.Tables(0).Rows(0)("E-mail"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("www")) Then
                    txtWWW.Text = Convert.ToString(dr.Tables(0).Rows(0)("www"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Observação")) Then
                    txtObservacao.Text = Convert.ToString(dr.Tables(0).Rows(0)("Observação"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Plano de Contas")) Then
                    Me.txtPlano1.Text = Convert.ToString(dr.Tables(0).Rows(0)("Plano de Contas"))
                End If
                If Not IsDBNull(dr.Tables(0).Rows(0)("Plano de Contas 2")) Then
                    Me.txtPlano2.Text = Convert.ToString(dr.Tables(0).Rows(0)("Plano de Contas 2"))
                End If

                If Not IsDBNull(dr.Tables(0).Rows(0)("Numero")) Then
                    Me.txtNumero.Text = Convert.ToString(dr.Tables(0).Rows(0)("Numero"))
                End If

                If Not IsDBNull(dr.Tables(0).Rows(0)("Complemento")) Then
                    Me.txtComplemento.Text = Convert.ToString(dr.Tables(0).Rows(0)("Complemento"))
                End If

            Next

            ' Reached only after every row has been processed without an error.
            SelecionaRegistro = True

        Catch ex As Exception
            ' On error the function keeps its initial False result.
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function


#Region "Toolbar - Botões"

#Region "Botão Novo Registro"

    ''' <summary>
    ''' Any exception that escapes BotaoInserir is discarded here, so a failure never reaches the
    ''' user from this handler.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works in two phases through VariavelGravacao. When the flag is False, the click only calls
    ''' IniciaGravacao(False), and the result stays False. When it is True, the fields are validated
    ''' and inserted, and the user is then asked whether to add more records.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try
            If VariavelGravacao = True Then
                'novo registro
                If VerificaCamposObrigatorio() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                'grava as informações
                If InserirRegistro() = False Then
                    BotaoInserir = False
                    Exit Function
                End If

                ' Processes pending window messages so the form can repaint before the next
                ' message box appears.
                Application.DoEvents()

                'inclusão de novo registro
                If MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    'Motivo: Mantem novo status, sobre para novo registro, não necessita refresh na tela.
                    CancelaTxt()

                    ' Stays in insert mode for the next record. Locally the grid is reloaded; in
                    ' web mode it is unbound instead.
                    If Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If

                    txtNomeFornecedor.Focus()

                    BotaoInserir = True
                    Exit Function
                Else
                    ' Answering No ends insert mode through FinalizaGravacao, and the result is
                    ' still True because the record was saved.
                    Me.FinalizaGravacao()
                    BotaoInserir = True
                    Exit Function
                End If

            Else
                Me.IniciaGravacao(False)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks the fields in this order: name, e-mail, city, document number, address. It stops at
    ''' the first failure, focusing that field and returning False. Insert and save both rely on it.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean

        VerificaCamposObrigatorio = False

        Try
            'checando se os campos obrigatorios estão preenchidos
            If Trim(txtNomeFornecedor.Text) = "" Then
                MontaMsgBox("Formato inválido: Nome em branco!", 2, Config.paf_nome)
                txtNomeFornecedor.Focus()
                Exit Function
            End If

            ' An empty e-mail is allowed. An invalid one only moves focus, and no message is shown
            ' from here.
            If txtEmail.Text <> "" Then
                If ComCLS.ValidaEMail(txtEmail.Text) = False Then
                    txtEmail.Focus()
                    Exit Function
                End If
            End If

            ' A city value of 0 counts as no city selected.
            If cbCidade.SelectedValue = 0 Then
                MontaMsgBox("Selecione uma cidade !", 2, Config.paf_nome)
                LimpaeFoco(cbCidade, False)
                Exit Function
            End If

            ' The CPF check box decides which validator runs on txtCNPJ, matching the formatting
            ' chosen when the record was loaded. An empty document number is always rejected.
            If txtCNPJ.Text <> "" Then
                'CPF ou CNPJ
                If chkPR.Checked = True Then
                    'é CPF
                    If ComCLS.ValidaCPF(txtCNPJ.Text) = False Then
                        MontaMsgBox("CPF Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        txtCNPJ.Focus()
                        Exit Function
                    End If
                Else
                    'é CNPJ
                    If ComCLS.ValidaCNPJ(txtCNPJ.Text) = False Then
                        MontaMsgBox("CNPJ Inválido. Verifique os valores digitados!", 2, Config.paf_nome)
                        txtCNPJ.Focus()
                        Exit Function
                    End If
                End If

            Else
                MontaMsgBox("Formato inválido: CNPJ/CPF em branco!", 2, Config.paf_nome)
                txtCNPJ.Focus()
                Exit Function
            End If

            ' The address is compared to an empty string without trimming, unlike the name.
            If txtEndereco.Text = "" Then
                MontaMsgBox("Formato inválido: Endereço em branco!", 2, Config.paf_nome)
                txtEndereco.Focus()
                Exit Function
            End If


            VerificaCamposObrigatorio = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Function

#End Region

#Region "Botão Cancela"

    Private Sub btnMenuCancelar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Leaves insert mode, restores the toolbar and clears the fields, then reloads the first
    ''' selected grid row. If the grid is empty, the fields stay cleared.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            'Cancela inclusão e carrega registro atual.
            VariavelGravacao = False
            Me.HabilitaBotoesToolBar()

            CancelaTxt()

            If Me.GridView2.RowCount <> 0 Then
                ' Stores the selected row handle in the shared Row field, which BotaoExcluir reads
                ' later.
                Row = GridView2.GetSelectedRows()(0)
                Dim codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Fornecedor")
                Me.SelecionaRegistro(codigo, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "Botão Grava"

    Private Sub btnMenuGravar_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saving requires a loaded code, the Gravar permission, passing validation and a confirmation,
    ''' in that order. Each failure returns False before UpdateRegistro runs.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            If txtCodigoFornecedor.Text = "" Then
                MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            ' Gravar is the user's save permission. Without it the save stops with an
            ' access-denied message.
            If Gravar = False Then
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = MsgBoxResult.No Then
                BotaoGravar = False
                Exit Function
            End If

            'grava as informações     
            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If

            'Caso CONTROLE REMOTO, não carrega GRID.
            If Config.TemWEB = False Then
                'Motivo: Edição conclui, retorna para carregamento normal do grid.
                SelecionaRegistro(txtCodigoFornecedor.Text, False)
                ModoCarregamentoGrade()
            Else
                CancelaTxt()
                GridControl2.DataSource = Nothing
            End If

            BotaoGravar = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Botão Excluir"

    Private Sub btnMenuExcluir_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
        
    End Sub

    ''' <summary>
    ''' Deletes the loaded supplier by its numeric code after checking the delete permission and
    ''' asking for confirmation. It then reloads the grid and selects a remaining row, or clears the
    ''' form when none is left.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        Try
            If txtCodigoFornecedor.Text = "" Then
                MontaMsgBox("Nenhum registro selecionado!", 2, Config.paf_nome)
                Exit Function
            End If

            If Excluir = False Then
                'verifica se o usuário tem permissão de excluir
                MontaMsgBox("Acesso negado!", 3, Config.paf_nome)
                Exit Function
            End If

            If MontaMsgBox("Deseja excluir o Fornecedor: " & txtNomeFornecedor.Text & "?", 5, Config.paf_nome) = MsgBoxResult.No Then
                'verifica se o usuário desiste da exclusão
                BotaoExcluir = False
                Exit Function
            End If

            Dim comando As String
            comando = "Execute Fornecedores_Delete_Registro " & crtNumero(txtCodigoFornecedor.Text)

            ' A failed delete returns False before the grid or the fields are touched.
            If InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, comando, Config.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            If Config.TemWEB = False Then
                ' The grid is reloaded first so that Row refers to the list that remains after the
                ' delete.
                If ModoCarregamentoGrade() = False Then
                    BotaoExcluir = False
                    Exit Function
                End If

                If GridView2.RowCount <> 0 Then
                    'variavel recebendo linha
                    Dim codigo As Object = GridView2.GetRowCellDisplayText(Row, "Código Fornecedor")
                    ' When the code at the old Row comes back empty, the last row is used instead.
                    ' For example, if the grid now has 4 rows, Row becomes 3, the grid focus moves
                    ' there, and its code is loaded.
                    If codigo = "" Then
                        'grid fazia travar tela, por ser não numérico o valor convertiso para int.
                        Row = GridView2.RowCount - 1
                        codigo = GridView2.GetRowCellDisplayText(Row, "Código Fornecedor")
                        GridView2.FocusedRowHandle = Row
                    End If

                    Me.SelecionaRegistro(codigo, False)
                Else
                    ' No supplier is left in the grid, so the form is cleared instead of reading a
                    ' row.
                    Me.CancelaTxt()
                End If
            Else
                'Desligando grid.
                GridControl2.DataSource = Nothing
                CancelaTxt()
            End If

            txtBuscaRapida.Focus()

            BotaoExcluir = True

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Botão Fim"

    Private Sub btnMenuFim_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Closing is refused while an insert is pending. Otherwise the form closes only after the user
    ''' confirms.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

    End Sub

#End Region

#Region "Botão Anterior"

    ''' <summary>
    ''' Moving to the previous record is ignored while VariavelGravacao is True, so an unfinished
    ''' insert is not replaced.
    ''' </summary>
    Private Sub btnMenuAnterior_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If

        Catch ex As Exception
        End Try
       
    End Sub

#End Region


#End Region

End Class
