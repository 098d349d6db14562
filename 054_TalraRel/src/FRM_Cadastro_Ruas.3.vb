' Handles the street registration screen: required-field checks, inserting, updating and deleting
' streets, and browsing or filtering them in GridView2. The shared flag GravandoRuaCEPArz
' separates insert mode, where the field editors hold a new street, from browse mode, where grid
' clicks, keys and PageUp/PageDown load the row's record through its "Contador" column into
' SelecionaRegistro. Row holds the last grid row handle used, and later navigation and delete
' steps read it. When Config.TemWEB is set, the grid is emptied after saves instead of reloaded,
' so the user filters again to see data.
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Ruas
    Inherits DevExpress.XtraEditors.XtraForm

    ' CONTROLE GRAVANDO RUAS 

    Private Function VerificaCamposObrigatorio() As Boolean
        ' Checks run in a fixed order, and only the first failing field is reported and focused.
        ' Exit Function then returns the default False, so True comes only from reaching the last
        ' line; an exception is shown and logged and also yields False.
        Try
            If txtTipoRua.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Tipo em branco!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(txtTipoRua, False) : Exit Function
            If txtNomeRua.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Rua em branco!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(txtNomeRua, False) : Exit Function
            If txtBairro.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Bairro em branco!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(txtBairro, False) : Exit Function
            ' A SelectedValue of 0 counts as no city chosen.
            If cbCidade.SelectedValue = 0 Then FuncoesDados.MontaMsgBox("Formato inválido: Selecione uma cidade!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(cbCidade, False) : Exit Function
            If cbEstado.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: UF em branco!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(cbEstado, False) : Exit Function
            If txtTaxaEntrega.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: Taxa de entrega em branco!", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(txtTaxaEntrega, False) : Exit Function
            ' With Config_Geral_CIB set, the CEP is optional: a blank one needs a Yes to the
            ' prompt, and a filled one must still be 9 characters. Otherwise it is mandatory and
            ' exactly 9 characters, so "12345-678" passes and "12345678" (8 characters) is
            ' rejected.
            If Config.Config_Geral_CIB Then
                If txtCEP.Text <> "" Then
                    If txtCEP.Text.Length <> 9 Then FuncoesDados.MontaMsgBox("CEP inválido !", 2, Config.paf_nome) : FuncoesDados.LimpaeFoco(txtCEP, False) : Exit Function
                Else
                    If FuncoesDados.MontaMsgBox("Atenção, o CEP está em branco, deseja continuar ?", 4, Config.paf_nome) = vbNo Then FuncoesDados.LimpaeFoco(txtCEP, False) : Exit Function
                End If
            Else
                If txtCEP.Text = "" Then FuncoesDados.MontaMsgBox("Formato inválido: CEP em branco!", 2, Config.paf_nome) : txtCEP.Focus() : Exit Function
                If txtCEP.Text.Length <> 9 Then FuncoesDados.MontaMsgBox("CEP inválido!", 2, Config.paf_nome) : txtCEP.Focus() : Exit Function
            End If
            Return True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Works in two presses. With GravandoRuaCEPArz false it only fills the default UF/city and
    ''' calls IniciaInsercaoRuaCEP to start insert mode. With it true it validates, inserts and then
    ''' asks whether to continue adding.
    ''' </summary>
    Private Function BotaoInserir() As Boolean
        Try
            If GravandoRuaCEPArz = True Then
                If Not VerificaCamposObrigatorio() Then Return False
                If Not InserirRegistro() Then Return False
                ' Lets pending UI messages run before the modal question is shown.
                Application.DoEvents()
                ' Yes keeps insert mode: the fields are cleared, defaults refilled and the grid
                ' reloaded locally or emptied in web mode, so another street can be typed at once.
                If FuncoesDados.MontaMsgBox("Deseja cadastrar mais fichas ?", 4, Config.paf_nome) = vbYes Then
                    LimpaTxtTela()
                    PreencheUFCidadeDefault()
                    If Not Config.TemWEB Then ModoCarregamentoGrade() Else GridControl2.DataSource = Nothing
                    FuncoesDados.LimpaeFoco(txtTipoRua, False)
                    Exit Function
                End If
                ' When CloseFinalArz is set the form closes right after a successful insert.
                ' Otherwise FinalizaGravacao runs and focus goes back to the quick search box.
                If CloseFinalArz Then Me.Close() : Exit Function
                FinalizaGravacao()
                FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Exit Function
            End If
            PreencheUFCidadeDefault()
            IniciaInsercaoRuaCEP(False)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Leaves insert mode, restores the toolbar, clears the editors and, if the grid has rows,
    ''' reloads the record of the selected row. The form then shows the same street the grid points
    ''' to again.
    ''' </summary>
    Private Sub BotaoCancela()
        Try
            GravandoRuaCEPArz = False
            HabilitaBotoesToolBar()
            LimpaTxtTela()
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                Dim Linha As Object = GridView2.GetRowCellDisplayText(Row, "Contador")
                SelecionaRegistro(Linha, False)
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Guards run in order: the multi-store lock, the Gravar permission, a loaded record
    ''' (txtCodigoRua not blank), field validation and a Yes to the confirmation. Only then does
    ''' UpdateRegistro run.
    ''' </summary>
    Private Function BotaoGravar() As Boolean
        Try
            If Config.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If Not Gravar Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If txtCodigoRua.Text = "" Then MsgBox("Selecione algum registro!", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If Not VerificaCamposObrigatorio() Then Return False
            If MsgBox("Gravar esta ficha ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Return False
            If Not UpdateRegistro() Then Return False
            ' In local mode the grid is reloaded so it shows the edited values. In web mode the
            ' editors and grid are cleared instead.
            If Not Config.TemWEB Then ModoCarregamentoGrade() : txtBuscaRapida.Focus() : Exit Function
            LimpaTxtTela()
            GridControl2.DataSource = Nothing
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same lock, permission and selection guards as BotaoGravar, then deletes through the
    ''' Cadastro_Ruas_Deleta_Registro procedure using the formatted street code.
    ''' </summary>
    Private Function BotaoExcluir() As Boolean
        Try
            If Config.Config_MultiLojas_Bloquear_Cadastro_Ruas_CEP Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If Not Excluir Then MsgBox("Acesso negado !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If txtCodigoRua.Text = "" Then MsgBox("Selecione algum registro !", MsgBoxStyle.Exclamation, Config.paf_nome) : Exit Function
            If MsgBox("Deseja excluir a rua: " & txtNomeRua.Text & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Config.paf_nome) = MsgBoxResult.No Then Return False
            If Not FuncoesDados.ComCLS.DeletaRegistro(Config.ConexaoDados, "Execute Cadastro_Ruas_Deleta_Registro " & FuncoesDados.Formata_Texto_Dados(txtCodigoRua.Text), Config.TemWEB) Then Return False
            If Not Config.TemWEB Then
                If Not ModoCarregamentoGrade() Then Return False
                If GridView2.RowCount <> 0 Then
                    ' After the reload, Row still holds the deleted row's handle. If the last of 5
                    ' rows (Row 4) was deleted, only rows 0 to 3 remain, so a blank "Contador" at
                    ' Row 4 moves the selection to RowCount - 1 = 3 and focuses it.
                    Dim Linha As Object = GridView2.GetRowCellDisplayText(Row, "Contador")
                    If Linha = "" Then
                        Row = GridView2.RowCount - 1
                        Linha = GridView2.GetRowCellDisplayText(Row, "Contador")
                        GridView2.FocusedRowHandle = Row
                    End If
                    SelecionaRegistro(Linha, False)
                Else
                    ' An empty grid after the delete leaves nothing to show, so the editors are
                    ' just cleared.
                    LimpaTxtTela()
                End If
            Else
                GridControl2.DataSource = Nothing
                LimpaTxtTela()
            End If
            txtBuscaRapida.Focus()
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Closing is refused while a new street is being inserted, unless CloseFinalArz is set.
    ''' Otherwise the user must confirm.
    ''' </summary>
    Private Sub CloseFRM()
        Try
            If GravandoRuaCEPArz = True And CloseFinalArz = False Then
                FuncoesDados.MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela !", 2, Config.paf_nome)
            Else
                ' DoEvents has its own empty handler, so a failure there cannot stop the
                ' confirmation prompt.
                Try : Application.DoEvents() : Catch ex As Exception : End Try
                If FuncoesDados.MontaMsgBox("Deseja encerrar a tela ?", 4, Config.paf_nome) = vbYes Then Me.Close()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stops on an empty grid or on the last row: with 10 rows and row 9 selected, 9 + 1 = 10
    ''' exits. Otherwise it loads the next row's record and then moves grid focus to that row.
    ''' </summary>
    Private Sub ProximoRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) + 1 = GridView2.RowCount Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            Dim Contador As String = GridView2.GetRowCellDisplayText(Row + 1, "Contador")
            ' A blank "Contador" at the next handle means there is no record there to load.
            If Contador = "" Then Exit Sub
            SelecionaRegistro(Contador, False)
            GridView2.FocusedRowHandle = Row + 1
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of ProximoRegistro: stops at row 0, otherwise loads row Row - 1 and focuses it.
    ''' </summary>
    Private Sub AnteriorRegistro()
        Try
            If GridView2.RowCount = 0 Then Exit Sub
            If GridView2.GetSelectedRows(0) = 0 Then Exit Sub
            Row = GridView2.GetSelectedRows(0)
            SelecionaRegistro(GridView2.GetRowCellDisplayText(Row - 1, "Contador"), False)
            GridView2.FocusedRowHandle = Row - 1
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record under the focused row. Negative handles, such as no focused row or a group
    ''' row, are skipped because they have no "Contador" cell.
    ''' </summary>
    Private Sub SelecionaLinhaGrid()
        Try
            Dim Linha As String
            Row = GridView2.FocusedRowHandle
            If Row < 0 Then Exit Sub
            Linha = GridView2.GetRowCellDisplayText(Row, "Contador")
            SelecionaRegistro(Linha, False)
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the quick search box runs the filter.
    ''' </summary>
    Private Sub txtBuscaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBuscaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the search text and reloads the full list, undoing any filter.
    ''' </summary>
    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        Try
            txtBuscaRapida.Text = ""
            If Not ModoCarregamentoGrade() Then MsgBox("Erro no carregamento da lista, tente novamente!!!", MsgBoxStyle.Critical, Config.paf_nome) : Exit Sub
            txtBuscaRapida.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a stored-procedure call with the criterion combo's text as the first argument and a
    ''' search value as the second. Index 0 strips every hyphen and matches by prefix, so "12345-6"
    ''' becomes "123456%". Index 4 passes a number through Formata_Numerico_Dados. All other indices
    ''' match anywhere with "%text%".
    ''' </summary>
    Private Sub FiltraGrade()
        Try
            If txtBuscaRapida.Text = "" Then
                FuncoesDados.MontaMsgBox("Use algum critério!", 2, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            Dim SQL As String
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados(Replace(txtBuscaRapida.Text, "-", "", 1, , CompareMethod.Binary) & "%")
                Case 4
                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Numero " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Numerico_Dados(txtBuscaRapida.Text)
                Case 1, 3
                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
                Case Else
                    SQL = "Execute Cadastro_Ruas_Filtra_Grade_Texto " & FuncoesDados.Formata_Texto_Dados(cBoxPesquisa.Text) & "," & FuncoesDados.Formata_Texto_Dados("%" & txtBuscaRapida.Text & "%")
            End Select

            ' A load failure and an empty result give different messages, and focus returns to the
            ' search box when nothing matched.
            If Not FuncoesDados.CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, SQL, Config.TemWEB) Then FuncoesDados.MontaMsgBox("Erro ao carregar a lista!", 3, Config.paf_nome) : Exit Sub
            If GridView2.RowCount = 0 Then FuncoesDados.MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome) : txtBuscaRapida.Focus() : Exit Sub
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        Try
            FiltraGrade()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            EscolheCriterio()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets the search box's format and length for each criterion, using the same indices
    ''' FiltraGrade relies on. The CEP format allows 9 characters to include the hyphen, and the
    ''' text is cleared first so the old value doesn't carry over into the new format.
    ''' </summary>
    Private Sub EscolheCriterio()
        Try
            txtBuscaRapida.Text = ""
            Select Case cBoxPesquisa.SelectedIndex
                Case 0
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.CEP
                    txtBuscaRapida.MaxLength = 9
                Case 4
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.NUMERO_INTEIRO
                    txtBuscaRapida.MaxLength = 8
                Case 5
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
                    txtBuscaRapida.MaxLength = 3
                Case 1, 3
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
                    txtBuscaRapida.MaxLength = 50
                Case Else
                    txtBuscaRapida.Formatacao = Controles.TextoNumerico.TipoFormatacao.TEXTO
                    txtBuscaRapida.MaxLength = 50
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cBoxPesquisa.KeyDown
        Try
            If e.KeyCode = Keys.Left Then txtBuscaRapida.Focus() : e.Handled = False : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Ignored in insert mode so grid navigation cannot overwrite fields being typed. The handler
    ''' runs on KeyUp, so after arrow or page keys the focused row has already moved when
    ''' SelecionaLinhaGrid reads it. Enter also moves focus to the code field.
    ''' </summary>
    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            If GravandoRuaCEPArz = True Then Exit Sub
            If e.KeyCode = Keys.Enter Then SelecionaLinhaGrid() : txtCodigoRua.Focus() : e.Handled = False : Exit Sub
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Next Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.Prior Then SelecionaLinhaGrid() : e.Handled = False : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView2.Click
        Try
            If GravandoRuaCEPArz = True Then Exit Sub
            SelecionaLinhaGrid()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Expands all groups after grouping so data rows stay reachable, because SelecionaLinhaGrid
    ''' ignores the negative handles of collapsed group rows.
    ''' </summary>
    Private Sub GridView2_EndGrouping(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView2.EndGrouping
        Try
            GridView2.ExpandAllGroups()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through records only in browse mode. Escape always reaches
    ''' CloseFRM, which itself handles insert mode.
    ''' </summary>
    Private Sub FRM_Cadastro_Bairros_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If GravandoRuaCEPArz = True Then
            Else
                If e.KeyCode = Keys.PageDown Then ProximoRegistro() : e.Handled = False : Exit Sub
                If e.KeyCode = Keys.PageUp Then AnteriorRegistro() : e.Handled = False : Exit Sub
            End If
            If e.KeyCode = Keys.Escape Then CloseFRM() : e.Handled = False : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the same filter as the main quick search box.
    ''' </summary>
    Private Sub txtBuscaRapida2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            If e.KeyCode = Keys.Enter Then
                FiltraGrade()
                e.Handled = False
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A selection change filters at once only when criterion index 2 is active.
    ''' </summary>
    Private Sub txtBuscaRapida2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If cBoxPesquisa.SelectedIndex = 2 Then FiltraGrade() : Exit Sub
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' AberturaTela is used only on the first paint to choose the starting field, and is then reset
    ''' so later repaints don't move focus. Web mode or a grid with data starts at the search box;
    ''' CloseFinalArz or an empty grid starts at the street type field.
    ''' </summary>
    Private Sub FRM_Cadastro_Estoque_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Try
            If AberturaTela = True Then
                If Config.TemWEB = True Then
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                ElseIf CloseFinalArz Then
                    FuncoesDados.LimpaeFoco(txtTipoRua, False)
                ElseIf GridView2.DataRowCount > 0 Then
                    FuncoesDados.LimpaeFoco(txtBuscaRapida, False)
                Else
                    FuncoesDados.LimpaeFoco(txtTipoRua, False)
                End If
            End If
            AberturaTela = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the city or observation field submits the form: it inserts in insert mode and saves
    ''' the loaded record otherwise.
    ''' </summary>
    Private Sub txtObservacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCidade.KeyDown, txtObservacao.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If GravandoRuaCEPArz = True Then BotaoInserir() : e.Handled = False : Exit Sub
                BotaoGravar() : e.Handled = False : Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
