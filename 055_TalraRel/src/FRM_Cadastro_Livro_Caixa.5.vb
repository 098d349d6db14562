' Windows form (a DevExpress XtraForm) for browsing and entering cash-book entries of the account
' chosen in cbNomeConta for the store in UsarCLS.ConfigLoja. SelecionaRegistro loads one entry
' from a stored procedure into the edit fields. The flag VariavelGravacao decides what the New
' button does: the first click calls IniciaGravacao, and a later click validates, saves and
' updates the balance. A checked transfer also writes a mirrored entry on the destination account,
' and deletes the source entry again if that fails. Cancel clears the flag and reloads the grid's
' selected entry, and the two compensation buttons call CompensaRegistroUM with True or False.
Partial Public Class FRM_Cadastro_Livro_Caixa
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variáveis"
#End Region

#Region "Controles"
#End Region

#Region "Sub SelecionaRegistro"

    ''' <summary>
    ''' Loads one entry into the form and returns True when the query and field loading finish
    ''' without an exception. Codigo is used only when Maximo is False.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        SelecionaRegistro = False
        UsarCLS.RotinaErro = "SelecionaRegistro1"
        Try
            ' Runs before the query, so any field whose column comes back DBNull (the loop below
            ' skips it) keeps whatever LimpaTxtTela left in it.
            LimpaTxtTela()
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Dim SqlLivro_Caixa_Sel As String = ""
            ' With Maximo the procedure receives only the account and store, in that order.
            ' Otherwise it receives Codigo, then the account, then the store, each passed through
            ' Formata_Numerico_Dados and joined with commas.
            If Maximo Then
                SqlLivro_Caixa_Sel = "Execute Livro_Caixa_Seleciona_Registro_Maximo " & _
                                     Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                                     Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            Else
                SqlLivro_Caixa_Sel = "Execute Livro_Caixa_Seleciona_Registro " & _
                                                           Formata_Numerico_Dados(Codigo) & "," & _
                                                           Formata_Numerico_Dados(cbNomeConta.SelectedValue) & "," & _
                                                           Formata_Numerico_Dados(UsarCLS.ConfigLoja)
            End If
            Dim DS As DataSet = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, SqlLivro_Caixa_Sel, UsarCLS.TemWEB)
            ' Every pass reads Rows(0), so the fields always end up holding the first row. With
            ' zero rows the body never runs and the form stays as LimpaTxtTela left it.
            For I As Integer = 0 To DS.Tables(0).Rows.Count - 1
                'carrega textbox
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Controle")) Then
                    txtnControle.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Controle"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Transfere")) Then
                    chkTransferencia.Checked = Convert.ToString(DS.Tables(0).Rows(0).Item("Transfere"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Compensado")) Then
                    chkCompensado.Checked = Convert.ToString(DS.Tables(0).Rows(0).Item("Compensado"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Data Lançamento")) Then
                    ' The value 01/01/1900 is treated as "no date" and shown as an empty editor
                    ' rather than as that date. The same rule is used for both other date columns
                    ' below.
                    If DS.Tables(0).Rows(0).Item("Data Lançamento") = "01/01/1900" Then
                        txtDataLancamento.DateTime = Nothing
                    Else
                        txtDataLancamento.DateTime = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("Data Lançamento")).ToShortDateString()
                    End If
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Data Emissão")) Then
                    If DS.Tables(0).Rows(0).Item("Data Emissão") = "01/01/1900" Then
                        txtDataEmissao.DateTime = Nothing
                    Else
                        txtDataEmissao.DateTime = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("Data Emissão")).ToShortDateString()
                    End If
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Entrada")) Then
                    ' Money columns are shown with two decimal places, so a stored 1234.5 is
                    ' displayed with ",50" or ".50" depending on the format settings.
                    txtEntrada.Text = FormatNumber(Convert.ToString(DS.Tables(0).Rows(0).Item("Entrada")), 2)
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Saida")) Then
                    txtSaida.Text = FormatNumber(Convert.ToString(DS.Tables(0).Rows(0).Item("Saida")), 2)
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Plano de Contas")) Then
                    txtPlanoContas1.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Plano de Contas"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Plano de Contas2")) Then
                    txtPlanoContas2.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Plano de Contas2"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Fornecedor")) Then
                    txtFornecedor_Credor.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Fornecedor"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Histórico1")) Then
                    txtHistorico1.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Histórico1"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Histórico2")) Then
                    txtHistorico2.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Histórico2"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Histórico3")) Then
                    txtHistorico3.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Histórico3"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Cheque")) Then
                    txtCheque.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Cheque"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Número Documento")) Then
                    txtDocumento.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Número Documento"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Código Barras")) Then
                    txtCodigoBarras.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("Código Barras"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Valor Original")) Then
                    txtValorOriginal.Text = FormatNumber(Convert.ToString(DS.Tables(0).Rows(0).Item("Valor Original")), 2)
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("N Controle")) Then
                    txtControlePagamento.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("N Controle"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("N Controle Recebimento")) Then
                    txtControleRecebimento.Text = Convert.ToString(DS.Tables(0).Rows(0).Item("N Controle Recebimento"))
                End If
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Data Emissao Novo")) Then
                    If DS.Tables(0).Rows(0).Item("Data Emissao Novo") = "01/01/1900" Then
                        txtDataEmissaoNovo.DateTime = Nothing
                    Else
                        txtDataEmissaoNovo.DateTime = Convert.ToDateTime(DS.Tables(0).Rows(0).Item("Data Emissao Novo")).ToShortDateString()
                    End If
                End If
                ' An entry flagged Automático gets its Entrada, Saida and Valor Original fields
                ' locked, and any other entry gets them unlocked. A DBNull flag leaves their
                ' ReadOnly state as it was.
                If Not IsDBNull(DS.Tables(0).Rows(0).Item("Automático")) Then
                    If DS.Tables(0).Rows(0).Item("Automático") = True Then
                        txtEntrada.ReadOnly = True
                        txtSaida.ReadOnly = True
                        txtValorOriginal.ReadOnly = True
                    Else
                        txtEntrada.ReadOnly = False
                        txtSaida.ReadOnly = False
                        txtValorOriginal.ReadOnly = False
                    End If
                End If
            Next I
            ' Also reached when the procedure returned no rows, so True does not mean a record was
            ' found.
            SelecionaRegistro = True
        Catch ex As Exception
            ' On an exception the result stays False and the message goes to both MontaMsgErro and
            ' MontaInsertErro.
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        Finally
            ' Restores the cursor on every path, including after an exception.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Function

#End Region


#Region "BotaoInserir"

    ''' <summary>
    ''' Any exception escaping BotaoInserir is discarded here without a message.
    ''' </summary>
    Private Sub PbMenuNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuNovo.Click
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Acts in two steps. Outside recording mode it only calls IniciaGravacao. In recording mode it
    ''' validates, confirms, inserts and updates the balance, and it returns False whenever it stops
    ''' before the inserts.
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
                ' Both flags are True exactly when the transfer box is checked and the transfer
                ' screen returned True. InsereCreditoDebido is passed to both inserts.
                Dim InsereCreditoDebido As Boolean
                Dim Transferencia As Boolean
                If chkTransferencia.Checked = False Then
                    InsereCreditoDebido = False
                    Transferencia = False
                Else
                    ' The transfer screen must return True, or nothing is written.
                    If TelaTransferenciaBancaria(txtDataLancamento.Text, txtDataLancamento, cbNomeConta.SelectedValue, CInt(UsarCLS.ConfigLoja)) = False Then
                        BotaoInserir = False
                        Exit Function
                    End If
                    InsereCreditoDebido = True
                    Transferencia = True
                End If
                'Lançamento usual
                Application.DoEvents()
                ' The confirmation comes only after validation and the transfer screen, so
                ' answering No leaves the database untouched.
                If MontaMsgBox("Inserir registro ?", vbYesNo, UsarCLS.paf_nome) = vbNo Then
                    BotaoInserir = False
                    Exit Function
                End If
                ' Inserts the source entry: the selected account and store, Entrada and Saida as
                ' typed, the balance from txtSaldoAtual, and the transfer flag from the checkbox.
                If UsarCLS.LivroCaixaInserir(UsarCLS.ConexaoDados, _
                                          True, _
                                          Nullo, _
                                          txtDataLancamento.Text, _
                                          txtDataEmissao.Text, _
                                          txtEntrada.Text, _
                                          txtSaida.Text, _
                                          txtSaldoAtual.Text, _
                                          Nullo, _
                                          txtCheque.Text, _
                                          Nullo, _
                                          False, _
                                          UsarCLS.ConfigUsuarioNome, _
                                          cbNomeConta.SelectedValue, _
                                          txtHistorico1.Text, _
                                          txtHistorico2.Text, _
                                          txtHistorico3.Text, _
                                          txtDocumento.Text, _
                                          Nothing, _
                                          Nothing, _
                                          UsarCLS.ConfigLoja, _
                                          txtPlanoContas1.Text, _
                                          txtPlanoContas2.Text, _
                                          txtCodigoBarras.Text, _
                                          chkCompensado.Checked, _
                                          txtValorOriginal.Text, _
                                          txtFornecedor_Credor.Text, _
                                          chkTransferencia.Checked, Nothing, Nothing, _
                                          InsereCreditoDebido, False, txtDataEmissaoNovo.Text) = False Then
                    ' When the insert fails, the date editor is set to UsarCLS.VarDataMaxima
                    ' before refocusing.
                    txtDataLancamento.DateTime = CDate(UsarCLS.VarDataMaxima).ToShortDateString()
                    LimpaeFoco(txtDataLancamento, False)
                    Exit Function
                End If
                If Transferencia = True Then
                    ' By this point the source entry is already inserted, and its Controle is in
                    ' UsarCLS.Retorno1. If its mirrored entry cannot be written, the source entry
                    ' is deleted again, so the accounts stay matched.
                    Dim ControleOrigem As String = UsarCLS.Retorno1
                    ' The balance of UsarCLS.VarContaDestino in UsarCLS.VarLojaDestino must be
                    ' found first. If that lookup fails, the already inserted source entry is
                    ' removed.
                    If UsarCLS.FinanceiroProcuraSaldo(UsarCLS.ConexaoDados, UsarCLS.VarContaDestino, UsarCLS.VarLojaDestino, UsarCLS.TemWEB) = False Then
                        ' Uses ControleOrigem rather than UsarCLS.Retorno1, because Retorno1 may
                        ' no longer hold the source Controle after the lookup.
                        UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, ControleOrigem, cbNomeConta.SelectedValue, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, Nothing)
                        BotaoInserir = False
                        Exit Function
                    End If
                    'Lançamento por Transferência Bancária
                    If UsarCLS.LivroCaixaInserir(UsarCLS.ConexaoDados, _
                                              True, _
                                              Nothing, _
                                              txtDataLancamento.Text, _
                                              txtDataEmissao.Text, _
                                              txtSaida.Text, _
                                              txtEntrada.Text, _
                                              UsarCLS.Retorno1, _
                                              Nothing, _
                                              txtCheque.Text, _
                                              Nothing, _
                                              False, _
                                              UsarCLS.ConfigUsuarioNome, _
                                              UsarCLS.VarContaDestino, _
                                              txtHistorico1.Text, _
                                              txtHistorico2.Text, _
                                              txtHistorico3.Text, _
                                              txtDocumento.Text, _
                                              Nothing, _
                                              Nothing, _
                                              UsarCLS.VarLojaDestino, _
                                              txtPlanoContas1.Text, _
                                              txtPlanoContas2.Text, _
                                              txtCodigoBarras.Text, _
                                              chkCompensado.Checked, _
                                              txtValorOriginal.Text, _
                                              txtFornecedor_Credor.Text, False, Nothing, Nothing, _
                                              InsereCreditoDebido, False, txtDataEmissaoNovo.Text) = False Then
                        ' The mirrored insert above swaps txtSaida and txtEntrada, so Entrada 100
                        ' and Saida 0 on the source become Entrada 0 and Saida 100 on the
                        ' destination account. It takes its balance from UsarCLS.Retorno1 as left
                        ' by FinanceiroProcuraSaldo and passes False as the transfer flag.
                        UsarCLS.LivroCaixaDelete(UsarCLS.ConexaoDados, ControleOrigem, cbNomeConta.SelectedValue, UsarCLS.ConfigLoja, True, UsarCLS.ConfigUsuarioNome, Now, Nothing)
                        BotaoInserir = False
                        Exit Function
                    End If
                End If
                ' The entries are already written at this point, so a failed balance update still
                ' returns True, but it skips the "more records" prompt and FinalizaGravacao.
                If AtualizaSaldo() = False Then
                    BotaoInserir = True
                    Exit Function
                End If
                Application.DoEvents()
                ' Answering Yes keeps the form in recording mode with cleared fields for the next
                ' entry. Any other answer calls FinalizaGravacao.
                If MontaMsgBox("Deseja cadastrar mais fichas ?", vbYesNo, UsarCLS.paf_nome) = DialogResult.Yes Then
                    LimpaTxtTela()
                    ' Without TemWEB the grid is reloaded through ModoCarregamentoGrade; with it,
                    ' GridControl1 is only cleared.
                    If UsarCLS.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        LimpaGridControl(GridControl1)
                    End If
                    txtDataLancamento.Focus()
                    BotaoInserir = True
                Else
                    FinalizaGravacao()
                    BotaoInserir = True
                End If
            Else
                ' First click: only switches into recording mode, and the result stays False.
                IniciaGravacao()
            End If
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Checks run in a fixed order. The first failure shows its message, focuses the offending
    ''' field and returns False, and later checks and defaults do not run.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        VerificaCamposObrigatorio = False
        UsarCLS.RotinaErro = "VerificaCamposObrigatorio1"
        Try
            If IsDate(txtDataLancamento.Text) = False Then
                MontaMsgBox("Data de lançamento inválida!", 2, UsarCLS.paf_nome)
                txtDataLancamento.Focus()
                Exit Function
            End If
            If IsDate(txtDataEmissao.Text) = False Then
                MontaMsgBox("Data de vencimento inválida!", 2, UsarCLS.paf_nome)
                txtDataEmissao.Focus()
                Exit Function
            End If
            ' Together with the two checks below, this requires exactly one of Entrada and Saida
            ' to be non-zero. For example, 50 and 0 passes, while 50 and 20 or 0 and 0 is
            ' rejected.
            If txtEntrada.Text = "" And txtSaida.Text = "" Then
                MontaMsgBox("Os campos de Entrada e Saída não podem ser nulos simultâneamente!", 2, UsarCLS.paf_nome)
                txtEntrada.Focus()
                Exit Function
            End If
            If CDblMister(txtEntrada.Text) = 0 And CDblMister(txtSaida.Text) = 0 Then
                MontaMsgBox("Os campos de Entrada e Saída não podem ser zero simultaneamente!", 2, UsarCLS.paf_nome)
                txtEntrada.Focus()
                Exit Function
            End If
            If CDblMister(txtEntrada.Text) <> 0 And CDblMister(txtSaida.Text) <> 0 Then
                MontaMsgBox("Os campos de Entrada e Saída não podem conter valores simultâneamente!", 2, UsarCLS.paf_nome)
                txtEntrada.Focus()
                Exit Function
            End If
            ' The transfer checks in EnterchkTransferencia must also pass before the
            ' chart-of-accounts and history fields are checked.
            If EnterchkTransferencia() = False Then
                VerificaCamposObrigatorio = False
                Exit Function
            End If
            If txtPlanoContas1.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 1 em branco!", 2, UsarCLS.paf_nome)
                txtPlanoContas1.Focus()
                Exit Function
            End If
            If txtPlanoContas2.Text = "" Then
                MontaMsgBox("Formato inválido: Plano de Contas 2 em branco!", 2, UsarCLS.paf_nome)
                txtPlanoContas2.Focus()
                Exit Function
            End If
            If txtHistorico1.Text = "" Then
                MontaMsgBox("Formato inválido: Histórico 1 em branco!", 2, UsarCLS.paf_nome)
                txtHistorico1.Focus()
                Exit Function
            End If
            If IsDate(txtDataEmissaoNovo.Text) = False Then
                MontaMsgBox("Data de emissão inválida!", 2, UsarCLS.paf_nome)
                txtDataEmissaoNovo.Focus()
                Exit Function
            End If
            ' Runs only once every check has passed, so a rejected form keeps exactly what the
            ' user typed.
            PreencheComValorPadrao(txtEntrada, 0)
            PreencheComValorPadrao(txtSaida, 0)
            ' Valor Original takes its default from Entrada when Entrada is positive, and from
            ' Saida otherwise. For example, Entrada 0 and Saida 80 gives 80.
            If CDblMister(txtEntrada.Text) > 0 Then
                PreencheComValorPadrao(txtValorOriginal, txtEntrada.Text)
            Else
                PreencheComValorPadrao(txtValorOriginal, txtSaida.Text)
            End If
            VerificaCamposObrigatorio = True
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Function
#End Region

#Region "PbMenuCancelar"
    ''' <summary>
    ''' Any exception escaping BotaoCancela is discarded here without a message.
    ''' </summary>
    Private Sub PbMenuCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCancelar.Click
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Leaves recording mode: the date and both checkboxes are disabled, and the account and store
    ''' selectors are enabled again.
    ''' </summary>
    Private Sub BotaoCancela()
        UsarCLS.RotinaErro = "BotaoCancela1"
        Try
            txtDataLancamento.Properties.Enabled = False
            chkTransferencia.Enabled = False
            chkCompensado.Enabled = False
            cbNomeConta.Enabled = True
            cbLoja.Enabled = True
            ' The flag is cleared before HabilitaBotoesToolBar runs, so the next New click goes
            ' through IniciaGravacao again.
            VariavelGravacao = False
            HabilitaBotoesToolBar()
            LimpaTxtTela()
            ' When the grid has rows, the first selected row's Controle cell is used as Codigo to
            ' reload that entry into the fields.
            If GridView2.RowCount <> 0 Then
                Row = CType(GridView2.GetSelectedRows().GetValue(0), Integer)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Controle"), False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub
#End Region

#Region "CompensaUm"

    ''' <summary>
    ''' Calls the same routine as Descompensar but with True. Exceptions here are reported through
    ''' MontaMsgErro and MontaInsertErro.
    ''' </summary>
    Private Sub PbMenuCompensaUm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuCompensaUm.Click
        Try
            CompensaRegistroUM(True)
        Catch ex As Exception
            UsarCLS.MontaMsgErro(ex.Message, True)
            UsarCLS.MontaInsertErro(ex.Message)
        End Try
    End Sub

#End Region

#Region "Descompensar"

    ''' <summary>
    ''' Calls CompensaRegistroUM with False. Unlike the button above, it discards any exception
    ''' silently.
    ''' </summary>
    Private Sub PbMenuDescompensar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PbMenuDescompensar.Click
        Try
            CompensaRegistroUM(False)
        Catch ex As Exception
        End Try
    End Sub

#End Region
End Class
