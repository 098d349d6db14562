' Maintains the street and postal code (CEP) register: it shows existing records in a grid, loads
' one into the edit fields, and writes new or changed records through stored procedures. Loading
' runs PageLoadFRM, which fills the state combo, may load the grid through ModoCarregamentoGrade,
' and then either selects a record with SelecionaRegistro or opens insert mode with
' IniciaInsercaoRuaCEP. The form-level fields GravandoRuaCEPArz, Row and Taxa_Entrega_Original
' carry state between these steps. Taxa_Entrega_Original must come from the last SelecionaRegistro
' call, because UpdateRegistro compares against it. After a save, FinalizaGravacao restores the
' toolbar, reloads the record and refreshes the grid.
Imports ClassesDraveDex
Imports ClassesDraveDex.ClasseFuncoesGerais
Imports ClassesDraveDex.Configuracoes
Imports RenroNex
Imports RenbeTia

Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The skin assembly is registered before any loading is done. A False result from PageLoadFRM
    ''' closes the form, and any exception thrown here is ignored.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaSelleRioSkindefault).Assembly)
        Try
            If Not PageLoadFRM() Then
                Me.Close()
            End If
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the form may stay open. It returns False only when the CEP count query
    ''' fails, the grid fails to load, or an exception is caught.
    ''' </summary>
    Private Function PageLoadFRM() As Boolean
        PageLoadFRM = False
        Try
            ' seta as configurações dos formularios 
            FormularioProgramaErro = "Cadastro de Ruas e CEPs"
            ExeProgramaErro = "SelleRio Principal"

            Dim SQL As String
            ' limpa os campos do formulario
            LimpaTxtTela()
            ' preenche combobox de UF
            SQL = "SELECT [Codigo IBGE] as 'Codigo', [Sigla UF] as 'Sigla' FROM [IBGE UF] order by [Sigla UF] asc"
            ' The combo shows "Sigla" and holds "Codigo" as its value, so cbEstado.Text is the
            ' state abbreviation and cbEstado.SelectedValue is the IBGE state code. Both are
            ' passed to the insert and update procedures.
            PreencheComboBox(cbEstado, SQL, "Sigla", "Codigo")
            PreencheUFCidadeDefault()
            GravandoRuaCEPArz = False
            ' choice para pesquisar
            cBoxPesquisa.SelectedIndex = 3
            ' In web mode, loading stops here with success: the row count, the grid load and the
            ' record selection are all skipped.
            If Config.TemWEB Then
                PageLoadFRM = True
                Exit Function
            End If
            ' verifica se tem mais de 1000 registros
            If Not ComCLS.ProcuraCampoBD1("Total", Config.ConexaoDados, "Select Count([CEP]) 'Total' FROM CEP", Config.TemWEB, True) Then
                MontaMsgBox("Erro ao calcular a quantidade de registros !", 3, Config.paf_nome)
                Exit Function
            Else
                ' A table with 1001 rows skips the grid entirely, but one with exactly 1000 rows
                ' still loads it. When the grid is skipped, CloseFinalArz decides whether the form
                ' opens in insert mode or with the fields just cleared.
                If ComCLS.Retorno1 > 1000 Then
                    If Not CloseFinalArz Then
                        PageLoadFRM = True
                        Exit Function
                    Else
                        ' se tiver abre direito pra inserir
                        IniciaInsercaoRuaCEP(True)
                        PageLoadFRM = True
                        Exit Function
                    End If
                End If
            End If
            ' The restore button becomes visible only on the path that loads the grid.
            btRestaurar.Visible = True
            If Not ModoCarregamentoGrade() Then
                PageLoadFRM = False
                Exit Function
            Else
                If CloseFinalArz Then
                    IniciaInsercaoRuaCEP(True)
                Else
                    ' An empty grid opens insert mode. Otherwise the first selected row is loaded
                    ' by its "Contador" value, with Maximo set to False. Row keeps that handle so
                    ' that ModoCarregamentoGrade can refocus it later.
                    If GridView2.RowCount = 0 Then
                        IniciaInsercaoRuaCEP(True)
                    Else
                        ' seleciona o primeiro registro
                        Row = GridView2.GetSelectedRows()(0)
                        SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Contador"), False)
                    End If
                End If
            End If
            PageLoadFRM = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the grid through the quick-search filter when the search box has text, and through the
    ''' loading procedure otherwise. An empty grid still returns True.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        ModoCarregamentoGrade = False
        ' vamos agora determinar o modo de carregamento da grade
        Try
            ' The filter path returns at once, so it never reaches the Row refocus at the end.
            If txtBuscaRapida.Text <> "" Then
                ' carrega a grade através do filtro
                FiltraGrade()
                ModoCarregamentoGrade = True
                Exit Function
            Else
                ' caso contrario carrega a grade através da querySQL
                If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute Cadastro_Ruas_Carrega_Grade", Config.TemWEB) Then
                    ModoCarregamentoGrade = False
                    Exit Function
                End If
                ModoCarregamentoGrade = True

                ' verifica se tem linhas na tabela
                If GridView2.RowCount = 0 Then
                    ' With no rows, focus moves to the search box and the function exits. The
                    ' result is already True, and the Row refocus is skipped.
                    txtBuscaRapida.Focus()
                    Exit Function
                Else
                    ' caso haja, foca a grade
                    GridControl2.Visible = True
                    GridControl2.Focus()
                End If
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try

        ' seleciona a linha antiga
        Try
            ' Tries to refocus the row handle kept in Row. Any exception from an invalid handle is
            ' ignored.
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar into insert mode: Cancel is enabled on F4, and Save and Delete lose both
    ''' their enabled state and their shortcuts. HabilitaBotoesToolBar reverses every one of these
    ''' settings.
    ''' </summary>
    Private Function DesabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Gravar Nova Ficha"
            btnMenuCancelar.Enabled = True
            btnMenuCancelar.ShortCut = Shortcut.F4
            btnMenuGravar.Enabled = False
            btnMenuGravar.ShortCut = Shortcut.None
            btnMenuExcluir.Enabled = False
            btnMenuExcluir.ShortCut = Shortcut.None
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Puts the toolbar back into edit mode: Save is on F5, Delete is on F6, and Cancel is
    ''' disabled.
    ''' </summary>
    Private Function HabilitaBotoesToolBar()
        Try
            btnMenuNovo.Caption = "Inserir Nova Ficha"
            btnMenuCancelar.Enabled = False
            btnMenuCancelar.ShortCut = Shortcut.None
            btnMenuGravar.Enabled = True
            btnMenuGravar.ShortCut = Shortcut.F5
            btnMenuExcluir.Enabled = True
            btnMenuExcluir.ShortCut = Shortcut.F6
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Abertura is True when the call comes from form loading. In that case a denied access exits
    ''' silently, while a user-driven call shows "Acesso negado !". The multi-store lock is checked
    ''' before the Inserir permission.
    ''' </summary>
    Private Sub IniciaInsercaoRuaCEP(ByVal Abertura As Boolean)
        Try
            If Config.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP Then
                If Abertura Then
                    Exit Sub
                End If
                MsgBox("Acesso negado !", vbCritical + vbOKOnly, Config.paf_nome)
                Exit Sub
            End If

            If Not Inserir Then
                If Abertura Then
                    ' não faz nada
                    Exit Sub
                Else
                    MsgBox("Acesso negado !", vbCritical + vbOKOnly, Config.paf_nome)
                    Exit Sub
                End If
            End If

            ' The flag is set only after both access checks pass.
            GravandoRuaCEPArz = True

            'se passou no teste inicia processo de inserção
            ' desabilita botões da toolbar
            DesabilitaBotoesToolBar()
            LimpaTxtTela()
            LimpaeFoco(txtTipoRua, False)
            PreencheUFCidadeDefault()
            ' The wide observation field at 568 goes with the free-text city box being hidden.
            ' SelecionaRegistro uses a width of 272 when that box is shown.
            txtObservacao.Width = 568
            txtCidade.Visible = False
            lblCidade.Visible = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SelecionaRegistro runs before the grid reload, so txtCodigoRua.Text already holds the saved
    ''' record's code when the loop searches for it. In web mode the grid is only emptied, not
    ''' reloaded.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        FinalizaGravacao = False
        Try
            GravandoRuaCEPArz = False
            ' habilita botões da toolbar
            HabilitaBotoesToolBar()
            ' volta a posição de cadastro anterior e seleciona
            SelecionaRegistro(GUID, True)

            ' inicio da atualização da grade pós gravação de registro
            If Config.TemWEB Then
                GridControl2.DataSource = Nothing
            Else
                ' recarrega a grade e seleciona
                If Not ModoCarregamentoGrade() Then
                    FinalizaGravacao = False
                    Exit Function
                Else
                    ' seleciona a linha inserida
                    If GridView2.RowCount <> 0 Then
                        ' Scans the grid rows in order, and the first row whose "Contador" matches
                        ' gets the focus.
                        For i = 0 To GridView2.RowCount - 1
                            If GridView2.GetRowCellDisplayText(i, "Contador") = txtCodigoRua.Text Then
                                GridView2.FocusedRowHandle = i
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
            FinalizaGravacao = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The procedure parameters are positional and must stay in this order. The CEP is sent without
    ''' its hyphen, so "12345-678" becomes "12345678". The text and the selected value of each combo
    ''' are both sent.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        InserirRegistro = False
        Dim SQL As String
        Try
            ' SQL starts as Nothing, which VB string concatenation treats as an empty string.
            SQL += "Execute Cadastro_Ruas_Inserir_Registro "
            SQL += Formata_Texto_Dados(txtBairro.Text)
            SQL += "," + Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            SQL += "," + Formata_Texto_Dados(txtNomeRua.Text)
            SQL += "," + Formata_Texto_Dados(cbCidade.Text)
            SQL += "," + Formata_Texto_Dados(txtTipoRua.Text)
            SQL += "," + Formata_Texto_Dados(cbEstado.Text)
            SQL += "," + Formata_Numerico_Dados(txtTaxaEntrega.Text)
            SQL += "," + Formata_Texto_Dados(txtObservacao.Text)
            SQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
            SQL += "," & Formata_Booelano_Dados(False)
            SQL += "," & Formata_Booelano_Dados(False)
            SQL += "," + Formata_Numerico_Dados(cbCidade.SelectedValue)
            SQL += "," + Formata_Numerico_Dados(cbEstado.SelectedValue)
            ' True is returned only when the procedure call succeeds. A caught exception leaves
            ' the result False.
            If Not InserirAtualizaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then
                InserirRegistro = False
            Else
                InserirRegistro = True
                Exit Function
            End If
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same parameter order as InserirRegistro, except that the two False flags are
    ''' replaced by the record code from txtCodigoRua. After the procedure runs, it may also push a
    ''' changed delivery fee to clients.
    ''' </summary>
    Private Function UpdateRegistro() As Boolean
        UpdateRegistro = False
        Dim SQL As String
        Try
            SQL += "Execute Cadastro_Ruas_Update_Registro "
            SQL += Formata_Texto_Dados(txtBairro.Text)
            SQL += "," + Formata_Texto_Dados(Replace(txtCEP.Text, "-", ""))
            SQL += "," + Formata_Texto_Dados(txtNomeRua.Text)
            SQL += "," + Formata_Texto_Dados(cbCidade.Text)
            SQL += "," + Formata_Texto_Dados(txtTipoRua.Text)
            SQL += "," + Formata_Texto_Dados(cbEstado.Text)
            SQL += "," + Formata_Numerico_Dados(txtTaxaEntrega.Text)
            SQL += "," + Formata_Texto_Dados(txtObservacao.Text)
            SQL += "," + Formata_Texto_Dados(Config.ConfigUsuarioNome)
            SQL += "," + Formata_Numerico_Dados(txtCodigoRua.Text)
            SQL += "," + Formata_Numerico_Dados(cbCidade.SelectedValue)
            SQL += "," + Formata_Numerico_Dados(cbEstado.SelectedValue)
            If InserirAtualizaRegistro(Config.ConexaoDados, SQL, Config.TemWEB) Then
                Application.DoEvents()
            Else
                UpdateRegistro = False
                Exit Function
            End If
            ' Compares the fee against the value captured by the last SelecionaRegistro call. For
            ' example, a value loaded as "5.00" and edited to "7.50" triggers the question, which
            ' defaults to No.
            If CDbl2(txtTaxaEntrega.Text) <> CDbl2(Taxa_Entrega_Original) Then
                If MsgBox("Alterar o valor da taxa de entrega para todos os clientes residentes neste CEP e bairro ?", vbYesNo + vbQuestion + vbDefaultButton2, Config.paf_nome) = vbYes Then
                    ' Updates every client whose CEP and neighbourhood match the edited fields,
                    ' and marks those rows with [Atualizado] = 1.
                    If InserirAtualizaRegistro(Config.ConexaoDados, "UPDATE [Clientes] SET [Taxa Entrega] = " & crtNumero(txtTaxaEntrega.Text) & ", [Atualizado] = 1 WHERE [CEP] = " & crtTexto(txtCEP.Text) & " AND [Bairro] = " & crtTexto(txtBairro.Text), Config.TemWEB) Then
                        MsgBox("Taxa de entrega alterada com sucesso !", vbInformation + vbOKOnly, Config.paf_nome)
                    Else
                        ' The street record has already been saved at this point, yet the function
                        ' still reports False when the client update fails.
                        UpdateRegistro = False
                        Exit Function
                    End If
                End If
            End If
            UpdateRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Clears the fields and then fills them from the procedure result. Each loop pass reads row 0.
    ''' With no rows the fields stay empty, but the function still returns True.
    ''' </summary>
    Private Function SelecionaRegistro(ByVal Codigo As String, ByVal Maximo As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        SelecionaRegistro = False
        Try
            LimpaTxtTela()
            Dim DatRow As DataSet
            ' seleciona o contador maximo
            DatRow = ComCLS.RetornaDataSet(Config.ConexaoDados, "Execute Cadastro_Ruas_Seleciona_Registro " & Formata_Numerico_Dados(Codigo) & "," & Formata_Booelano_Dados(Maximo), Config.TemWEB, True)

            ' verifica se tem alguem na tabela
            For i As Integer = 0 To DatRow.Tables(0).Rows.Count - 1
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("Contador")) Then
                    txtCodigoRua.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("Contador"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("Operador")) Then
                    txtOperador.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("Operador"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("TIPO")) Then
                    txtTipoRua.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("TIPO"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("NOME_RUA")) Then
                    txtNomeRua.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("NOME_RUA"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("BAIRRO")) Then
                    txtBairro.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("BAIRRO"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("CIDADE")) Then
                    txtCidade.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("CIDADE"))
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("UF")) Then
                    cbEstado.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("UF"))

                End If
                ' When both IBGE codes are present, the city comes from the combo and the
                ' free-text city box is hidden. Otherwise the box is shown and the observation
                ' field narrows to 272.
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("IBGE Cidade")) And Not IsDBNull(DatRow.Tables(0).Rows(0).Item("IBGE UF")) Then
                    txtObservacao.Width = 568
                    txtCidade.Visible = False
                    lblCidade.Visible = False
                Else
                    txtObservacao.Width = 272
                    txtCidade.Visible = True
                    lblCidade.Visible = True
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("CIDADE")) And Not txtCidade.Text = "" Then
                    ' FindStringExact returns -1 when no item matches, which leaves the city combo
                    ' with no selection.
                    cbCidade.SelectedIndex = cbCidade.FindStringExact(Convert.ToString(DatRow.Tables(0).Rows(0).Item("CIDADE")))
                    If txtCidade.Text = "" And cbEstado.SelectedValue > 0 Then
                        cbCidade.SelectedValue = -1
                    End If
                Else
                    ' When there is no city, a state value of 0 selects the first city item. Any
                    ' other state clears the city selection.
                    If cbEstado.SelectedValue = 0 Then
                        cbCidade.SelectedIndex = 0
                    Else
                        cbCidade.SelectedIndex = -1
                        cbCidade.SelectedValue = -1
                    End If
                    txtObservacao.Width = 568
                    txtCidade.Visible = False
                    lblCidade.Visible = False
                End If
                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("CEP")) Then
                    ' Rebuilds the hyphen that was stripped on save. For example, "12345678"
                    ' becomes "12345" & "-" & "678".
                    txtCEP.Text = Mid(DatRow.Tables(0).Rows(0).Item("CEP"), 1, 5) & "-" & Mid(DatRow.Tables(0).Rows(0).Item("CEP"), 6, 8)
                End If

                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("Taxa de Entrega")) Then
                    ' Formats the fee with two decimals, so a stored value of 5 shows as 5
                    ' followed by two zero decimals in the current culture.
                    txtTaxaEntrega.Text = FormatNumber(Convert.ToString(DatRow.Tables(0).Rows(0).Item("Taxa de Entrega")), 2)
                End If

                If Not IsDBNull(DatRow.Tables(0).Rows(0).Item("Observação")) Then
                    txtObservacao.Text = Convert.ToString(DatRow.Tables(0).Rows(0).Item("Observação"))
                End If

                ' This becomes the baseline that UpdateRegistro compares against before offering
                ' to update clients.
                Taxa_Entrega_Original = txtTaxaEntrega.Text


            Next
            SelecionaRegistro = True
        Catch ex As Exception
            MontaMsgErro(ex.Message, True)
            MontaInsertErro(ex.Message)
        Finally
            ' The Finally block restores the cursor even when loading fails.
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Empties every text field and resets each combo to its first item, but only when that combo
    ''' has items.
    ''' </summary>
    Private Sub LimpaTxtTela()
        Try
            txtCodigoRua.Text = ""
            txtOperador.Text = ""
            txtTipoRua.Text = ""
            txtNomeRua.Text = ""
            txtBairro.Text = ""
            txtCidade.Text = ""
            txtCEP.Text = ""
            txtTaxaEntrega.Text = ""
            txtObservacao.Text = ""
            ' Each combo reset has its own Try block, so a failure on the state combo does not
            ' stop the city combo from being reset.
            Try
                If cbEstado.Items.Count > 0 Then
                    cbEstado.SelectedIndex = 0
                End If
            Catch ex As Exception

            End Try

            Try
                If cbCidade.Items.Count > 0 Then
                    cbCidade.SelectedIndex = 0
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

End Class
