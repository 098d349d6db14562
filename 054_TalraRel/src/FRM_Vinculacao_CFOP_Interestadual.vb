' Maintains the link between an in-state CFOP code (starting with 1 or 5) and its interstate
' counterpart (starting with 2 or 6) on the CFOP table. When Config.TemWEB is False, a grid is
' filled by a stored procedure, and selecting a row loads that record into the text fields through
' SelecionaRegistro. The VariavelGravacao flag switches the form between browse mode and insert
' mode, and the toolbar is reconfigured to match. Saving goes through GravaRegistro; deleting
' calls the same procedure with NULL as the interstate code. Errors are shown and logged through
' MontaMsgErro and MontaInsertErro.
Imports ClassesMisterChefNet.Configuracoes

Public Class FRM_Vinculacao_CFOP_Interestadual
    Public Inserir As Boolean
    Public Gravar As Boolean
    Public Excluir As Boolean

    ''' <summary>
    ''' True while the form is in insert mode. Navigation, grid clicks, grid keys and closing all
    ''' check it, so the fields being typed cannot be overwritten by a grid selection.
    ''' </summary>
    Private VariavelGravacao As Boolean = False
    ''' <summary>
    ''' Row handle of the last grid row acted on, shared by PageLoad, BotaoCancela, BotaoExcluir and
    ''' the navigation routines. ModoCarregamentoGrade refocuses it after a reload, so it must be
    ''' set before that call for the user to keep their place.
    ''' </summary>
    Private Row As Double
    Private GUID As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Carregamento do Form"
    ''' <summary>
    ''' Stays True until the first Paint event, so the initial focus choice in
    ''' FRM_Cadastro_CFOP_Paint runs only once.
    ''' </summary>
    Private AberturaTela As Boolean = True
    ''' <summary>
    ''' The form closes immediately when PageLoad reports failure, for example when the grid cannot
    ''' be loaded.
    ''' </summary>
    Private Sub FRM_Cadastro_Plano_Contas_Load(sender As Object, e As EventArgs) Handles Me.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.TaldaviaMisterChefSkindefault).Assembly)
        Try
            If PageLoad() = False Then
                Me.Close()
                Exit Sub
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form: sets the screen and program names that the error routines report, clears
    ''' the fields, enters browse mode and picks the default search criterion. Only in non-web mode
    ''' does it load the grid and show the first selected record. An empty table drops straight into
    ''' insert mode. In web mode the grid stays empty and the function still returns True.
    ''' </summary>
    Private Function PageLoad() As Boolean
        Dim bRetorno As Boolean = False
        Try

            ClassesMisterChefNet.ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de CFOP Interestadual"
            ClassesMisterChefNet.ClasseFuncoesGerais.ExeProgramaErro = "MisterChef Retaguarda"

            Call LimpaCampos()
            VariavelGravacao = False
            ' Index 1 is the "contains" search in FiltraGrade. If the index actually changes,
            ' cBoxPesquisa_SelectedIndexChanged also runs and clears the search box.
            cBoxPesquisa.SelectedIndex = 1

            If Config.TemWEB = False Then
                btRestaurar.Visible = True
                If ModoCarregamentoGrade() = False Then
                    bRetorno = False
                    Exit Function
                End If

                'Preenche campos não disponíveis para inserção
                If GridView2.RowCount <> 0 Then
                    ' The first selected handle is stored in Row, so the later refocus in
                    ' ModoCarregamentoGrade and the navigation code start from this row.
                    Row = GridView2.GetSelectedRows()(0)
                    SelecionaRegistro(GridView2.GetRowCellDisplayText(Row, "Código CFOP"), False)
                End If

                'Se não tiver registros na tabela, já habilita a inserção
                If GridView2.DataRowCount = 0 Then
                    ' With no rows there is nothing to browse, so the user starts typing a new
                    ' link right away; the Paint handler then focuses the state code field to
                    ' match.
                    Call IniciaGravacao(True)
                End If
            End If

            bRetorno = True

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function

#End Region

    ''' <summary>
    ''' Refreshes the grid. With text in the quick-search box, it reapplies that filter instead of
    ''' loading the full list, so a save or delete keeps the user's filtered view. That path returns
    ''' early and skips the refocus on Row at the end. The full load puts focus on the search box
    ''' when empty and on the grid otherwise.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        Dim bRetorno As Boolean = False
        Try


            If txtBuscaRapida.Text <> "" Then
                Call FiltraGrade()
                bRetorno = True
                Return bRetorno
            End If

            Dim tbConsulta As DataTable



            tbConsulta = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, "Execute [CFOPInterestadual_Carrega_Grade]", True)

            GridControl2.DataSource = tbConsulta
            bRetorno = True

            If GridView2.RowCount = 0 Then
                Call txtBuscaRapida.Focus()
                Return bRetorno
            Else
                GridControl2.Visible = True
                Call GridControl2.Focus()
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try

        ' Kept in its own Try so that a row handle that no longer fits the reloaded data cannot
        ' change the returned result.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception

        End Try

        Return bRetorno
    End Function

#Region "Controle da Barra de Botões"

    ''' <summary>
    ''' Switches the toolbar to insert mode. The "new" button becomes the save button for the new
    ''' record, Cancel gets F4, and Gravar and Excluir lose both their enabled state and their F5/F6
    ''' shortcuts, so those keys cannot fire them mid-insert.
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
    ''' Restores the browse-mode toolbar, the reverse of DesabilitaBotoesToolBar: Cancel is disabled
    ''' and loses F4, while Gravar and Excluir get F5 and F6 back.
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
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

#End Region

#Region "Botoes Acoes"

    ''' <summary>
    ''' Enters insert mode. The flag is set before anything else, so the grid and navigation
    ''' handlers are already blocked while the fields are cleared. The state code field is unlocked
    ''' only here; both ways out of insert mode make it read-only again.
    ''' </summary>
    Private Sub IniciaGravacao(Load As Boolean)
        Try
            VariavelGravacao = True
            Call DesabilitaBotoesToolBar()
            Call LimpaCampos()
            txtCFOPEstadual.ReadOnly = False
            txtCFOPEstadual.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Leaves insert mode after the user declines to add more records. It reloads the just-saved
    ''' record from the database, then reloads the grid and focuses the row whose code matches.
    ''' </summary>
    Private Function FinalizaGravacao() As Boolean
        Dim bRetorno As Boolean = False
        Try
            VariavelGravacao = False
            Call HabilitaBotoesToolBar()
            txtCFOPEstadual.ReadOnly = True
            '--------------------------------------------------
            Call SelecionaRegistro(txtCFOPEstadual.Text, True)
            ' In web mode there is no grid to reposition, so it is emptied and the function ends
            ' here.
            If Config.TemWEB = True Then
                GridControl2.DataSource = Nothing
                Exit Function
            End If
            If ModoCarregamentoGrade() = False Then
                bRetorno = False
                Exit Function
            End If

            If GridView2.RowCount <> 0 Then
                ' Linear scan comparing each row's displayed code with the field; the first match
                ' gets focus. If nothing matches, focus stays where ModoCarregamentoGrade left it.
                For i As Integer = 0 To GridView2.RowCount - 1
                    If GridView2.GetRowCellDisplayText(i, "Código CFOP") = txtCFOPEstadual.Text Then
                        GridView2.FocusedRowHandle = i
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Builds an EXEC of GravaCFOPInterestadual with three arguments: the state code, the
    ''' interstate code (or the literal NULL when it is empty) and the current user name, each
    ''' formatted by the Util banco helpers. Saving with a state code of 5102 and an empty
    ''' interstate code sends NULL as the second argument, which is how BotaoExcluir removes a link.
    ''' Returns False when InserirAtualizaRegistro reports failure.
    ''' </summary>
    Private Function GravaRegistro(CFOPEstadual As String, CFOPInterestadual As String) As Boolean
        Dim bRetorno As Boolean = False
        Try

            Dim Comando As String = _
                String.Format("GravaCFOPInterestadual {0}, {1}, {2}", _
                              Util.Numero.banco(CFOPEstadual, False), _
                              IIf(String.IsNullOrEmpty(CFOPInterestadual) = False, Util.Numero.banco(CFOPInterestadual, False), "NULL"), _
                              Util.Texto.banco(Config.ConfigUsuarioNome, 0, False))

            If (ClassesMisterChefNet.ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Comando, Config.TemWEB) = False) Then
                bRetorno = False
                Exit Function
            End If

            bRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Loads one CFOP record by code through CFOP_Seleciona_Registro. It clears the fields first,
    ''' so an unknown code leaves the form blank. The loop body always reads Rows(0); with several
    ''' rows it copies the first row again on each pass, and with none it does nothing. The wait
    ''' cursor is restored in Finally, even on error.
    ''' </summary>
    Private Function SelecionaRegistro(Codigo As String, TemGUID As Boolean) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim bRetorno As Boolean = False
        Try
            Dim rowRecSel As Integer
            Dim sComando As String
            Dim rsConsulta As DataSet
            LimpaCampos()
            sComando = "Execute CFOP_Seleciona_Registro " & FuncoesDados.Formata_Texto_Dados(Codigo)
            rsConsulta = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, sComando, Config.TemWEB, True)
            For rowRecSel = 0 To rsConsulta.Tables(0).Rows.Count - 1
                If Not IsDBNull(rsConsulta.Tables(0).Rows(0).Item("Operador")) Then txtOperador.Text = Convert.ToString(rsConsulta.Tables(0).Rows(0).Item("Operador"))
                If Not IsDBNull(rsConsulta.Tables(0).Rows(0).Item("Data Atualização")) Then
                    ' An update date of 01/01/1900 is treated as "no update" and shown blank.
                    If rsConsulta.Tables(0).Rows(0).Item("Data Atualização") = "01/01/1900" Then
                        txtDataAtualizacao.Text = ""
                    Else
                        ' Any time part is dropped; the short date string is cut to at most 11
                        ' characters and trimmed.
                        txtDataAtualizacao.Text = Trim(Mid(Convert.ToDateTime(rsConsulta.Tables(0).Rows(0).Item("Data Atualização")).ToShortDateString, 1, 11))
                    End If
                End If

                ' Setting this text fires txtCFOPEstadual_TextChanged, which looks the name up
                ' again; the next line then overwrites it with the name from this result. The
                ' state code is set before the interstate code because
                ' txtCFOPInterestadual_TextChanged warns when the state field is still empty.
                If Not IsDBNull(rsConsulta.Tables(0).Rows(0).Item("Código CFOP")) Then txtCFOPEstadual.Text = Convert.ToString(rsConsulta.Tables(0).Rows(0).Item("Código CFOP"))
                If Not IsDBNull(rsConsulta.Tables(0).Rows(0).Item("Nome CFOP")) Then txtNomeCFOPEstadual.Text = Convert.ToString(rsConsulta.Tables(0).Rows(0).Item("Nome CFOP"))

                ' No interstate name column is read here. Assigning the code fires
                ' txtCFOPInterestadual_TextChanged, which fills txtNomeCFOPInterestadual from the
                ' CFOP table.
                If Not IsDBNull(rsConsulta.Tables(0).Rows(0).Item("CodigoCFOPInterestadual")) Then txtCFOPInterestadual.Text = Convert.ToString(rsConsulta.Tables(0).Rows(0).Item("CodigoCFOPInterestadual"))
            Next
            bRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        Finally
            Cursor.Current = Cursors.Default
        End Try
        Return bRetorno
    End Function

    ''' <summary>
    ''' Clearing each code field fires its TextChanged handler, which runs a name lookup for an
    ''' empty code. The name fields are cleared after their codes, so they end blank whatever that
    ''' lookup returned.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""

            txtCFOPInterestadual.Text = ""
            txtNomeCFOPInterestadual.Text = ""

            txtCFOPEstadual.Text = ""
            txtNomeCFOPEstadual.Text = ""

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, showing a message and focusing the
    ''' offending field; returns True only if all pass. The cheap text checks come first, and the
    ''' two database lookups run only after them. Example: 5102 with 6102 passes the prefix rules;
    ''' 5102 with 2102 fails the 5-to-6 pairing rule. Prefix checks use the untrimmed text, so "
    ''' 5102" passes the blank check but fails the prefix check.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim bRetorno As Boolean = False
        Try
            If Trim(txtCFOPEstadual.Text) = "" Then
                MsgBox("Formato inválido: CFOP Estadual em branco.", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCFOPEstadual.Focus()
                Exit Function
            ElseIf txtCFOPEstadual.Text.StartsWith("1") = False And txtCFOPEstadual.Text.StartsWith("5") = False Then
                MsgBox("CFOP Estadual inválido. O CFOP deve ser iniciado em 1 ou 5", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCFOPEstadual.Focus()
                Exit Function
            End If

            If Trim(txtCFOPInterestadual.Text) = "" Then
                MsgBox("Formato inválido: CFOP Interestadual em branco.", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCFOPInterestadual.Focus()
                Exit Function
            ElseIf txtCFOPInterestadual.Text.StartsWith("2") = False And txtCFOPInterestadual.Text.StartsWith("6") = False Then
                MsgBox("CFOP Interestadual inválido. O CFOP deve ser iniciado em 2 ou 6", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtCFOPInterestadual.Focus()
                Exit Function
            End If
            ' Pairing rule: a state code starting with 1 needs an interstate code starting with 2,
            ' and one starting with 5 needs one starting with 6.
            If Me.txtCFOPEstadual.Text.StartsWith("1") Then
                If Not Me.txtCFOPInterestadual.Text.StartsWith("2") Then
                    MessageBox.Show(Me, "CFOP inválido. CFOP Interestadual deve ser iniciado em 2 quando o CFOP estadual for iniciado em 1.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.txtCFOPInterestadual.Focus()
                    Exit Function
                End If
            ElseIf Me.txtCFOPEstadual.Text.StartsWith("5") Then
                If Not Me.txtCFOPInterestadual.Text.StartsWith("6") Then
                    MessageBox.Show(Me, "CFOP inválido. CFOP Interestadual deve ser iniciado em 6 quando o CFOP estadual for iniciado em 5.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.txtCFOPInterestadual.Focus()
                    Exit Function
                End If
            End If

            ' Both codes must already exist in the CFOP table. A failed lookup returns False from
            ' ValidarCFOPCadastrado and is reported here as "not registered".
            If ValidarCFOPCadastrado(Me.txtCFOPEstadual.Text) = False Then
                Call MessageBox.Show(Me, "CFOP Estadual inválido. CFOP não cadastrado.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtCFOPEstadual.Focus()
                Exit Function
            End If

            If ValidarCFOPCadastrado(Me.txtCFOPInterestadual.Text) = False Then
                Call MessageBox.Show(Me, "CFOP Interestadual inválido. CFOP não cadastrado.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.txtCFOPInterestadual.Focus()
                Exit Function
            End If


            bRetorno = True
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return bRetorno
    End Function

#End Region

#Region "Cliques dos Botões"

    ''' <summary>
    ''' The same button both starts and completes an insert. In browse mode it only enters insert
    ''' mode. In insert mode it validates, asks before overwriting an existing link, saves, then
    ''' offers another insert. Yes keeps insert mode with cleared fields and a refreshed grid; No
    ''' runs FinalizaGravacao.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Dim bRetorno As Boolean = False
        Try
            If VariavelGravacao = True Then
                'Salvando registro
                If VerificaCamposObrigatorio() = False Then
                    bRetorno = False
                    Exit Function
                End If

                ' GravaCFOPInterestadual overwrites whatever link the state code already has, so
                ' the user confirms a replacement here rather than losing the old link silently.
                If Me.ValidarCFOPVinculado(txtCFOPEstadual.Text) Then
                    If MessageBox.Show(Me, "CFOP Estadual já possui um vínculo de CFOP Interestadual." + vbNewLine + "Deseja alterar o vínculo?", Config.paf_nome, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Call txtCFOPEstadual.Focus()
                        Exit Function
                    End If
                End If

                If GravaRegistro(txtCFOPEstadual.Text, txtCFOPInterestadual.Text) = False Then
                    bRetorno = False
                    Exit Function
                End If

                ' Lets pending window messages run before the next dialog is shown.
                Application.DoEvents()

                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas?", 4, Config.paf_nome) = System.Windows.Forms.DialogResult.Yes Then
                    'Reabre tela para nova inserção
                    LimpaCampos()
                    If Config.TemWEB = False Then
                        ModoCarregamentoGrade()
                    Else
                        GridControl2.DataSource = Nothing
                    End If
                    txtCFOPEstadual.Focus()
                Else
                    'Finaliza tela
                    Call FinalizaGravacao()
                    txtBuscaRapida.Focus()
                End If

            Else
                'inicia modo de gravação

                Call IniciaGravacao(False)
            End If

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode without saving. The fields are refilled from the grid's selected row, so
    ''' the form shows the record it showed before the insert began.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            VariavelGravacao = False
            Call HabilitaBotoesToolBar()
            Call LimpaCampos()
            txtCFOPEstadual.ReadOnly = True
            '----------------------------------------------------------------------------------------------------------------
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows()(0)
                Dim vCheck As Object = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                SelecionaRegistro(vCheck, False)
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves an edit in browse mode, where only the interstate code can be changed because the
    ''' state field is read-only. It asks "Gravar esta ficha?" but, unlike BotaoInserir, does not
    ''' check for an existing link, since editing one is the point. The grid is refreshed
    ''' afterwards, or emptied in web mode.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Dim bRetorno As Boolean = False
        Try
            If txtCFOPEstadual.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            If VerificaCamposObrigatorio() = False Then
                bRetorno = False
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Gravar esta ficha?", 4, Config.paf_nome) = MsgBoxResult.No Then
                bRetorno = False
                Exit Function
            End If

            If GravaRegistro(txtCFOPEstadual.Text, txtCFOPInterestadual.Text) = False Then
                bRetorno = False
                Exit Function
            End If


            If Config.TemWEB = False Then
                ModoCarregamentoGrade()
            Else
                Call LimpaCampos()
                GridControl2.DataSource = Nothing
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Removes a link without deleting the CFOP record: GravaRegistro receives an empty interstate
    ''' code, which it sends as NULL. Afterwards it reloads the grid and tries to show the row at
    ''' the old handle.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Dim bRetorno As Boolean = False
        Try


            If txtCFOPEstadual.Text = "" Then
                FuncoesDados.MontaMsgBox("Selecione algum registro!", 2, Config.paf_nome)
                Exit Function
            End If

            If FuncoesDados.MontaMsgBox("Deseja excluir o CFOP Estadual: " & txtCFOPEstadual.Text & ", vinculado ao CFOP interestadual " & txtCFOPInterestadual.Text & "?", 4, Config.paf_nome) = MsgBoxResult.No Then
                bRetorno = False
                Exit Function
            End If

            GravaRegistro(txtCFOPEstadual.Text, "")

            If Config.TemWEB = False Then
                Call ModoCarregamentoGrade()
                If GridView2.RowCount <> 0 Then
                    ' An empty display text is taken to mean the old handle no longer holds a row,
                    ' and the last row is used instead. Example: 5 rows with Row = 4, and the
                    ' reload leaves 4 rows; handle 4 reads "", so Row becomes 3.
                    Dim vCheck As Object = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                    If vCheck = "" Then
                        Row = GridView2.RowCount - 1
                        vCheck = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
                        GridView2.FocusedRowHandle = Row
                    End If
                    Call SelecionaRegistro(vCheck, False)
                Else
                    Call LimpaCampos()
                End If
            Else
                GridControl2.DataSource = Nothing
                Call LimpaCampos()
            End If

            txtBuscaRapida.Focus()

        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused during an insert; in browse mode it needs a Yes to the confirmation.
    ''' </summary>
    Private Sub FechaTela()
        Try
            If VariavelGravacao = False Then
                Application.DoEvents()
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela?", MsgBoxStyle.YesNo, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the next grid row. It loads the record before moving focus, and uses the selected
    ''' row rather than the focused one as the start. Example: 3 rows with row 2 selected gives 2 +
    ''' 1 = 3 = RowCount, so it stops at the last row.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If

            If GridView2.GetSelectedRows()(0) + 1 = GridView2.RowCount Then
                Exit Sub
            End If

            Row = GridView2.GetSelectedRows()(0)

            Dim vCheck As String = GridView2.GetRowCellDisplayText(Row + 1, "Código CFOP")

            ' A blank code means there is no usable next row, so the current record stays on
            ' screen.
            If vCheck = "" Then
                Exit Sub
            End If

            SelecionaRegistro(vCheck, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: it stops at row 0, loads the previous row's record, then moves
    ''' focus there. It does not check the code for blank text as ProximoRegistro does.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then
                Exit Sub
            End If
            If GridView2.GetSelectedRows()(0) = 0 Then
                Exit Sub
            End If
            '---------------------------
            Row = GridView2.GetSelectedRows()(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Código CFOP"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the record under the focused row. Negative handles are skipped because DevExpress uses
    ''' them for group rows and invalid positions, which have no CFOP code of their own.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then
                Exit Sub
            End If

            Dim iSelected As String = GridView2.GetRowCellDisplayText(Row, "Código CFOP")
            SelecionaRegistro(iSelected, False)
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the CFOP name for a code, or "" when no row matches. If the query throws, the error
    ''' is reported and the function ends without a Return, so the caller receives Nothing.
    ''' </summary>
    Private Function PreencheDescricaoCFOP(codigoCFOP As String) As String
        Try
            Dim cfop As String = ""

            Dim sqlCFOP As String = String.Format("SELECT [Nome CFOP] FROM [CFOP] WHERE [Código CFOP] = {0}", Util.Numero.banco(codigoCFOP, False))
            Dim cfopTable As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, sqlCFOP, True)

            If cfopTable.Rows.Count > 0 Then
                cfop = cfopTable.Rows(0).Item(0).ToString
            End If

            Return cfop


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True when the code exists in the CFOP table. On an exception the function ends without a
    ''' Return, so the Boolean default False comes back and the caller treats the code as not
    ''' registered.
    ''' </summary>
    Private Function ValidarCFOPCadastrado(codigoCFOP As String) As Boolean
        Try
            Dim existe As Boolean = False

            Dim sqlCFOP As String = String.Format("SELECT [Nome CFOP] FROM [CFOP] WHERE [Código CFOP] = {0}", Util.Numero.banco(codigoCFOP, False))
            Dim cfopTable As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, sqlCFOP, True)

            If cfopTable.Rows.Count > 0 Then
                existe = True
            End If

            Return existe


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' True only when the CFOP row exists and its CodigoCFOPInterestadual is not NULL. A link
    ''' removed by BotaoExcluir therefore counts as unlinked.
    ''' </summary>
    Private Function ValidarCFOPVinculado(codigoCFOP As String) As Boolean
        Try
            Dim existe As Boolean = False

            Dim sqlCFOP As String = String.Format("SELECT 1 FROM [CFOP] WHERE [Código CFOP] = {0} AND [CodigoCFOPInterestadual] IS NOT NULL", Util.Numero.banco(codigoCFOP, False))
            Dim cfopTable As DataTable = FuncoesDados.ComCLS.GetDataTable(Config.ConexaoDados, sqlCFOP, True)

            If cfopTable.Rows.Count > 0 Then
                existe = True
            End If

            Return existe


        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Validation on leaving a field. Unlike VerificaCamposObrigatorio, a failure here also clears
    ''' the field via LimpaeFoco, so an invalid code never stays in place. The interstate branch
    ''' applies the pairing rule only when the state code starts with 1 or 5. It then checks that
    ''' the interstate code exists, without checking its own 2-or-6 prefix.
    ''' </summary>
    Private Sub ValidarCFOP(estadual As Boolean)

        If estadual Then
            If Me.txtCFOPEstadual.Text.StartsWith("1") = False And Me.txtCFOPEstadual.Text.StartsWith("5") = False Then
                MessageBox.Show(Me, "CFOP inválido. O CFOP deve ser iniciado em 1 ou 5", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FuncoesDados.LimpaeFoco(txtCFOPEstadual, True)
                Exit Sub
            End If

            If ValidarCFOPCadastrado(Me.txtCFOPEstadual.Text) = False Then
                Call MessageBox.Show(Me, "CFOP Estadual inválido. CFOP não cadastrado.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FuncoesDados.LimpaeFoco(txtCFOPEstadual, True)
                Exit Sub
            End If
        Else
            If Me.txtCFOPEstadual.Text.StartsWith("1") Then
                If Not Me.txtCFOPInterestadual.Text.StartsWith("2") Then
                    MessageBox.Show(Me, "CFOP inválido. CFOP Interestadual deve ser iniciado em 2 quando o CFOP estadual for iniciado em 1.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FuncoesDados.LimpaeFoco(txtCFOPInterestadual, True)
                    Exit Sub
                End If
            ElseIf Me.txtCFOPEstadual.Text.StartsWith("5") Then
                If Not Me.txtCFOPInterestadual.Text.StartsWith("6") Then
                    MessageBox.Show(Me, "CFOP inválido. CFOP Interestadual deve ser iniciado em 6 quando o CFOP estadual for iniciado em 5.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                    FuncoesDados.LimpaeFoco(txtCFOPInterestadual, True)
                    Exit Sub
                End If
            End If

            If ValidarCFOPCadastrado(Me.txtCFOPInterestadual.Text) = False Then
                Call MessageBox.Show(Me, "CFOP Interestadual inválido. CFOP não cadastrado.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
                FuncoesDados.LimpaeFoco(txtCFOPInterestadual, True)
                Exit Sub
            End If
        End If
    End Sub
#End Region

#Region "Controle de Pesquisas"
    ''' <summary>
    ''' Enter in the quick-search box filters the grid with the current criterion.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The search text is cleared first so that ModoCarregamentoGrade takes its full-reload path
    ''' instead of reapplying the filter.
    ''' </summary>
    Private Sub btRestaurar_Click(sender As Object, e As EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If ModoCarregamentoGrade() = False Then
                MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            End If
            txtBuscaRapida.Focus()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Filters the grid with CFOPInterestadual_Filtra_Grade. The first argument picks the mode:
    ''' criterion 0 passes the text as typed, and criterion 1 wraps it in % wildcards for a
    ''' contains-style match, so "510" is sent as "%510%". An empty search is refused.
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            Else
                Dim NomeProcedure As String
                Select Case cBoxPesquisa.SelectedIndex
                    Case 0
                        NomeProcedure = "Execute CFOPInterestadual_Filtra_Grade 0," & FuncoesDados.Formata_Texto_Dados(txtBuscaRapida.Text)

                    Case 1
                        NomeProcedure = "Execute CFOPInterestadual_Filtra_Grade 1," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                End Select

                If FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, NomeProcedure, Config.TemWEB) = False Then
                    FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome)
                    Exit Sub
                Else
                    If GridView2.RowCount = 0 Then
                        FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                        txtBuscaRapida.Focus()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClassesMisterChefNet.ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    Private Sub btFiltrar_Click(sender As Object, e As EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Changing the criterion clears the previous search text. Both criteria use the same input
    ''' format and a 50-character limit.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0, 1
                    txtBuscaRapida.Formatacao = 0
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Left arrow on the criterion box sends focus back to the search text.
    ''' </summary>
    Private Sub cBoxPesquisa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then
                txtBuscaRapida.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handled on KeyUp, when the grid has already moved its focused row, so SelecionaLinhaGrid
    ''' reads the new position. Enter also moves the cursor into the state code field. Ignored
    ''' during an insert, so the fields being typed are not replaced.
    ''' </summary>
    Private Sub GridView2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.Enter Then
                    SelecionaLinhaGrid()
                    txtCFOPEstadual.Focus()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Then
                    SelecionaLinhaGrid()
                    e.Handled = False
                    Exit Sub
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' During an insert, clicking the grid does not load a record and only repeats the "finish or
    ''' cancel first" warning.
    ''' </summary>
    Private Sub GridView2_Click(sender As Object, e As EventArgs) Handles GridView2.Click
        Try
            If VariavelGravacao = False Then
                SelecionaLinhaGrid()
            Else
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands every group after grouping, so no rows are hidden inside collapsed groups.
    ''' </summary>
    Private Sub GridView2_EndGrouping(sender As Object, e As EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp navigate records only in browse mode. Escape is checked outside that
    ''' condition because FechaTela itself refuses during an insert and shows the reason.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If VariavelGravacao = False Then
                If e.KeyCode = Keys.PageDown Then
                    ProximoRegistro()
                    e.Handled = False
                    Exit Sub
                ElseIf e.KeyCode = Keys.PageUp Then
                    AnteriorRegistro()
                    e.Handled = False
                    Exit Sub
                End If
            End If
            If e.KeyCode = Keys.Escape Then
                FechaTela()
                e.Handled = False
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtBuscaRapida2_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then
                FiltraGrade()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "Seleção do primeiro registro do form"
    ''' <summary>
    ''' Paint runs often, but AberturaTela is cleared on the first pass, so this runs once. Focus
    ''' goes to the search box in web mode or when the grid has rows, and otherwise to the state
    ''' code field, matching PageLoad's automatic insert mode for an empty table.
    ''' </summary>
    Private Sub FRM_Cadastro_CFOP_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela Then
                If Config.TemWEB Then
                    txtBuscaRapida.Focus()
                Else
                    If GridView2.DataRowCount > 0 Then
                        txtBuscaRapida.Focus()
                    Else
                        txtCFOPEstadual.Focus()
                    End If
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

#End Region


#Region "MENU"
#Region "Declarações"

    ''' <summary>
    ''' Toolbar exit goes through the same confirmation as Escape.
    ''' </summary>
    Private Sub btnFim_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar navigation does nothing during an insert, matching the PageDown/PageUp keys.
    ''' </summary>
    Private Sub btnProximo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnterior_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar "new" button; its caption changes between insert and save while BotaoInserir handles
    ''' both roles.
    ''' </summary>
    Private Sub btnMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuNovo.ItemClick
        Try
            Call BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuCancelar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuCancelar.ItemClick
        Try
            Call BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuGravar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuGravar.ItemClick
        Try
            Call BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuExcluir_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuExcluir.ItemClick
        Try
            Call BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuFocoPesquisa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' F2, or Enter on an empty field, opens the item picker that fills the state code. Backspace
    ''' clears the whole code rather than one character. VB's And binds tighter than Or, so the test
    ''' reads F2 Or (Enter And empty).
    ''' </summary>
    Private Sub txtCFOPEstadual_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCFOPEstadual.KeyDown

        If e.KeyCode = Keys.F2 Or (e.KeyCode = Keys.Enter And String.IsNullOrEmpty(Me.txtCFOPEstadual.Text.Trim)) Then
            FuncoesDados.TelaEscolheItem("CFOPEstadual", txtCFOPEstadual, "", True, "", "")
            e.Handled = False
        ElseIf e.KeyCode = Keys.Back Then
            Me.txtCFOPEstadual.Text = ""
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' The picker receives the state code as its third argument, so a state code is required before
    ''' it opens. Backspace clears the whole interstate code, as in the state field.
    ''' </summary>
    Private Sub txtCFOPInterestadual_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCFOPInterestadual.KeyDown
        If e.KeyCode = Keys.F2 Or (e.KeyCode = Keys.Enter And String.IsNullOrEmpty(Me.txtCFOPInterestadual.Text.Trim)) Then
            If Me.txtCFOPEstadual.Text.Trim.Length > 0 Then
                FuncoesDados.TelaEscolheItem("CFOPInterestadual", txtCFOPInterestadual, Me.txtCFOPEstadual.Text, True, "", "")
                e.Handled = False
            Else
                MessageBox.Show(Me, "Informe primeiro o CFOP Estadual.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If

        If e.KeyCode = Keys.Back Then
            Me.txtCFOPInterestadual.Text = ""
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change, including each keystroke and each programmatic assignment, and each
    ''' run queries the database for the name.
    ''' </summary>
    Private Sub txtCFOPEstadual_TextChanged(sender As Object, e As EventArgs) Handles txtCFOPEstadual.TextChanged
        Me.txtNomeCFOPEstadual.Text = Me.PreencheDescricaoCFOP(Me.txtCFOPEstadual.Text)
    End Sub

    ''' <summary>
    ''' An interstate code typed before any state code only produces the warning; the name lookup is
    ''' skipped.
    ''' </summary>
    Private Sub txtCFOPInterestadual_TextChanged(sender As Object, e As EventArgs) Handles txtCFOPInterestadual.TextChanged
        If Me.txtCFOPEstadual.Text.Trim.Length <= 0 And Me.txtCFOPInterestadual.Text.Trim.Length > 0 Then
            MessageBox.Show(Me, "Informe primeiro o CFOP Estadual.", Config.paf_nome, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Me.txtNomeCFOPInterestadual.Text = Me.PreencheDescricaoCFOP(Me.txtCFOPInterestadual.Text)
    End Sub

    ''' <summary>
    ''' Checked only when the field holds non-blank text, so leaving an empty field does not clear
    ''' it or show messages.
    ''' </summary>
    Private Sub txtCFOPEstadual_Leave(sender As Object, e As EventArgs) Handles txtCFOPEstadual.Leave
        If Me.txtCFOPEstadual.Text.Trim.Length > 0 Then
            ValidarCFOP(True)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the state field, the length test here is on untrimmed text, so whitespace alone still
    ''' triggers ValidarCFOP.
    ''' </summary>
    Private Sub txtCFOPInterestadual_Leave(sender As Object, e As EventArgs) Handles txtCFOPInterestadual.Leave
        If Me.txtCFOPInterestadual.Text.Length > 0 Then
            ValidarCFOP(False)
        End If
    End Sub

    ''' <summary>
    ''' Enter on the interstate name field saves: in insert mode through BotaoInserir and in browse
    ''' mode through BotaoGravar, so the whole record can be completed from the keyboard.
    ''' </summary>
    Private Sub txtNomeCFOPInterestadual_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomeCFOPInterestadual.KeyDown
        If e.KeyCode = Keys.Enter Then
            If VariavelGravacao Then
                Call BotaoInserir()
            Else
                Call BotaoGravar()
            End If
            e.Handled = False
        End If
    End Sub
#End Region

End Class
