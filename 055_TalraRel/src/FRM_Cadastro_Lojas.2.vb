' Store registration form logic: on load it fills a DevExpress grid of stores from a stored
' procedure, fills the state, city and CRT combos, clears the fields and shows the store of the
' first selected row, or enters insert mode when the grid has no rows. Insert mode is tracked by
' the inserindo flag, which inicioGravando sets once allowInsert passes and finalizaInsert clears,
' while frmDisabled and frmEnabled switch the menu between those two states. insere and atualiza
' each turn the field values into one Execute statement for a stored procedure and run it through
' UsarCLS.QueryExecuteBD. When UsarCLS.TemWEB is true, loading stops before the grid and combos
' are touched, and finalizaInsert empties the grid instead of reloading it.
Partial Public Class FRM_Cadastro_Lojas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' If frmLoad reports failure the form closes at once; frmLoad returns False when one of its
    ''' steps throws or when the grid fails to load.
    ''' </summary>
    Private Sub FRM_Cadastro_Lojas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not frmLoad() Then Me.Close()
    End Sub

    Private Function frmLoad() As Boolean
        ' Starts as False so that any exception caught below, after its message box, makes the
        ' Load handler close the form.
        frmLoad = False
        Try
            inserindo = False

            cBoxPesquisa.SelectedIndex = 1

            ' With TemWEB true the method succeeds right here, so btRestaurar is not made visible
            ' and the grid, the combos and frmClear are all skipped.
            If UsarCLS.TemWEB = False Then
                btRestaurar.Visible = True
            Else
                frmLoad = True
                Exit Function
            End If

            ' A False from loagGrade aborts the load; a grid that loads with zero rows still
            ' counts as success.
            If Not loagGrade() Then Return False

            ' The query aliases the IBGE code as Codigo and the state abbreviation as Sigla, the
            ' two column names passed next, and orders the rows by abbreviation.
            FuncoesDados.PreencheComboBox(cbEstado, "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc", "Sigla", "Codigo")
            PreencheUFCidadeDefault()
            PreencheCRT()

            ' The combos are filled before this call because frmClear sets SelectedIndex 0 on
            ' cbEstado and cbCidade only when they hold items, and on cbCRT with no check at all.
            frmClear()


            ' Shows the store of the first selected grid row, looked up by the display text of its
            ' Código Loja cell.
            If GridView2.RowCount <> 0 Then
                rowNumber = GridView2.GetSelectedRows(0)
                seleciona(GridView2.GetRowCellDisplayText(rowNumber, "Código Loja"), False)
            End If


            ' An empty store table starts insert mode straight away; passing True keeps
            ' inicioGravando silent if the user lacks insert rights.
            If GridView2.DataRowCount = 0 Then
                inicioGravando(True)
            End If

            frmLoad = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Function loagGrade() As Boolean
        loagGrade = False
        Try
            ' A non-empty quick-search box hands loading to frmFind and reports success without
            ' running Lojas_Carrega_Grade.
            If Me.txtBuscaRapida.Text <> "" Then
                frmFind()
                Return True
            End If

            ' The result is set True as soon as the grid loads, so the early exit on zero rows
            ' below still returns True.
            If FuncoesDados.CarregaGridTotalLocal(UsarCLS.ConexaoDados, Me.GridControl2, "Execute Lojas_Carrega_Grade", UsarCLS.TemWEB) Then
                loagGrade = True
            Else
                loagGrade = False
                Exit Function
            End If

            ' With no rows, focus goes to the quick-search box and the grid is neither shown nor
            ' refocused.
            If GridView2.RowCount = 0 Then
                Me.txtBuscaRapida.Focus()
                Exit Function
            End If

            GridControl2.Visible = True
            GridControl2.Focus()
            ' Any error from restoring the previous focused row held in rowNumber is ignored, so
            ' the load still returns True.
            Try
                GridView2.FocusedRowHandle = rowNumber
            Catch ex As Exception

            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Function

    Private Sub frmClear()
        Try

            txtNoLoja.Text = Nothing
            ' The operator field gets the configured user name instead of being cleared, and the
            ' two fee fields get a zero written with a comma decimal.
            txtOperador.Text = UsarCLS.ConfigUsuarioNome
            txtDataAtualizacao.Text = Nothing
            txtNomeLoja.Text = Nothing
            txtEndereco.Text = Nothing
            txtNumero.Text = Nothing
            txtComplemento.Text = Nothing
            txtBairro.Text = Nothing
            txtCidade.Text = Nothing
            txtCEP.Text = Nothing
            txtDDI.Text = Nothing
            txtPais.Text = Nothing
            txtDDD.Text = Nothing
            txtTelefone.Text = Nothing
            txtFax.Text = Nothing
            txtContato.Text = Nothing
            txtCNPJ.Text = Nothing
            txtRazaoSocial.Text = Nothing
            txtIE.Text = Nothing
            txtEmail.Text = Nothing
            txtObservacao.Text = Nothing
            txtTaxaFranquia.Text = "0,00"
            txtTaxaPropaganda.Text = "0,00"
            txtWebservice.Text = Nothing
            txtAmbiente.Text = Nothing
            txtMetragem.Text = Nothing
            txtDataAbertura.Text = Nothing
            txtVencimentoContrato.Text = Nothing

            If cbEstado.Items.Count <> 0 Then cbEstado.SelectedIndex = 0

            If cbCidade.Items.Count <> 0 Then cbCidade.SelectedIndex = 0

            ' There is no item-count check here, so cbCRT must already be filled when this runs.
            cbCRT.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Menu state for insert mode: the new-record item changes caption, Cancel gets F4, and Save
    ''' and Delete are disabled with their shortcuts removed, so F5 and F6 no longer trigger them.
    ''' </summary>
    Private Sub frmDisabled()
        Try
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = Nothing
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Undoes frmDisabled for browse mode: Cancel is turned off, Save takes F5 and Delete takes F6.
    ''' </summary>
    Private Sub frmEnabled()
        Try
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = Nothing
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = Shortcut.F6
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' frmLoad passes True, so a refused insert there fails silently; with Load False the user gets
    ''' an access-denied box and nothing changes.
    ''' </summary>
    Private Sub inicioGravando(ByVal Load As Boolean)
        Try
            If Not allowInsert Then
                If Not Load Then MsgBox("Acesso negado!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Sub
            End If

            inserindo = True
            frmDisabled()
            frmClear()

            ' The store code is editable only while inserting; finalizaInsert makes it read-only
            ' again.
            txtNoLoja.ReadOnly = False
            txtNoLoja.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode and selects the store by the code typed in txtNoLoja, then reloads the
    ''' grid and focuses the row whose Código Loja display text matches that code.
    ''' </summary>
    Private Function finalizaInsert() As Boolean
        finalizaInsert = False
        Try
            inserindo = False
            frmEnabled()
            txtNoLoja.ReadOnly = True

            seleciona(txtNoLoja.Text, False)

            ' In web mode the grid is emptied and the method exits with its result still False.
            If UsarCLS.TemWEB Then
                Me.GridControl2.DataSource = Nothing
                Exit Function
            End If

            If Not loagGrade() Then Return False

            Dim Row As Integer

            ' The scan compares display text as strings, so a code typed as "07" would not match a
            ' row shown as "7"; if nothing matches, the focus stays where loagGrade put it.
            If Me.GridView2.RowCount <> 0 Then
                For Row = 0 To Me.GridView2.RowCount - 1
                    If Me.GridView2.GetRowCellDisplayText(Row, "Código Loja") = Me.txtNoLoja.Text Then
                        Me.GridView2.FocusedRowHandle = Row
                        Exit For
                    End If
                Next
            End If

            Me.txtBuscaRapida.Focus()

            finalizaInsert = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Builds one Execute call whose comma-separated arguments follow the stored procedure's
    ''' parameter order, so adding, removing or reordering a line here must be matched in the
    ''' procedure. Unlike atualiza, no update-date argument is sent.
    ''' </summary>
    Private Function insere() As Boolean
        insere = False
        Try

            Dim SQLexecute As String

            SQLexecute = "Execute Lojas_Inserir_Registro_01_24 "

            SQLexecute = SQLexecute + C_numCampo(txtNoLoja.Text, False)  '0 - [Código Loja], int
            SQLexecute = SQLexecute + "," + C_strCampo(txtNomeLoja.Text, False, 1, False) '1 - [Nome Loja], string
            SQLexecute = SQLexecute + "," + C_strCampo(UsarCLS.ConfigUsuarioNome, False, 1, False) '3 - [Operador], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtTaxaFranquia.Text, False) '4 - [Taxa Franquia], float
            SQLexecute = SQLexecute + "," + C_numCampo(txtTaxaPropaganda.Text, False) '5 - [Taxa Propaganda], float
            SQLexecute = SQLexecute + "," + C_strCampo(txtEndereco.Text, False, 1, False) '6 - [Endereco], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtBairro.Text, False, 1, False) '7 - [Bairro], string
            SQLexecute = SQLexecute + "," + C_strCampo(cbCidade.Text, False, 1, False) '8 - [Cidade], string
            SQLexecute = SQLexecute + "," + C_strCampo(cbEstado.Text, False, 1, False) '9 - [Estado], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtCEP.Text, False, 1, False) '10 - [CEP], int
            SQLexecute = SQLexecute + "," + C_strCampo(txtDDI.Text, False, 1, False) '11 - [DDI], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtPais.Text, False, 1, False) '12 - [Pais], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtDDD.Text, False, 1, False) '13 - [DDD], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtTelefone.Text, False, 1, False) '14 - [Telefone], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtFax.Text, False, 1, False) '15 - [Fax], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtCNPJ.Text, False, 1, False) '16 - [CNPJ], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtIE.Text, False, 1, False) '17 - [IE], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtContato.Text, False, 1, False) '18 - [Contato], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtEmail.Text, False, 1, False) '19 - [Email], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtObservacao.Text, False, 1, False) '20 - [Observação], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtWebservice.Text, False, 2, False) '21 - [Webservice], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtNumero.Text, True) '21 - [Número], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtComplemento.Text, False, 1, False) '21 - [Complemento], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtRazaoSocial.Text, False, 1, False) '21 - [RazaoSocial], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtAmbiente.Text, False, 1, False) '21 - [Ambiente], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtMetragem.Text, True) '21 - [Metragem], float
            SQLexecute = SQLexecute + "," + C_dateCampo(txtDataAbertura.Text) '21 - [DataAbertura], smalldatetime
            SQLexecute = SQLexecute + "," + C_dateCampo(txtVencimentoContrato.Text) '21 - [VencimentoContrato], smalldatetime
            ' City and state are sent twice: their shown text above and their SelectedValue codes
            ' here.
            SQLexecute = SQLexecute + "," + C_numCampo(cbCidade.SelectedValue, False) '0 - [Codigo Cidade], int
            SQLexecute = SQLexecute + "," + C_numCampo(cbEstado.SelectedValue, False) '0 - [Codigo UF], int
            ' CRT is sent as its list position, so the item order that PreencheCRT gives cbCRT
            ' decides the stored value.
            SQLexecute = SQLexecute + "," + C_numCampo(cbCRT.SelectedIndex, False) '0 - [CRT], int

            ' The duplicate check runs after the string is built but before anything is written; a
            ' code that already exists hands txtNoLoja to LimpaeFoco and returns False without
            ' running the insert.
            If UsarCLS.VerificaCodigoRepetido(UsarCLS.ConexaoDados, "Código Loja", "Execute Lojas_Verifica_Codigo_Existente " & C_numCampo(txtNoLoja.Text, False)) Then
                LimpaeFoco(txtNoLoja, False)
                Exit Function
            End If

            ' Success depends only on the Boolean from QueryExecuteBD, which gets the same TemWEB
            ' flag used throughout the form.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQLexecute, UsarCLS.TemWEB) Then
                insere = True 'exec
            Else : insere = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Sends the same argument list as insere plus the current time at position 2; there is no
    ''' duplicate-code check here.
    ''' </summary>
    Private Function atualiza() As Boolean
        atualiza = False
        Try
            Dim SQLexecute As String

            SQLexecute = "Execute Lojas_Update_Registro_01_24 "

            SQLexecute = SQLexecute + C_numCampo(txtNoLoja.Text, False) '0 - [Código Loja], int
            SQLexecute = SQLexecute + "," + C_strCampo(txtNomeLoja.Text, False, 1, False) '1 - [Nome Loja], string
            ' The time comes from this machine's clock via Now; the update never reads
            ' txtDataAtualizacao.
            SQLexecute = SQLexecute + "," + Formata_Data_Dados_ST(Now) '2 - [Data Atualização], smalldatetime
            SQLexecute = SQLexecute + "," + C_strCampo(UsarCLS.ConfigUsuarioNome, False, 1, False) '3 - [Operador], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtTaxaFranquia.Text, False) '4 - [Taxa Franquia], float
            SQLexecute = SQLexecute + "," + C_numCampo(txtTaxaPropaganda.Text, False) '5 - [Taxa Propaganda], float
            SQLexecute = SQLexecute + "," + C_strCampo(txtEndereco.Text, False, 1, False) '6 - [Endereco], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtBairro.Text, False, 1, False) '7 - [Bairro], string
            SQLexecute = SQLexecute + "," + C_strCampo(cbCidade.Text, False, 1, False) '8 - [Cidade], string
            SQLexecute = SQLexecute + "," + C_strCampo(cbEstado.Text, False, 1, False) '9 - [Estado], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtCEP.Text, False, 1, False) '10 - [CEP], int
            SQLexecute = SQLexecute + "," + C_strCampo(txtDDI.Text, False, 1, False) '11 - [DDI], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtPais.Text, False, 1, False) '12 - [Pais], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtDDD.Text, False, 1, False) '13 - [DDD], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtTelefone.Text, False, 1, False) '14 - [Telefone], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtFax.Text, False, 1, False) '15 - [Fax], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtCNPJ.Text, False, 1, False) '16 - [CNPJ], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtIE.Text, False, 1, False) '17 - [IE], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtContato.Text, False, 1, False) '18 - [Contato], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtEmail.Text, False, 1, False) '19 - [Email], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtObservacao.Text, False, 1, False) '20 - [Observação], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtWebservice.Text, False, 2, False) '21 - [Webservice], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtNumero.Text, True) '21 - [Número], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtComplemento.Text, False, 1, False) '21 - [Complemento], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtRazaoSocial.Text, False, 1, False) '21 - [RazaoSocial], string
            SQLexecute = SQLexecute + "," + C_strCampo(txtAmbiente.Text, False, 1, False) '21 - [Ambiente], string
            SQLexecute = SQLexecute + "," + C_numCampo(txtMetragem.Text, True) '21 - [Metragem], float
            SQLexecute = SQLexecute + "," + C_dateCampo(txtDataAbertura.Text) '21 - [DataAbertura], smalldatetime
            SQLexecute = SQLexecute + "," + C_dateCampo(txtVencimentoContrato.Text) '21 - [VencimentoContrato], smalldatetime
            SQLexecute = SQLexecute + "," + C_numCampo(cbCidade.SelectedValue, False) '0 - [Codigo Cidade], int
            SQLexecute = SQLexecute + "," + C_numCampo(cbEstado.SelectedValue, False) '0 - [Codigo UF], int
            SQLexecute = SQLexecute + "," + C_numCampo(cbCRT.SelectedIndex, False) '0 - [CRT], int

            ' The result is the Boolean from QueryExecuteBD; an exception shows its message and
            ' leaves the result False.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, SQLexecute, UsarCLS.TemWEB) Then
                atualiza = True 'exec
            Else : atualiza = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

End Class
