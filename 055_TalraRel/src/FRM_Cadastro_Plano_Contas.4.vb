' Maintains chart-of-accounts records: the form loads a grid of accounts through a stored
' procedure, shows the selected account's fields, and lets the user insert a new account or update
' the shown one. A shared ComGravacao flag tracks insert mode. ComeçaGravando sets it and switches
' the menu to its insert layout via FrmDisabled, while load, FinalizaGravacao and BotaoCancela
' clear it, and the last two restore the edit layout via FrmEnabled. Both save paths run
' ValidaCampos first and write through UsarCLS. Afterwards they either refill the grid or, when
' UsarCLS.TemWEB is set, drop the grid's data source. The row handle arzRow and the new record's
' arzGUID are kept between calls so the grid and fields can be brought back to the same record.
Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' FrmLoad catches its own errors and returns False, so any failure during load ends in
            ' closing the form.
            If (FrmLoad() = False) Then Me.Close() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub
    'LOAD FORMULÁRIO
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            UsarCLS.FormularioProgramaErro = "Cadastro de Plano de Contas"
            UsarCLS.ExeProgramaErro = "SelleRio Principal"

            'limpacampos
            FrmClear()
            ' Load always starts outside insert mode, whatever state the flag held before.
            ComGravacao = False
            'seleciona combo
            cBoxPesquisa.SelectedIndex = 1

            ' In web mode the load ends here with success: the grid is not filled, no record is
            ' selected and the restore button keeps its designer visibility.
            If UsarCLS.TemWEB = False Then
                'opcao de voltar os registros
                btRestaurar.Visible = True
            Else
                'desabilita redefinir grid
                FrmLoad = True
                Exit Function
            End If
            'preenche grade
            If (PreencheGrade() = False) Then FrmLoad = False : Exit Function
            'carrega o primeiro registro da grade
            If GridView2.RowCount <> 0 Then
                ' Takes the first selected row handle and loads that account by its numeric code,
                ' so the detail fields match the grid at startup; PreencheGrade later reuses
                ' arzRow to refocus.
                arzRow = GridView2.GetSelectedRows(0)
                Call SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "Código Conta"), False)
            End If

            ' With an empty table the form goes straight into insert mode; passing True makes this
            ' silent when inserts are not permitted.
            If GridView2.DataRowCount = 0 Then
                'começa gravar automaticamente
                ComeçaGravando(True)
            End If
            FrmLoad = True
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    'PREENCHE CONSULTA PRINCIPAL
    Private Function PreencheGrade() As Boolean
        PreencheGrade = False
        Try
            'funcao carrega grid
            If txtBuscaRapida.Text <> "" Then
                'preenche busca rapida
                FiltraGrade()
                PreencheGrade = True
                Exit Function
            End If

            'preenche grade
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl2, "Execute Plano_Contas_Carrega_Grade", UsarCLS.TemWEB) = False Then PreencheGrade = False : Exit Function

            ' Success is set before formatting, so an empty grid still returns True.
            PreencheGrade = True
            'Formatagrade
            FrmEvento()

            ' An empty result leaves focus in the quick-search box; otherwise the grid is shown
            ' and refocused on the remembered arzRow, and an invalid handle is ignored.
            If GridView2.RowCount = 0 Then
                LimpaeFoco(txtBuscaRapida)
                Exit Function
            Else
                GridControl2.Visible = True
                LimpaeFoco(GridControl2)
                Try
                    'seleciona registro
                    GridView2.FocusedRowHandle = arzRow
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    'FORM DISABLED
    Private Function FrmDisabled()
        Try
            ' Insert layout: the New item now reads as a save action, Cancel gets F4, and Save and
            ' Delete lose both their enabled state and shortcuts so they cannot fire during
            ' insert.
            PbMenuNovo.Text = "Gravar Nova Ficha"
            PbMenuCancelar.Enabled = True
            PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.F4
            PbMenuGravar.Enabled = False
            PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.None
            PbMenuExcluir.Enabled = False
            PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.None
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    'FORM ENABLED
    Private Function FrmEnabled()
        Try
            ' Edit layout, the mirror of FrmDisabled: Cancel is off, Save takes F5 and Delete
            ' takes F6.
            PbMenuNovo.Text = "Inserir Nova Ficha"
            PbMenuCancelar.Enabled = False
            PbMenuCancelar.Shortcut = System.Windows.Forms.Shortcut.None
            PbMenuGravar.Enabled = True
            PbMenuGravar.Shortcut = System.Windows.Forms.Shortcut.F5
            PbMenuExcluir.Enabled = True
            PbMenuExcluir.Shortcut = System.Windows.Forms.Shortcut.F6
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    'COMEÇAR
    Private Function ComeçaGravando(ByVal ComLOAD As Boolean) As Boolean
        ' Returns True only after entering insert mode; without the arzInsert permission it stays
        ' out of insert mode.
        ComeçaGravando = False
        Try
            'acerto
            If arzInsert = False Then
                'se load
                If (ComLOAD = True) Then ComeçaGravando = False : Exit Function
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            'começa a gravação
            ComGravacao = True
            'desabilita editores
            Call FrmDisabled()
            'limapa campos
            FrmClear()
            ' Fields are cleared after the menu switch, and focus goes to the account name, the
            ' first field ValidaCampos requires.
            LimpaeFoco(txtNomePlano)
            ComeçaGravando = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    'TERMINO GRAVACAO
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        ' Leaves insert mode and reloads the just-inserted record into the fields by the GUID
        ' given at insert, then refreshes the grid.
        Try
            'acerto
            ComGravacao = False
            'habilita editores
            FrmEnabled()
            'atualiza grade e foca no registro selecionado
            If SelecionaRegistro(arzGUID, True) = False Then FinalizaGravacao = False : Exit Function
            'se web
            If ((UsarCLS.TemWEB)) Then
                'nulo
                GridControl2.DataSource = Nothing
                ' In web mode the grid is emptied instead of refilled, and the function leaves
                ' before the row search below.
                Exit Function
            End If
            'preenche grade
            If (PreencheGrade() = False) Then FinalizaGravacao = False : Exit Function

            ' Scans the refilled grid for the code that SelecionaRegistro placed in lblCodigoConta
            ' and focuses the first match; e.g. code 17 in row 4 focuses row 4, and no match
            ' leaves focus where PreencheGrade put it.
            If GridView2.RowCount <> 0 Then
                For c As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(c, "Código Conta") = lblCodigoConta.Text Then
                        GridView2.FocusedRowHandle = c
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    'UPDATE REGISTRO
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        'query execute
        Dim quEXEC As String
        Try
            ' Builds one EXECUTE statement whose arguments come in this order: name, current time,
            ' user, plan number, account code, expected percentage, DRE group; the stored
            ' procedure receives them positionally.
            quEXEC = ""
            quEXEC = quEXEC & "Execute Plano_Contas_Update_Registro "
            quEXEC = quEXEC & crtTexto(txtNomePlano.Text)
            quEXEC = quEXEC & "," & crtData(Now)
            quEXEC = quEXEC & "," & crtTexto(UsarCLS.ConfigUsuarioNome)
            quEXEC = quEXEC & "," & crtTexto(txt1ou2.Text)
            quEXEC = quEXEC & "," & crtNumero(lblCodigoConta.Text)
            quEXEC = quEXEC & "," & crtNumero(txtEsperado.Text)
            quEXEC = quEXEC & "," & crtTexto(cbGrupoDRE.Text)

            ' Returns the result of QueryExecuteBD; an exception while building or running shows
            ' the message and leaves the result False.
            If UsarCLS.QueryExecuteBD(UsarCLS.ConexaoDados, quEXEC, (UsarCLS.TemWEB)) = True Then
                UpdateRegistro = True
            Else
                UpdateRegistro = False
            End If
            Exit Function
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Loads one account into the detail fields, looked up by numeric code or, when TemGUID is
    ''' True, by the GUID text given at insert; fields are cleared first so columns that come back
    ''' null stay blank.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False
        'mostra wait
        Cursor.Current = Cursors.WaitCursor
        Try
            Dim quCarrega As String
            Dim DSCarrega As DataSet
            Dim CLN As Integer

            ' acerto
            FrmClear()

            If Not (TemGUID) Then
                quCarrega = "Execute Plano_Contas_Seleciona_Registro " & crtNumero(Codigo)
            Else
                quCarrega = "Execute Plano_Contas_Seleciona_Registro_GUID " & crtTexto(Codigo)
            End If

            DSCarrega = New DataSet
            DSCarrega = UsarCLS.RetornaDataSet(UsarCLS.ConexaoDados, quCarrega, UsarCLS.TemWEB)

            ' Each pass reads the first row of the result, so an empty result leaves the cleared
            ' fields untouched and still returns True.
            For CLN = 0 To DSCarrega.Tables(0).Rows.Count - 1
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Código Conta")) = False Then lblCodigoConta.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Código Conta"))
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Operador")) = False Then txtOperador.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Operador"))

                ' NumeroPlano keeps the plan number as loaded; BotaoGravar compares it with the
                ' edited value to block changing it.
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Número Plano")) = False Then NumeroPlano = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Número Plano"))

                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Data Atualização")) = False Then
                    ' A stored 01/01/1900 is shown as a blank date; any other date is formatted as
                    ' a short date, passed through Meio from position 1 for 11 and trimmed.
                    If DSCarrega.Tables(0).Rows.Item(0).Item("Data Atualização") = "01/01/1900" Then
                        EmBranco(txtDataAtualizacao)
                    Else
                        txtDataAtualizacao.Text = Trim(Meio(Convert.ToDateTime(DSCarrega.Tables(0).Rows.Item(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Nome Conta")) = False Then txtNomePlano.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Nome Conta"))
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Percentual Esperado")) = False Then txtEsperado.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Percentual Esperado"))
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Número Plano")) = False Then txt1ou2.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Número Plano"))
                If IsDBNull(DSCarrega.Tables(0).Rows.Item(0).Item("Grupo DRE")) = False Then cbGrupoDRE.Text = Convert.ToString(DSCarrega.Tables(0).Rows.Item(0).Item("Grupo DRE"))
            Next

            SelecionaRegistro = True
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        Finally
            ' The wait cursor is restored even when loading fails.
            Cursor.Current = Cursors.Default
        End Try
    End Function
    'FUNCAO SELECIONA VINCULADO
    Private Function SelecionaVinculado(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        ' Fills GridControl1 with the records linked to an account code, with the same wait-cursor
        ' handling as SelecionaRegistro.
        SelecionaVinculado = False
        'mostra wait
        Cursor.Current = Cursors.WaitCursor
        Try
            'carrega dataset
            If GridLoadModulo(UsarCLS.ConexaoDados, GridControl1, "Plano_Contas_Seleciona_Registro_Vinculado " & crtNumero(Codigo), UsarCLS.TemWEB) = False Then SelecionaVinculado = False : Exit Function

            SelecionaVinculado = True
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        Finally
            'volta cursor
            Cursor.Current = Cursors.Default
        End Try
    End Function
    'CLEAR
    Private Sub FrmClear()
        ' Blanks every detail field including the code label; an error stops the clearing
        ' silently, leaving later fields as they were.
        Try
            'limpa os campos
            EmBranco(txtOperador)
            EmBranco(txtDataAtualizacao)
            EmBranco(txtNomePlano)
            EmBranco(txtEsperado)
            EmBranco(txt1ou2)
            EmBranco(lblCodigoConta)

            EmBranco(cbGrupoDRE)

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    'VALIDA CAMPOS OBRIGATORIOS
    Private Function ValidaCampos() As Boolean
        ' Checks run in order and stop at the first failure, focusing the field at fault; the
        ' result is True only if all pass.
        ValidaCampos = False
        Try
            'campo nome do plano de contas vazio ?
            If SeVazio(txtNomePlano.Text) = True Then
                MsgBox("Nome do plano de contas em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNomePlano)
                Exit Function
            End If

            If SeVazio(txt1ou2.Text) = True Then
                MsgBox("Numero do plano de contas em branco !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txt1ou2)
                Exit Function
            End If

            ' A blank expected percentage is saved as 0 rather than rejected.
            If SeVazio(txtEsperado.Text) = True Then txtEsperado.Text = "0"

            ' Only a value that CDbl2 yields as exactly 1 or 2 passes this check, so the plan
            ' number must be 1 or 2.
            If CDbl2(txt1ou2.Text) <> 1 And CDbl2(txt1ou2.Text) <> 2 Then
                MsgBox("Numero do plano deve ser 1 ou 2 !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                EmBranco(txt1ou2)
                LimpaeFoco(txt1ou2)
                Exit Function
            End If

            ' A DRE group is allowed only on plan 2; e.g. plan 1 with any group text is refused,
            ' while plan 1 with an empty group passes.
            If CDbl2(txt1ou2.Text) = 1 And cbGrupoDRE.Text <> "" Then
                MsgBox("A descrição no DRE deve ser escolhido apenas no plano 2 !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(cbGrupoDRE)
                Exit Function
            End If

            ' The group TAXAS ADMINISTRATIVAS, matched without regard to case, is checked by
            ' ValidaOutroGDRE against the current code, and the value in UsarCLS.Retorno1 is shown
            ' in the refusal.
            If UCase(cbGrupoDRE.Text) = "TAXAS ADMINISTRATIVAS" Then
                If ValidaOutroGDRE(cbGrupoDRE.Text, lblCodigoConta.Text) = False Then
                    MsgBox("Grupo DRE utilizado no plano 2 (" & UsarCLS.Retorno1 & "), cadastro duplicado não permitido !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                    LimpaeFoco(cbGrupoDRE)
                    Exit Function
                End If
            End If

            ValidaCampos = True
        Catch ex As Exception
            'msg erro
            MsgBox(ex.Message)
        End Try
    End Function
    'BOTAO Inserir
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False
        Try
            'valida campos
            If ComGravacao = False Then ComeçaGravando(False) : Exit Function
            If ValidaCampos() = False Then Exit Function
            'confere se já existe
            If UsarCLS.CampoOptional(UsarCLS.ConexaoDados, "SELECT [Nome Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " & crtTexto(txtNomePlano.Text) & " And [Número Plano] = " & crtNumero(txt1ou2.Text), UsarCLS.TemWEB, False, "Nome Conta") Then
                MsgBox("Existe um outro plano de contas com este nome !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                LimpaeFoco(txtNomePlano)
                Exit Function
            End If
            'Insere
            arzGUID = Guid.NewGuid().ToString
            If UsarCLS.PlanoContaInsert(UsarCLS.ConexaoDados, arzGUID, txtNomePlano.Text, UsarCLS.ConfigUsuarioNome, txt1ou2.Text, txtEsperado.Text, False, UsarCLS.TemWEB, cbGrupoDRE.Text) = False Then Exit Function
            'nulo
            FrmNullo()
            'formata grade
            FrmEvento()
            'mensagem confirmação cadastrar mais fichas
            If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then
                'dar saida no programa
                FinalizaGravacao()
                LimpaeFoco(txtBuscaRapida)
                Exit Function
            Else
                'continuar cadastrando
                FrmNullo()
                FrmClear()
            End If
            ' While inserting continues, the grid is refilled locally, or emptied in web mode.
            If UsarCLS.TemWEB = False Then
                PreencheGrade()
                LimpaeFoco(txtNomePlano)
            Else
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtNomePlano)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
    'BOTAO CANCELAR
    Private Function BotaoCancela() As Boolean
        ' Leaves insert mode without saving and reloads the first selected grid row into the
        ' fields, so the form shows a stored record again.
        Try
            'cancela gravação
            ComGravacao = False
            'habilita editores
            Call FrmEnabled()
            'limpa campos
            Call FrmClear()
            'atualiza grade e foca no registro selecionado
            If GridView2.RowCount <> 0 Then
                arzRow = GridView2.GetSelectedRows(0)
                Call SelecionaRegistro(GridView2.GetRowCellDisplayText(arzRow, "Código Conta"), False)
            End If
            LimpaeFoco(txtBuscaRapida)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    'BOTAO GRAVAR
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False
        Try
            ' An update needs a loaded record; the code label is empty after clearing and during
            ' insert mode.
            If SeVazio(lblCodigoConta.Text) = True Then
                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            ' Changing the plan number of an existing account is refused, comparing against
            ' NumeroPlano from the last load; e.g. loaded 2 and edited 1 stops here.
            If CDbl2(NumeroPlano) <> CDbl2(txt1ou2.Text) Then
                MsgBox("Não é possível alterar o numero do plano de contas, o registro possui vínculos !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            'valida campos
            If arzUpdate = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, UsarCLS.paf_nome)
                Exit Function
            End If
            If ValidaCampos() = False Then BotaoGravar = False : Exit Function
            'confirma gravar a ficha
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, UsarCLS.paf_nome) = MsgBoxResult.No Then BotaoGravar = False : Exit Function
            'grava registro
            If UpdateRegistro() = False Then BotaoGravar = False : Exit Function
            ' After saving, the local grid is refilled; in web mode the fields and grid are
            ' emptied instead, so no record stays shown.
            If UsarCLS.TemWEB = False Then
                PreencheGrade()
                LimpaeFoco(txtBuscaRapida)
            Else
                FrmClear()
                GridControl2.DataSource = Nothing
                LimpaeFoco(txtBuscaRapida)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function
End Class
