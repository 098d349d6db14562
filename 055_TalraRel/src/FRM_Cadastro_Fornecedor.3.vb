' Runs the supplier form's toolbar actions: loading one supplier into the edit controls,
' inserting, saving, deleting, cancelling, closing and moving between records. Each action routine
' first sets the shared RotinaErro label and reports any exception through MontaMsgErro and
' MontaInsertErro, while the click handlers wrap them and discard anything that still escapes.
' VariavelGravacao is the shared insert-mode flag: BotaoInserir calls IniciaGravacao while it is
' clear and commits the new record while it is set, and closing or navigating is refused while it
' is set. After a database change the path splits on TemWEB: without it the grid is reloaded and a
' record is reselected, with it the grid source is dropped and the fields are emptied.
Imports FuncoesDados.UsarCLS

Partial Public Class FRM_Cadastro_Fornecedor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Copies one supplier's columns into the form controls and returns True once the copy
    ''' finishes; if the query or any assignment throws, the error is reported and False is
    ''' returned. TemGUID picks the stored procedure and how Codigo is quoted: crtTexto for the GUID
    ''' key, crtNumero for the numeric code. BotaoCancela, BotaoGravar and BotaoExcluir call it with
    ''' a code taken from the grid or from txtCodigoFornecedor.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False
        ' The wait cursor is put back in Finally, so it is restored even when loading fails.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim Ds As DataSet
            Dim Colunas As Integer
            Dim SelComando As String
            Dim I As Integer

            Dim VarTime As Date
            FuncoesDados.UsarCLS.RotinaErro = "SelecionaRegistro1"

            ' Every control below is only assigned when its column is not DBNull, so for null
            ' columns the state CancelaTxt leaves here is what stays on screen.
            CancelaTxt()

            If TemGUID = True Then
                SelComando = "Execute Fornecedores_Seleciona_Registro_GUID " & FuncoesDados.crtTexto(Codigo)
            Else
                SelComando = "Execute Fornecedores_Seleciona_Registro " & FuncoesDados.crtNumero(Codigo)
            End If

            ' TemWEB goes to RetornaDataSet as well, the same flag that decides elsewhere whether
            ' the grid is reloaded or cleared.
            Ds = FuncoesDados.UsarCLS.RetornaDataSet(FuncoesDados.ConexaoFuncoesDados, SelComando, FuncoesDados.UsarCLS.TemWEB)
            ' Colunas holds the last row index; with an empty result it is -1, the loop body is
            ' skipped and the function still returns True with nothing loaded. Every read inside
            ' the loop uses Rows(0).
            Colunas = Ds.Tables(0).Rows.Count() - 1
            For I = 0 To Colunas
                If IsDBNull(Ds.Tables(0).Rows(0).Item("C" & ChrW(195) & ChrW(179) & "digo Fornecedor")) = False Then
                    txtCodigoFornecedor.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("C" & ChrW(195) & ChrW(179) & "digo Fornecedor"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Operador")) = False Then
                    txtOperador.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Operador"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Data Atualiza" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o")) = False Then
                    ' A date column equal to the string "01/01/1900" is shown as blank; any other
                    ' value is converted to a Date, and its short date text is cut to at most 11
                    ' characters and trimmed.
                    If Ds.Tables(0).Rows(0).Item("Data Atualiza" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        VarTime = Convert.ToDateTime(Ds.Tables(0).Rows(0).Item("Data Atualiza" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o"))
                        txtDataAtualizacao.Text = Trim(Mid(VarTime.ToShortDateString, 1, 11))
                    End If
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Nome Fornecedor")) = False Then
                    txtNomeFornecedor.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Nome Fornecedor"))
                    ' txtNomeOriginal gets the same loaded name as txtNomeFornecedor, so it keeps
                    ' the value read from the database next to the editable one.
                    txtNomeOriginal.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Nome Fornecedor"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Endere" & ChrW(195) & ChrW(167) & "o")) = False Then
                    txtEndereco.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Endere" & ChrW(195) & ChrW(167) & "o"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Bairro")) = False Then
                    txtBairro.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Bairro"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Cidade")) = False Then
                    txtCidade.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Cidade"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Estado")) = False Then
                    ' FindStringExact gives -1 when the state text matches no item, which leaves
                    ' cbEstado with nothing selected.
                    cbEstado.SelectedIndex = cbEstado.FindStringExact(Convert.ToString(Ds.Tables(0).Rows(0).Item("Estado")))
                End If
                ' Both IBGE codes present hides the free-text city box and its label; if either is
                ' null they are shown. And evaluates both sides, which is harmless here.
                If IsDBNull(Ds.Tables(0).Rows(0).Item("IBGE Cidade")) = False And IsDBNull(Ds.Tables(0).Rows(0).Item("IBGE Estado")) = False Then
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                Else
                    txtCidade.Visible = True
                    lblCidadeAntiga.Visible = True
                End If
                ' With a stored city and a non-empty txtCidade the combo is matched by exact text.
                ' Otherwise, a state value of 0 selects the first city entry and any other state
                ' clears both index and value, and the free-text city box is hidden again,
                ' overriding the visibility set just above.
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Cidade")) = False And txtCidade.Text <> "" Then
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(Ds.Tables(0).Rows(0).Item("Cidade")))
                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedIndex = -1
                    End If
                Else
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                    txtCidade.Visible = False
                    lblCidadeAntiga.Visible = False
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("CEP")) = False Then
                    txtCEP.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("CEP"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("DDI")) = False Then
                    txtDDI.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("DDI"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Pa" & ChrW(195) & ChrW(173) & "s")) = False Then
                    txtPais.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Pa" & ChrW(195) & ChrW(173) & "s"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("DDD")) = False Then
                    txtDDD.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("DDD"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Telefone")) = False Then
                    txtTelefone.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Telefone"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Fax")) = False Then
                    txtFax.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Fax"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Contato")) = False Then
                    txtContato.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Contato"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Mala Direta")) = False Then
                    ' Checked is set from the column's text through VB's implicit
                    ' String-to-Boolean conversion; text that is neither a boolean nor a number
                    ' throws and sends the load to the Catch.
                    chkMalaDireta.Checked = Convert.ToString(Ds.Tables(0).Rows(0).Item("Mala Direta"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Inscri" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o Estadual")) = False Then
                    txtIE.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Inscri" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o Estadual"))
                End If
                ' The text "PR" in txtIE ticks chkPR and switches txtCNPJ to CPF formatting; any
                ' other value unticks it and uses CNPJ. This runs before the CGC column is written
                ' into txtCNPJ.
                If txtIE.Text = "PR" Then
                    chkPR.Checked = True
                    txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.TipoCPF
                Else
                    chkPR.Checked = False
                    txtCNPJ.Formatacao = Controles.TextoNumerico.TipoFormatacao.TipoCNPJ
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("CGC")) = False Then
                    txtCNPJ.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("CGC"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("E-mail")) = False Then
                    txtEmail.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("E-mail"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("www")) = False Then
                    txtWWW.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("www"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Observa" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o")) = False Then
                    txtObservacao.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Observa" & ChrW(195) & ChrW(167) & ChrW(195) & ChrW(163) & "o"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Plano de Contas")) = False Then
                    txtPlano1.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Plano de Contas"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Plano de Contas 2")) = False Then
                    txtPlano2.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Plano de Contas 2"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Numero")) = False Then
                    txtNumero.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Numero"))
                End If
                If IsDBNull(Ds.Tables(0).Rows(0).Item("Complemento")) = False Then
                    txtComplemento.Text = Convert.ToString(Ds.Tables(0).Rows(0).Item("Complemento"))
                End If
            Next
            SelecionaRegistro = True

        Catch ex As Exception
            ' Same reporting pair as every routine here: show the message, then record it, using
            ' the RotinaErro set at the start.
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        Finally
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Exceptions from BotaoInserir are discarded here; BotaoInserir already reports its own.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            Call BotaoInserir()
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Two-phase insert. With VariavelGravacao clear it only calls IniciaGravacao(False) and
    ''' returns False. With it set it validates and inserts, stopping with False at the first
    ''' failure, then asks whether to add more. On 6 the fields are cleared and the grid reloaded or
    ''' dropped, and FinalizaGravacao is not called, so the form is ready for the next new record.
    ''' Any other answer calls FinalizaGravacao; both paths return True.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoInserir1"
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

                ' Lets pending window messages run before the modal question opens.
                Call System.Windows.Forms.Application.DoEvents()

                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, FuncoesDados.UsarCLS.paf_nome) = 6 Then  'Botao "Sim" pressionado
                    CancelaTxt()
                    If FuncoesDados.UsarCLS.TemWEB = False Then
                        Call ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtNomeFornecedor.Focus()
                    BotaoInserir = True
                    Exit Function
                End If
                Call FinalizaGravacao()
                BotaoInserir = True

            Else
                Call IniciaGravacao(False)
            End If
        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks run in this order and stop at the first failure, which moves focus to the offending
    ''' control and returns False. The name must not be blank; e-mail is only checked when filled,
    ''' and a ValidaEMail rejection shows no message from this routine; a city must be chosen. An
    ''' exception also yields False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        FuncoesDados.UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            If Trim(txtNomeFornecedor.Text) = "" Then
                FuncoesDados.MontaMsgBox("Formato inv" & ChrW(195) & ChrW(161) & "lido: Nome em branco!", 2, FuncoesDados.UsarCLS.paf_nome)
                txtNomeFornecedor.Focus()
                Exit Function
            End If

            If txtEmail.Text <> "" Then
                If FuncoesDados.UsarCLS.ValidaEMail(txtEmail.Text) = False Then
                    txtEmail.Focus()
                    Exit Function
                End If
            End If

            ' SelectedValue is an Object compared late-bound, so a combo with no value (Nothing)
            ' also equals 0 and fails this check.
            If cbCidade.SelectedValue = 0 Then
                FuncoesDados.MontaMsgBox("Selecione uma cidade !", 2, FuncoesDados.UsarCLS.paf_nome)
                FuncoesDados.LimpaeFoco(cbCidade, False)
                Exit Function
            End If

            Return True

        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            Call BotaoCancela()
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode, restores the toolbar and clears the fields, then reloads the first
    ''' selected grid row. The form-level Row is set here and reused later by BotaoExcluir. With
    ''' rows present but none selected, GetSelectedRows()(0) throws and the error is reported.
    ''' </summary>
    Private Sub BotaoCancela()
        FuncoesDados.UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            VariavelGravacao = False
            Call HabilitaBotoesToolBar()
            Call CancelaTxt()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                Dim RowResult As Object
                RowResult = GridView2.GetRowCellDisplayText(Row, "C" & ChrW(195) & ChrW(179) & "digo Fornecedor")
                Call SelecionaRegistro(RowResult, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub PbMenuGravar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuGravar.Click
        Try
            Call BotaoGravar()
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Guards run in order: a loaded record (non-empty code), the Gravar permission, the required
    ''' fields, then confirmation, where an answer of 7 aborts. After UpdateRegistro succeeds, the
    ''' local mode reloads the record and the grid, while the web mode clears the fields and the
    ''' grid source. Returns True only when all of this completes.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoGravar1"
        Try
            If txtCodigoFornecedor.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If Gravar = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If VerificaCamposObrigatorio() = False Then
                BotaoGravar = False
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, FuncoesDados.UsarCLS.paf_nome) = 7 Then
                BotaoGravar = False
                Exit Function
            End If
            If UpdateRegistro() = False Then
                BotaoGravar = False
                Exit Function
            End If
            If FuncoesDados.UsarCLS.TemWEB = False Then
                Call SelecionaRegistro(txtCodigoFornecedor.Text, False)
                Call ModoCarregamentoGrade()
            Else
                CancelaTxt()
                GridControl2.DataSource = Nothing
            End If
            BotaoGravar = True

        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PbMenuExcluir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuExcluir.Click
        Try
            Call BotaoExcluir()
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Needs a loaded record and the Excluir permission, and asks for confirmation, where 7 aborts.
    ''' It deletes by the numeric code and then refreshes the view the same way BotaoGravar does.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        BotaoExcluir = False
        FuncoesDados.UsarCLS.RotinaErro = "BotaoExcluir1"
        Try
            If txtCodigoFornecedor.Text = "" Then
                FuncoesDados.MontaMsgBox("Nenhum registro selecionado!", 2, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If
            If Excluir = False Then
                FuncoesDados.MontaMsgBox("Acesso negado!", 3, FuncoesDados.UsarCLS.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir o Fornecedor: " & txtNomeFornecedor.Text & "?", 5, FuncoesDados.UsarCLS.paf_nome) = 7 Then
                BotaoExcluir = False
                Exit Function
            End If

            Dim UpdComando As String = "Execute Fornecedores_Delete_Registro " & FuncoesDados.crtNumero(txtCodigoFornecedor.Text)

            If FuncoesDados.UsarCLS.InserirAtualizaRegistro(FuncoesDados.ConexaoFuncoesDados, UpdComando, FuncoesDados.UsarCLS.TemWEB) = False Then
                BotaoExcluir = False
                Exit Function
            End If

            If FuncoesDados.UsarCLS.TemWEB = False Then
                ' A failed grid reload returns False even though the delete already ran.
                If ModoCarregamentoGrade() = False Then
                    BotaoExcluir = False
                    Exit Function
                End If
                If GridView2.RowCount <> 0 Then
                    Dim RowResult As Object
                    ' Row still holds the handle from the last BotaoCancela or earlier fallback.
                    ' When the code read at that handle is empty, it falls back to the last row
                    ' and focuses it. For example, with Row = 4 and four rows left, an empty read
                    ' sets Row to 3, which is loaded.
                    RowResult = GridView2.GetRowCellDisplayText(Row, "C" & ChrW(195) & ChrW(179) & "digo Fornecedor")
                    If RowResult = "" Then
                        Row = GridView2.RowCount - 1
                        RowResult = GridView2.GetRowCellDisplayText(Row, "C" & ChrW(195) & ChrW(179) & "digo Fornecedor")
                        GridView2.FocusedRowHandle = Row
                    End If
                    Call SelecionaRegistro(RowResult, False)
                Else
                    Call CancelaTxt()
                End If
            Else
                GridControl2.DataSource = Nothing
                Call CancelaTxt()
            End If
            txtBuscaRapida.Focus()
            BotaoExcluir = True
        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    Private Sub PowerButtonFim_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonFim.Click
        Try
            Call FechaTela()
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Closing needs a Yes (6) to the question and is refused with a message while an insert is
    ''' open, so VariavelGravacao must be cleared by saving or cancelling first.
    ''' </summary>
    Private Sub FechaTela()
        FuncoesDados.UsarCLS.RotinaErro = "FechaTela"
        Try
            If VariavelGravacao = False Then
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", 4, FuncoesDados.UsarCLS.paf_nome) = 6 Then
                    Me.Close()
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclus" & ChrW(195) & ChrW(163) & "o do novo item antes de encerrar a tela!", 2, FuncoesDados.UsarCLS.paf_nome)
            End If

        Catch ex As Exception
            Call FuncoesDados.UsarCLS.MontaMsgErro(ex.Message, True)
            Call FuncoesDados.UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moving to another record is ignored while an insert is in progress, so the unsaved fields
    ''' are not overwritten.
    ''' </summary>
    Private Sub PowerButtonAnterior_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonAnterior.Click
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ErrorHandle As Exception
        End Try
    End Sub

    Private Sub PowerButtonProximo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PowerButtonProximo.Click
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ErrorHandle As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try

            ' Enter runs FiltraGrade. Handled stays False, so the key still goes on to normal
            ' processing.
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ErrorHandle As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the quick-search text and reloads the full grid; a failed reload just ends the
    ''' handler.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        FuncoesDados.UsarCLS.RotinaErro = "btRestaurar_Click"
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                Exit Sub
            End If
        Catch ErrorHandle As Exception
        End Try
    End Sub

End Class
