' Form for registering accounts payable. On load it clears the fields. Outside web mode it then
' fills the grid for the current store and either shows the first selected row or starts a new
' entry when the grid has no rows. The shared EmGravando flag separates browsing from editing:
' IniciaGravacao sets it and switches the toolbar to the editing layout, and FinalizaGravacao
' clears it, reloads the saved record by GUID and refreshes the grid. InserirRegistro checks for a
' duplicate payable before it inserts, and UpdateRegistro builds one update command from all the
' fields. The Boolean routines start at False, so an exception leaves them reporting failure.
Partial Public Class FRM_Cadastro_Contas_Pagar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If frmLoad reports failure the form closes at once. Any exception raised here is swallowed
    ''' without a message.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If frmLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Page keys move between records and Escape closes the form only while EmGravando is False, so
    ''' these keys cannot leave an entry that is being edited.
    ''' </summary>
    Private Sub FRM_Cadastro_Contas_Pagar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If EmGravando = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    Exit Sub
                End If
                If e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape And EmGravando = False Then
                FechaTela()
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '/ ROTINAS       =======================================================================================
    Private Function frmLoad() As Boolean
        ' Starts at False, so an exception caught below still makes the Load handler close the
        ' form.
        frmLoad = False
        Try
            frmCancel()
            EmGravando = False
            cBoxPesquisa.SelectedIndex = 3 ' NOME

            ' In web mode the grid is never filled and no record is selected. The form only opens
            ' with cleared fields.
            If UsarCLS.TemWEB Then
                frmLoad = True : Exit Try
            End If

            btRestaurar.Visible = True ' não exibe esta opção no WEB

            If PreencheGrade() = False Then
                frmLoad = False : Exit Try
            End If
            ' Row is form-level state. It is set to the first selected handle here, and
            ' PreencheGrade uses it later to restore focus.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "N Controle"), False)
            End If
            ' An empty grid opens a new entry directly. Passing True suppresses the access-denied
            ' message when the user lacks insert permission.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If
            frmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Returns True after a quick-search filter or a successful full load, including when the load
    ''' returns no rows. It returns False only when the stored procedure call fails or an exception
    ''' occurs.
    ''' </summary>
    Private Function PreencheGrade() As Boolean
        PreencheGrade = False
        Try
            '/ Carrega a Grade
            If txtBuscaRapida.Text <> "" Then
                ' With quick-search text present the full reload is skipped entirely. FiltraGrade
                ' decides the rows, and the focus handling below is not reached.
                FiltraGrade()
                PreencheGrade = True
                Exit Try
            Else
                If CarregaGridTotalLocal(UsarCLS.ConexaoDados, GridControl2, "Execute Contas_Pagar_Carrega_Grade " & crtNumero(UsarCLS.ConfigLoja), UsarCLS.TemWEB) = True Then
                    PreencheGrade = True
                Else
                    PreencheGrade = False : Exit Try
                End If
            End If


            ' An empty grid sends focus to the search box but keeps the True result set above.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus() : Exit Try
            End If

            GridControl2.Visible = True : GridControl2.Focus()
            ' Row may not suit the reloaded rows. Any error from setting the focused handle is
            ' ignored, so it cannot turn a good load into a failure.
            Try
                GridView2.FocusedRowHandle = Row
            Catch ex As Exception
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub frmCancel()
        Try
            ' Operator and registration date get live values (current user, today's short date).
            ' The other fields shown are reset to Nullo or unchecked.
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataRegistro.Text = Now.ToShortDateString
            txtDataAtualizacao.Text = Nullo
            txtNumeroControle.Text = Nullo
            chkPagamento.Checked = False
            txtDataEmissao.Text = Nullo
            txtDataVcto.Text = Nullo
            txtCredor.Text = Nullo
            txtValor.Text = Nullo
            txtBanco.Text = Nullo
            txtCodigoBarras.Text = Nullo
            txtDocumento.Text = Nullo
            chkInvestimento.Checked = False
            txtPlanoContas1.Text = Nullo
            txtPlanoContas2.Text = Nullo
            txtHistorico.Text = Nullo

            txtCodigoContaPagamento.Text = Nullo
            txtContaPagamento.Text = Nullo
            txtDataPagamento.Text = Nullo
            txtEmissaoPagamento.Text = Nullo
            txtValorPagamento.Text = Nullo
            txtCheque.Text = Nullo
            chkFrete.Checked = False
            txtCNPJ.Text = Nullo
            txtIE.Text = Nullo
            txtUF.Text = Nullo
            txtModeloNF.Text = Nullo
            txtSerieNF.Text = Nullo
            txtSubserieNF.Text = Nullo
            txtCFOP.Text = Nullo
            txtValorICMS.Text = Nullo
            txtBaseCalculo.Text = Nullo
            txtIsenta.Text = Nullo
            txtOutras.Text = Nullo
            cbModalidade.Text = Nullo
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Editing layout: only Cancel stays active, on F4. Save, delete and both payment actions lose
    ''' their shortcuts, so they cannot fire during entry.
    ''' </summary>
    Private Function disabledToolBar()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True : PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False : PbMenuGravar.Shortcut = Nothing
            PbMenuExcluir.Enabled = False : PbMenuExcluir.Shortcut = Nothing
            PbMenuEfetuaPgto.Enabled = False : PbMenuEfetuaPgto.Shortcut = Nothing
            PbMenuCancelaPgto.Enabled = False : PbMenuCancelaPgto.Shortcut = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Browsing layout, the reverse of disabledToolBar: Cancel is off, and save, delete and the two
    ''' payment actions take F5, F6, F11 and F12.
    ''' </summary>
    Private Function enabledToolBar()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False : PbMenuCancelar.Shortcut = Nothing
            PbMenuGravar.Enabled = True : PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True : PbMenuExcluir.Shortcut = Shortcut.F6
            PbMenuEfetuaPgto.Enabled = True : PbMenuEfetuaPgto.Shortcut = Shortcut.F11
            PbMenuCancelaPgto.Enabled = True : PbMenuCancelaPgto.Shortcut = Shortcut.F12
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' Without insert permission nothing changes. The message appears only for
            ' user-initiated calls, not during form load.
            If Inserir = False Then
                If Load = False Then MontaMsgBox("Acesso negado!", 3, UsarCLS.paf_nome)
                Exit Sub
            End If
            ' The flag is raised before the fields are cleared, so the page keys and Escape are
            ' blocked for the whole entry.
            EmGravando = True
            disabledToolBar()
            frmCancel()
            txtCredor.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FinalizaGravacao()
        ' RotinaErro records which stage was reached, before and after the record is reloaded.
        UsarCLS.RotinaErro = "FinalizaGravacao1"
        Try
            EmGravando = False
            enabledToolBar()
            ' Shows the record whose GUID was kept by InserirRegistro, which fills
            ' txtNumeroControle for the matching step below.
            SelecionaRegistro(GUID, True)
            UsarCLS.RotinaErro = "FinalizaGravacao2"
            ' Web mode detaches the grid instead of reloading it.
            If UsarCLS.TemWEB Then
                GridControl2.DataSource = Nothing
                Exit Try
            End If
            If PreencheGrade() = False Then
                Exit Try
            End If
            If GridView2.RowCount <> 0 Then
                ' Linear scan comparing display text of the control-number column. The first match
                ' gets focus; with no match the focus is left where PreencheGrade put it.
                For t As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(t, "N Controle") = txtNumeroControle.Text Then
                        GridView2.FocusedRowHandle = t : Exit For
                    End If
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '/ REGISTROS     =======================================================================================

    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Try
            ' The duplicate check keys on creditor, due date, amount and store. A non-empty
            ' Retorno1 from the lookup means such a payable already exists.
            Dim Str As String = "Execute Contas_Pagar_Existe "
            Str += crtTexto(txtCredor.Text)
            Str += "," & crtData(txtDataVcto.Text)
            Str += "," & crtNumero(txtValor.Text)
            Str += "," & crtNumero(UsarCLS.ConfigLoja)

            ' A failed lookup aborts the insert rather than skipping the check.
            If UsarCLS.ProcuraCampoBD1("Loja", UsarCLS.ConexaoDados, Str, UsarCLS.TemWEB) = False Then
                InserirRegistro = False : Exit Try
            End If

            ' A duplicate only warns. Answering Yes proceeds with the insert anyway.
            If UsarCLS.Retorno1 <> "" Then
                If MsgBox("Existe uma conta cadastrada com o mesmo credor, valor e vencimento desta, deseja continuar mesmo assim ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, UsarCLS.paf_nome) = MsgBoxResult.No Then
                    InserirRegistro = False : Exit Try
                End If
            End If

            Dim Modalidade As String
            ' Maps combo position to a stored code shifted down by one, so position 2 gives "1"
            ' and position 0 gives an empty string. Any other position leaves Modalidade as
            ' Nothing.
            Select Case cbModalidade.SelectedIndex
                Case 0
                    Modalidade = ""
                Case 1
                    Modalidade = "0"
                Case 2
                    Modalidade = "1"
                Case 3
                    Modalidade = "2"
            End Select

            ' On success the new record's GUID is read from Retorno2. FinalizaGravacao relies on
            ' it to reselect the record.
            If UsarCLS.ContaPagarInsert(UsarCLS.ConexaoDados, UsarCLS.ConfigUsuarioNome, txtDataEmissao.Text, txtDataVcto.Text, txtCredor.Text, txtValor.Text, txtBanco.Text, txtDocumento.Text, chkInvestimento.Checked, txtCodigoBarras.Text, txtPlanoContas1.Text, txtPlanoContas2.Text, txtHistorico.Text, UsarCLS.ConfigLoja, False, 0, UsarCLS.TemWEB, chkFrete.Checked, txtCNPJ.Text, txtIE.Text, txtUF.Text, txtModeloNF.Text, txtSerieNF.Text, txtSubserieNF.Text, txtCFOP.Text, txtBaseCalculo.Text, txtIsenta.Text, txtOutras.Text, Modalidade, txtValorICMS.Text, "") = True Then
                InserirRegistro = True
                GUID = UsarCLS.Retorno2 : Exit Try
            End If
            ' Reached only when the insert call returns something other than True.
            InserirRegistro = False : Exit Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Try
            Dim Modalidade As String
            ' Same index-to-code mapping as InserirRegistro. Any change to the codes must be made
            ' in both places.
            Select Case cbModalidade.SelectedIndex
                Case 0
                    Modalidade = ""
                Case 1
                    Modalidade = "0"
                Case 2
                    Modalidade = "1"
                Case 3
                    Modalidade = "2"
            End Select
            ' Arguments are positional, so their order must match the procedure's parameter list.
            ' The first two record the update time and the current user.
            Dim Str As String = "Execute Contas_Pagar_Update_Registro_01_28 "
            Str += crtData(Now)
            Str += "," & crtTexto(UsarCLS.ConfigUsuarioNome)
            Str += "," & crtData(txtDataEmissao.Text)
            Str += "," & crtData(txtDataVcto.Text)
            Str += "," & crtTexto(txtCredor.Text)
            Str += "," & crtNumero(txtValor.Text)
            Str += "," & crtTexto(txtBanco.Text)
            Str += "," & crtTexto(txtDocumento.Text)
            Str += "," & crtBooleano(chkInvestimento.Checked)
            Str += "," & crtTexto(txtCodigoBarras.Text)
            Str += "," & crtTexto(txtPlanoContas1.Text)
            Str += "," & crtTexto(txtPlanoContas2.Text)
            Str += "," & crtTexto(txtHistorico.Text)
            ' The control number and store are sent with the edited values. The lookup in
            ' FinalizaGravacao matches rows on this same control number.
            Str += "," & crtNumero(txtNumeroControle.Text)
            Str += "," & crtNumero(UsarCLS.ConfigLoja)
            Str += "," & crtBooleano(chkFrete.Checked)
            Str += "," & crtTexto(txtCNPJ.Text)
            Str += "," & crtTexto(txtIE.Text)
            Str += "," & crtTexto(txtUF.Text)
            ' The optional fiscal numbers go through crtNumeroNullo, unlike the required amount.
            ' This includes Modalidade, whose empty code from position 0 passes through the same
            ' helper.
            Str += "," & crtNumeroNullo(txtModeloNF.Text)
            Str += "," & crtTexto(txtSerieNF.Text)
            Str += "," & crtTexto(txtSubserieNF.Text)
            Str += "," & crtNumeroNullo(txtCFOP.Text)
            Str += "," & crtNumeroNullo(txtBaseCalculo.Text)
            Str += "," & crtNumeroNullo(txtIsenta.Text)
            Str += "," & crtNumeroNullo(txtOutras.Text)
            Str += "," & crtNumeroNullo(Modalidade)
            Str += "," & crtNumeroNullo(txtValorICMS.Text)

            ' Runs on ConexaoFuncoesDados, not the UsarCLS.ConexaoDados connection that the insert
            ' and the grid use.
            If UsarCLS.InserirAtualizaRegistro(ConexaoFuncoesDados, Str, UsarCLS.TemWEB) = True Then
                UpdateRegistro = True : Exit Try
            End If
            UpdateRegistro = False : Exit Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
