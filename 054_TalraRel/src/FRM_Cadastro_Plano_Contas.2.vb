' Maintains chart-of-accounts records through a form with a grid of accounts and edit fields for
' name, plan number (1 or 2), expected percentage and DRE group. Load clears the fields, fills the
' grid from a stored procedure and shows the selected row's record. When the grid has no rows,
' load goes straight into insert mode. The form flag ComGravacao separates browsing from insert
' mode: the New button first enters insert mode and, on a second press, validates and inserts,
' while Save updates the displayed record and Cancel returns to browsing. With Config.TemWEB set,
' the grid is not loaded at start and its data source is dropped after each write instead of being
' refilled.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ClassesDraveDex.Configuracoes
Imports ClassesDraveDex
Imports ClassesDraveDex.BancoDados

Partial Public Class FRM_Cadastro_Plano_Contas
    Inherits DevExpress.XtraEditors.XtraForm

#Region "LOAD"
    ''' <summary>
    ''' A False result from FrmLoad closes the form, including one caused by an exception caught
    ''' inside it; exceptions raised here are swallowed.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If FrmLoad() = False Then

                Me.Close()

                Exit Sub

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Function FrmLoad() As Boolean
        FrmLoad = False
        Try
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Plano de Contas"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            Call FrmClear()

            ' Start in browse mode; BotaoInserir reads this flag to treat the first New press as
            ' entering insert mode rather than inserting.
            ComGravacao = False
            '-------------------------------------------------------
            cBoxPesquisa.SelectedIndex = 1

            'Configurar web
            If Config.TemWEB = False Then

                btRestaurar.Visible = True

            Else

                ' In web mode load ends here with True, leaving the grid empty and no record
                ' displayed.
                Return True

                Exit Function

            End If
            '-------------------------------------------------------
            If PreencheGrade() = False Then

                ' A grid load failure returns False, which makes the Load handler close the form.
                Return False

                Exit Function

            End If

            If Me.GridView2.RowCount <> 0 Then
                ' arzRow keeps the handle of the selected row so later refreshes in PreencheGrade
                ' can restore focus to it.
                arzRow = Me.GridView2.GetSelectedRows()(0)
                Call SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(arzRow, "Código Conta"), False)
            End If
            '-------------------------------------------------------
            If Me.GridView2.DataRowCount <> 0 Then

                ' Any data row in the grid ends load here in browse mode, with the selected record
                ' already shown.
                Return True

                Exit Function

            End If


            ' An empty table opens the form ready for a first entry. With ComLOAD True, a user
            ' without insert rights gets no message and the form simply stays in browse mode.
            Call ComeçaGravando(True)

            FrmLoad = True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Function
#End Region

#Region "FUNÇÕES"

    Private Function PreencheGrade() As Boolean
        PreencheGrade = False

        Try
            ' With quick-search text present, the grid is filtered instead of reloaded and the
            ' result is True without touching focus.
            If txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                Return True
                Exit Function
            End If

            If Not GridLoadModulo(Config.ConexaoDados, GridControl2, "Execute Plano_Contas_Carrega_Grade", Config.TemWEB) Then
                Return False
                Exit Function
            End If

            ' The result is set before the follow-up steps, so an exception in FrmEvento or the
            ' focus handling below still leaves True.
            PreencheGrade = True

            Call FrmEvento()

            'Rolagem
            If Me.GridView2.RowCount = 0 Then

                ' An empty grid puts focus in the quick-search box.
                Call LimpaeFoco(txtBuscaRapida, False)

                Exit Function

            Else

                Me.GridControl2.Visible = True

                Call LimpaeFoco(Me.GridControl2, False)

                ' arzRow may not fit the reloaded grid, for example after rows were removed; the
                ' error is ignored and focus stays where the grid put it.
                Try

                    Me.GridView2.FocusedRowHandle = arzRow

                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Insert-mode menu state: the New caption turns that button into the save-new action, Cancel
    ''' gets F4, and Save and Delete lose both their enabled state and shortcuts so they cannot be
    ''' triggered on an unsaved entry.
    ''' </summary>
    Private Function FrmDisabled()

        Try

            btnMenuNovo.Caption = "Gravar Nova Ficha"

            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4

            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None

            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Browse-mode counterpart of FrmDisabled: Cancel is off, Save gets F5 and Delete gets F6.
    ''' </summary>
    Private Function FrmEnabled()

        Try

            btnMenuNovo.Caption = "Inserir Nova Ficha"

            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None

            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5

            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Enters insert mode only if arzInsert allows it: sets ComGravacao, switches the menu, blanks
    ''' the fields and focuses the name. ComLOAD suppresses the access-denied message when called
    ''' from load.
    ''' </summary>
    Private Function ComeçaGravando(ByVal ComLOAD As Boolean) As Boolean
        ComeçaGravando = False

        Try

            If arzInsert = False Then

                If ComLOAD Then

                    Return False

                    Exit Function

                End If

                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            ComGravacao = True

            Call FrmDisabled()

            Call FrmClear()

            Call LimpaeFoco(txtNomePlano, False)

            ComeçaGravando = True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try
    End Function
    ''' <summary>
    ''' Leaves insert mode after an insert and redisplays the new record by arzGUID, which
    ''' BotaoInserir sets just before inserting.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False

        Try

            Dim arz As Integer

            ComGravacao = False

            Call FrmEnabled()

            If Not SelecionaRegistro(arzGUID, True) Then

                Return False

                Exit Function

            Else

                If Config.TemWEB Then

                    Me.GridControl2.DataSource = Nothing

                Else

                    If PreencheGrade() = False Then

                        Return False

                        Exit Function

                    End If

                    If Me.GridView2.RowCount <> 0 Then

                        ' Finds the inserted account in the reloaded grid by comparing each row's
                        ' displayed code with the one SelecionaRegistro just put in
                        ' lblCodigoConta; the first match gets focus.
                        For arz = 0 To Me.GridView2.RowCount - 1

                            If Me.GridView2.GetRowCellDisplayText(arz, "Código Conta") = lblCodigoConta.Text Then

                                Me.GridView2.FocusedRowHandle = arz

                                Exit For

                            End If

                        Next

                    End If

                End If
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False

        Try

            Dim sql As String

            ' Arguments are positional, so their order (name, timestamp, user, plan number,
            ' account code, expected percentage, DRE group) must match the procedure's parameter
            ' list; text goes through crtTexto and numbers through crtNumero.
            sql = sql & "Execute Plano_Contas_Update_Registro "
            sql = sql & crtTexto(txtNomePlano.Text)
            sql = sql & "," & crtData(Now())
            sql = sql & "," & crtTexto(Config.ConfigUsuarioNome)
            sql = sql & "," & crtTexto(txt1ou2.Text)
            sql = sql & "," & crtNumero(lblCodigoConta.Text)
            sql = sql & "," & crtNumero(txtEsperado.Text)
            sql = sql & "," & crtTexto(cbGrupoDRE.Text)

            ' Returns True only when the execution reports success.
            If Not DBUtil.QueryExecuteBD(Config.ConexaoDados, sql, Config.TemWEB, True, False) Then
                Return False
                Exit Function
            End If

            Return True

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Loads one account into the fields. It looks the account up by numeric code when TemGUID is
    ''' False, or by GUID text after an insert.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaRegistro = False

        Cursor.Current = Cursors.WaitCursor

        Try

            Dim sql As String

            ' Fields are cleared first, so a lookup that finds no row leaves the form blank; the
            ' method still returns True in that case.
            Call FrmClear()

            If TemGUID = False Then
                sql = "Execute Plano_Contas_Seleciona_Registro " & crtNumero(Codigo)
            Else
                sql = "Execute Plano_Contas_Seleciona_Registro_GUID " & crtTexto(Codigo)
            End If

            Dim rs As New DataSet

            rs = ComCLS.RetornaDataSet(Config.ConexaoDados, sql, Config.TemWEB, True)

            Dim cont As Integer

            ' Every pass reads row 0, so the fields always hold the first row's values; a null
            ' column leaves its field blank.
            For cont = 0 To rs.Tables(0).Rows.Count - 1

                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Código Conta")) Then
                    lblCodigoConta.Text = rs.Tables(0).Rows(0).Item("Código Conta")
                End If

                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Operador")) Then
                    txtOperador.Text = rs.Tables(0).Rows(0).Item("Operador")
                End If
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Número Plano")) Then
                    ' NumeroPlano keeps the plan number as loaded; BotaoGravar compares the edited
                    ' value against it.
                    NumeroPlano = rs.Tables(0).Rows(0).Item("Número Plano")
                End If
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Data Atualização")) Then
                    ' 01/01/1900 marks an unset date and is shown as an empty field.
                    If rs.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        Call EmBranco(txtDataAtualizacao)
                    Else
                        txtDataAtualizacao.Text = Trim(Meio(CDate(rs.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                '--------------------------------------------------------------
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Nome Conta")) Then
                    txtNomePlano.Text = rs.Tables(0).Rows(0).Item("Nome Conta")
                End If
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Percentual Esperado")) Then
                    txtEsperado.Text = rs.Tables(0).Rows(0).Item("Percentual Esperado")
                End If
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Número Plano")) Then
                    txt1ou2.Text = rs.Tables(0).Rows(0).Item("Número Plano")
                End If
                If Not IsDBNull(rs.Tables(0).Rows.Item(0).Item("Grupo DRE")) Then
                    cbGrupoDRE.Text = rs.Tables(0).Rows(0).Item("Grupo DRE")
                End If
            Next

            SelecionaRegistro = True

            Exit Function

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        Finally

            ' Finally restores the cursor on every exit, including the Exit Function above and
            ' exceptions.
            Cursor.Current = Cursors.Default

        End Try
    End Function
    ''' <summary>
    ''' Fills the second grid with records linked to the given account code. TemGUID is not used
    ''' here.
    ''' </summary>
    Private Function SelecionaVinculado(ByVal Codigo As String, ByVal TemGUID As Boolean) As Boolean
        SelecionaVinculado = False

        Cursor.Current = Cursors.WaitCursor

        Try

            If GridLoadModulo(Config.ConexaoDados, GridControl1, "Plano_Contas_Seleciona_Registro_Vinculado " & crtNumero(Codigo), Config.TemWEB) Then
                Return True
            Else
                Return False
                Exit Function
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        Finally

            Cursor.Current = Cursors.Default

        End Try
    End Function
    ''' <summary>
    ''' Blanks all edit fields and the code label; the grid and NumeroPlano keep their values.
    ''' </summary>
    Private Sub FrmClear()

        Try

            Call EmBranco(txtOperador)
            Call EmBranco(txtDataAtualizacao)
            Call EmBranco(txtNomePlano)
            Call EmBranco(txtEsperado)
            Call EmBranco(txt1ou2)
            Call EmBranco(lblCodigoConta)
            Call EmBranco(cbGrupoDRE)

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "OPERAÇÕES"

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing a message and focusing the field
    ''' concerned; True means every check passed.
    ''' </summary>
    Private Function ValidaCampos() As Boolean
        ValidaCampos = False

        Try

            If SeVazio(txtNomePlano.Text) Then

                MsgBox("Nome do plano de contas em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Call LimpaeFoco(txtNomePlano, False)

                Exit Function

            End If

            If SeVazio(txt1ou2.Text) Then

                MsgBox("Numero do plano de contas em branco !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Call LimpaeFoco(txt1ou2, False)

                Exit Function

            End If

            ' A blank expected percentage becomes "0" in the field itself, so the saved value is
            ' 0.
            If SeVazio(txtEsperado.Text) Then
                txtEsperado.Text = "0"
            End If

            ' The plan number must be above 0 and not above 2. For example, 3 fails here, and the
            ' field is blanked and refocused.
            If CDbl2(txt1ou2.Text) <= 0 Or CDbl2(txt1ou2.Text) > 2 Then

                MsgBox("Numero do plano deve ser 1 ou 2 !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Call EmBranco(txt1ou2)

                Call LimpaeFoco(txt1ou2, False)

                Exit Function

            End If

            ' A DRE group is accepted only on plan 2; plan 1 with any group text is rejected.
            If CDbl2(txt1ou2.Text) = 1 And cbGrupoDRE.Text <> String.Empty Then

                MsgBox("A descrição no DRE deve ser escolhido apenas no plano 2 !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Call LimpaeFoco(cbGrupoDRE, False)

                Exit Function

            End If

            'Valida duplicidade de Plano de contas no mesmo parent (Grupo DRE)
            If UCase(cbGrupoDRE.Text) = "TAXAS ADMINISTRATIVAS" Then
                ' Only the TAXAS ADMINISTRATIVAS group, compared case-insensitively through UCase,
                ' gets this check. The current account code is passed along and is blank for a new
                ' entry. The message shows ComCLS.Retorno1 next to the group.
                If ValidaOutroGDRE(cbGrupoDRE.Text, lblCodigoConta.Text) = False Then

                    MsgBox("Grupo DRE utilizado no plano 2 (" & ComCLS.Retorno1 & "), cadastro duplicado não permitido !", MsgBoxStyle.Exclamation, Config.paf_nome)

                    Call LimpaeFoco(cbGrupoDRE, False)

                    Exit Function

                End If
            End If

            Return True

            Exit Function

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Two-step insert driven by ComGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        BotaoInserir = False

        Try

            ' The first press only opens insert mode and returns False; a later press with
            ' ComGravacao set performs the insert.
            If ComGravacao = False Then

                Call ComeçaGravando(False)

                Exit Function

            End If

            If ValidaCampos() = False Then

                Return False

                Exit Function

            End If

            ' Names need only be unique within the same plan number, so the same name may exist
            ' once in plan 1 and once in plan 2.
            If ComCLS.CampoOptional(Config.ConexaoDados, "SELECT [Nome Conta] FROM [Plano de Contas] WHERE [Nome Conta] = " & crtTexto(txtNomePlano.Text) & " And [Número Plano] = " & crtNumero(txt1ou2.Text), Config.TemWEB, False, "Nome Conta") Then

                MsgBox("Existe um outro plano de contas com este nome !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Call LimpaeFoco(txtNomePlano, False)

                Exit Function

            End If

            ' A fresh GUID goes into arzGUID so the new row can be read back by SelecionaRegistro,
            ' since its account code is not known at this point.
            arzGUID = System.Guid.NewGuid.ToString
            If Not ComCLS.PlanoContaInsert(Config.ConexaoDados, arzGUID, txtNomePlano.Text, Config.ConfigUsuarioNome, txt1ou2.Text, txtEsperado.Text, False, Config.TemWEB, cbGrupoDRE.Text) Then

                Return False

                Exit Function

            End If

            Call FrmNullo()

            Call FrmEvento()

            ' Answering No ends insert mode and shows the new record. Answering Yes keeps
            ' ComGravacao set, with cleared fields for the next entry.
            If MsgBox("Deseja cadastrar mais fichas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then

                Call FinalizaGravacao()

                Call LimpaeFoco(txtBuscaRapida, False)

                Exit Function

            Else

                Call FrmNullo()

                Call FrmClear()

                If Config.TemWEB = False Then

                    Call PreencheGrade()

                    Call LimpaeFoco(txtNomePlano, False)

                    Exit Function

                Else

                    Me.GridControl2.DataSource = Nothing

                    Call LimpaeFoco(txtNomePlano, False)

                End If

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Returns to browse mode without writing anything and redisplays the grid's selected row,
    ''' moving arzRow to it.
    ''' </summary>
    Private Function BotaoCancela() As Boolean

        Try

            ComGravacao = False

            Call FrmEnabled()

            Call FrmClear()

            If Me.GridView2.RowCount <> 0 Then
                arzRow = Me.GridView2.GetSelectedRows()(0)
                Call SelecionaRegistro(Me.GridView2.GetRowCellDisplayText(arzRow, "Código Conta"), False)
            End If

            Call LimpaeFoco(txtBuscaRapida, False)

            Exit Function

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function
    ''' <summary>
    ''' Updates the displayed record. The checks run in this order: a record is selected, the plan
    ''' number is unchanged, arzUpdate permits the update, the fields validate, and the user
    ''' confirms.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        BotaoGravar = False

        Try

            If SeVazio(lblCodigoConta.Text) Then

                MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            ' The plan number cannot change on an existing record. For example, a record loaded as
            ' 2 and edited to 1 stops here.
            If CDbl2(NumeroPlano) <> CDbl2(txt1ou2.Text) Then

                MsgBox("Não é possível alterar o numero do plano de contas, o registro possui vínculos !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If arzUpdate = False Then

                MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome)

                Exit Function

            End If

            If ValidaCampos() = False Then

                Return False

                Exit Function

            End If

            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.No Then

                Return False

                Exit Function

            End If

            If UpdateRegistro() = False Then

                Return False

                Exit Function

            End If

            ' Locally the grid is refilled, and PreencheGrade restores focus to arzRow. In web
            ' mode the fields are cleared and the grid emptied instead.
            If Config.TemWEB = False Then

                Call PreencheGrade()

                Call LimpaeFoco(txtBuscaRapida, False)

                Exit Function

            Else

                Call FrmClear()

                Me.GridControl2.DataSource = Nothing

                Call LimpaeFoco(txtBuscaRapida, False)

            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.OkOnly, Nothing)

        End Try

    End Function

#End Region

End Class
