' Drives the combo registration screen: a list of combos on the right, and the edit fields plus a
' grid of subgroups for the selected combo. Loading fills the list through ModoCarregamentoGrade
' and opens the first selected row, or starts an insertion when the list is empty. The shared flag
' VariavelGravacao marks insertion mode, and while it is set the navigation and list-selection
' handlers do nothing. SubGruposEdicao and ProdutosSubGrupo hold the subgroups and chosen products
' in memory until InserirRegistro writes the combo and then, optionally, copies it to other
' stores.
Imports Microsoft.VisualBasic.Strings
Imports ClassesDraveDex
Imports ClassesDraveDex.Configuracoes

Partial Public Class FRM_Cadastro_Combo
    Inherits DevExpress.XtraEditors.XtraForm


    Private Sub FRM_Cadastro_Combo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sets the form and program names used by MontaMsgErro and MontaInsertErro for any
            ' error raised later on this screen.
            ClasseFuncoesGerais.FormularioProgramaErro = "Cadastro de Combos"
            ClasseFuncoesGerais.ExeProgramaErro = "SelleRio Principal"

            ' Fields are cleared before the list is loaded, so the empty subgroup table exists
            ' even if loading fails.
            LimparControles()
            VariavelGravacao = False
            ' Index 1 is the description search in FiltraGrade; index 0 is the code search.
            cBoxPesquisa.SelectedIndex = 1 'Descrição
            btRestaurar.Visible = True
            ' On a failed load, the record selection and the automatic insertion below are
            ' skipped.
            If ModoCarregamentoGrade() = False Then
                Exit Sub
            End If
            ' RowCount covers any visible row, and the first selected row's Codigo cell picks the
            ' combo to open.
            If GridView2.RowCount <> 0 Then
                Row = GridView2.GetSelectedRows(0)
                SelecionaRegistro(FuncoesDados.crtNumero(GridView2.GetRowCellDisplayText(Row, "Codigo")))
            End If
            ' Passing True skips the Inserir permission check, so an empty list always opens in
            ' insertion mode.
            If GridView2.DataRowCount = 0 Then
                IniciaGravacao(True)
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub
#Region " Botoes Menu "
    ''' <summary>
    ''' The menu handlers below swallow any exception, so a failure inside the called routine ends
    ''' silently.
    ''' </summary>
    Private Sub btnMenuFim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFim.ItemClick
        Try
            FechaTela()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Record navigation is ignored while an insertion is in progress, so the fields being typed
    ''' are not overwritten.
    ''' </summary>
    Private Sub btnMenuAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuAnterior.ItemClick
        Try
            If VariavelGravacao = False Then
                AnteriorRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnMenuProximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuProximo.ItemClick
        Try
            If VariavelGravacao = False Then
                ProximoRegistro()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFiltrar.Click
        FiltraGrade()
    End Sub

    Private Sub btRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btRestaurar.Click
        ' Reloads the whole list for the current store, discarding any filter; the return value of
        ' the load is not checked here.
        CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute ComboProduto_Carrega_Grade " & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB)
    End Sub

    Private Sub btnMenuNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuNovo.ItemClick
        Try
            BotaoInserir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuCancelar.ItemClick
        Try
            BotaoCancela()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuGravar.ItemClick
        Try
            BotaoGravar()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuExcluir.ItemClick
        Try
            BotaoExcluir()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnMenuFocoPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenuFocoPesquisa.ItemClick
        Try
            LimpaeFoco(txtBuscaRapida, False)
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub btNovoSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNovoSubGrupo.Click
        BotaoNovoSubGrupo()
    End Sub

    Private Sub btGravarSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btGravarSubGrupo.Click
        BotaoGravarSubGrupo()
    End Sub

    Private Sub btExcluirSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btExcluirSubGrupo.Click
        BotaoExcluirSubGrupo()
    End Sub

    Private Sub btProdutosSubGrupo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btProdutosSubGrupo.Click
        BotaoProdutosSubGrupo()
    End Sub

    Private Sub txtSubgrupo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSubgrupo.KeyDown
        Try
            ' And binds tighter than Or, so this reads as (Enter with an empty box) or F2: both
            ' open the subgroup picker, while Enter on a filled box does nothing.
            If e.KeyCode = Keys.Enter And txtSubgrupo.Text = "" Or e.KeyCode = Keys.F2 Then
                TelaEscolheItem("Subgrupo", txtSubgrupo, "", True, "", "")
                e.Handled = False
            ElseIf e.KeyCode = Keys.Back Then
                ' Backspace clears the whole subgroup text rather than one character, so a picked
                ' value can only be replaced, not edited.
                txtSubgrupo.Text = ""
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region " Grid "
    Private Sub GridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyDown
        Try
            ' Enter loads the focused combo and moves to its description.
            If Not VariavelGravacao And e.KeyCode = Keys.Enter Then
                SelecionaLinhaGrid()
                txtDescricao.Focus()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView2.KeyUp
        Try
            ' Moving through the list loads each combo it stops on.
            If Not VariavelGravacao And (e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp) Then
                SelecionaLinhaGrid()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cBoxPesquisa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBoxPesquisa.SelectedIndexChanged
        Try
            ' A new criterion starts with an empty search text.
            txtBuscaRapida.Text = ""
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtQtdItens_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQtdItens.KeyDown
        Try
            ' Enter on the item count keeps the subgroup in the combo, as the subgroup save button does.
            If e.KeyCode = Keys.Enter Then
                BotaoGravarSubGrupo()
                e.Handled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl2.Click
        Try
            ' A click only loads the clicked combo outside insertion mode, like the keyboard
            ' handlers above.
            If VariavelGravacao = False Then
                Call SelecionaLinhaGrid()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl1.Click
        Try
            ' The subgroup edit fields are cleared first so values from the previous subgroup do
            ' not remain when the clicked row is loaded.
            LimparSubGrupo()
            SelecionaLinhaGridSubGrupo()
        Catch ex As Exception
        End Try
    End Sub

#End Region

    Private Sub FechaTela()
        Try
            ' Closing is blocked while gravando is set; otherwise FrmEvento runs before the
            ' confirmation prompt.
            If gravando = False Then
                FrmEvento()
                If MontaMsgBox("Deseja encerrar a tela?", 4, Config.paf_nome) = MsgBoxResult.Yes Then
                    Me.Close()
                End If
            Else
                MontaMsgBox("Conclua ou cancele a inclusão do novo item antes de encerrar a tela!", 2, Config.paf_nome)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FiltraGrade()
        Try
            ' An empty criterion is rejected before any query is built.
            If txtBuscaRapida.Text = "" Then
                MsgBox("Use algum critério!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            ' With TemWEB, at least 3 characters are required, so "ab" is refused and "abc" is
            ' accepted.
            If Config.TemWEB = True And txtBuscaRapida.Text.Length < 3 Then
                MsgBox("Só serão aceitos acima de 2 caracteres!", MsgBoxStyle.Exclamation, Config.paf_nome)
                txtBuscaRapida.Focus()
                Exit Sub
            End If
            Dim Sql As String
            Select Case cBoxPesquisa.SelectedIndex
                Case 0 'Pesquisa código
                    ' The code search turns the text into a number and passes the current store as
                    ' the second argument.
                    Sql = "Execute ComboProduto_Filtra_Grade_Codigo " & FuncoesDados.crtNumero(txtBuscaRapida.Text) & "," & ClasseFuncoesGerais.ConfigLoja
                Case 1 'Descrição
                    ' The text is wrapped in % signs for a contains match, so "cola" is sent as
                    ' "%cola%".
                    Sql = "Execute ComboProduto_Filtra_Grade_Descricao " & FuncoesDados.crtTexto("%" & txtBuscaRapida.Text & "%") & "," & ClasseFuncoesGerais.ConfigLoja
            End Select
            ' A failed load reports the error and skips the empty-result message.
            If CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, Sql, Config.TemWEB) = False Then
                MontaMsgBox("Erro ao carregar os dados da lista!", 2, Config.paf_nome)
                Exit Sub
            End If
            If GridView2.RowCount = 0 Then
                MontaMsgBox("Nenhum registro encontrado!", 1, Config.paf_nome)
                txtBuscaRapida.Focus()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when the list was filled, or when a typed search was handed to FiltraGrade,
    ''' whatever that filter's outcome. It returns False only when the full load fails, or when an
    ''' exception occurs after the flag is set to False.
    ''' </summary>
    Private Function ModoCarregamentoGrade() As Boolean
        Dim status As Boolean = False
        Try

            ' A pending search text takes priority over the full list, and returning here skips
            ' restoring the focused row below.
            If txtBuscaRapida.Text <> "" Then
                FiltraGrade()
                status = True
                Return status
            End If

            If Not CarregaGridTotalLocal(Config.ConexaoDados, GridControl2, "Execute ComboProduto_Carrega_Grade " & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB) Then
                status = False
                Return status
            End If

            status = True
            ' An empty list sends focus to the search box and returns early, so the focused-row
            ' step below runs only when rows exist or after an exception.
            If GridView2.RowCount = 0 Then
                txtBuscaRapida.Focus()
                Return status
            Else
                GridControl2.Visible = True
                GridControl2.Focus()
            End If
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        ' Row holds the row last selected on this form; restoring it is in its own Try so an
        ' invalid handle does not change the result.
        Try
            GridView2.FocusedRowHandle = Row
        Catch ex As Exception
        End Try
        Return status
    End Function

    ''' <summary>
    ''' Replaces SubGruposEdicao with the saved subgroups of CodigoComboEdicao in the current store,
    ''' so the subgroup grid and any later save read the same table. Returns False if the query
    ''' throws, leaving the previous table in place.
    ''' </summary>
    Private Function ModoCarregamentoGradeSubGrupo() As Boolean
        Dim status As Boolean = False
        Try
            SubGruposEdicao = FuncoesDados.ComCLS.CarregaGridTotal(Config.ConexaoDados, "Execute ComboProduto_Carrega_Grade_SubGrupos " & CodigoComboEdicao & "," & ClasseFuncoesGerais.ConfigLoja, Config.TemWEB).Tables(0)
            GridControl1.DataSource = SubGruposEdicao
            status = True
            GridControl1.Visible = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return status
    End Function


    ''' <summary>
    ''' Resets the combo to a blank state: codes go to 0 and the product selections are dropped with
    ''' a new Hashtable.
    ''' </summary>
    Private Sub LimparControles()
        Try
            txtOperador.Text = ""
            txtDataAtualizacao.Text = ""
            txtCodigo.Text = ""
            txtDescricao.Text = ""
            ' Uses a comma as the decimal separator; this default counts as zero in
            ' VerificaCamposObrigatorio, so a discount must be typed before saving.
            txtValorDesconto.Text = "0,00"
            txtSubgrupo.Text = ""
            txtQtdItens.Text = ""
            ProdutosSubGrupo = New Hashtable
            CodigoComboEdicao = 0
            CodigoSubGrupoEdicao = 0

            ' Builds an empty subgroup table with the three columns InserirRegistro reads, so a
            ' new combo can collect subgroups before anything is saved.
            SubGruposEdicao = New DataTable
            SubGruposEdicao.Columns.Add(New DataColumn("CodigoSubGrupo", GetType(Integer)))
            SubGruposEdicao.Columns.Add(New DataColumn("DescricaoSubGrupo", GetType(String)))
            SubGruposEdicao.Columns.Add(New DataColumn("QuantidadeItens", GetType(Integer)))
            GridControl1.DataSource = SubGruposEdicao

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Restores browse mode: Cancelar is disabled, and Gravar (F5) and Excluir (F6) are active
    ''' again.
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
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Insertion mode: the Novo caption changes to a save prompt, Cancelar gets F4, and Gravar and
    ''' Excluir lose their shortcuts so the existing record cannot be saved or deleted over the new
    ''' one.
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
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
    End Function
    Private Sub IniciaGravacao(ByVal Load As Boolean)
        Try
            ' A user-triggered insertion needs the Inserir permission; the call made on load
            ' bypasses it.
            If Inserir = False And Load = False Then
                MsgBox("Acesso negado !", MsgBoxStyle.Critical, Config.paf_nome)
                Exit Sub
            Else
                ' The flag is set first so navigation and list handlers stop before the fields are
                ' cleared and focus moves to the description.
                VariavelGravacao = True
                DesabilitaBotoesToolBar()
                LimparControles()
                LimparSubGrupo()
                LimpaeFoco(txtDescricao, False)
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the description is not blank and the discount parses to a non-zero
    ''' value; otherwise it focuses the bad field and returns False.
    ''' </summary>
    Private Function VerificaCamposObrigatorio() As Boolean
        Dim status As Boolean = False
        Try
            If Trim(txtDescricao.Text) = "" Then
                MontaMsgBox("Formato inválido: Descrição em branco!", 2, Config.paf_nome)
                txtDescricao.Focus()
                Exit Function
            End If
            ' The discount check covers both a blank box and a zero value such as "0,00".
            If Trim(txtValorDesconto.Text) = "" OrElse C_numCampo(txtValorDesconto.Text, False) = 0 Then
                MontaMsgBox("Formato inválido: Valor de Desconto Zerado!", 2, Config.paf_nome)
                txtValorDesconto.Focus()
                Exit Function
            End If
            status = True
        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return status
    End Function

    ''' <summary>
    ''' Saves a new combo in three stages: the combo row, then each subgroup with its selected
    ''' products, then an optional copy to other stores. Returns True once the combo was created,
    ''' including when the copy is declined.
    ''' </summary>
    Private Function InserirRegistro() As Boolean
        Dim status As Boolean = False
        Try
            Dim Sql As String
            Sql = "Execute ComboProduto_Inserir_Registro "
            Sql &= FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)
            Sql &= "," & FuncoesDados.crtTexto(txtDescricao.Text)
            Sql &= "," & FuncoesDados.C_numCampo(txtValorDesconto.Text, False)
            Sql &= "," & FuncoesDados.crtTexto(Config.ConfigUsuarioNome)
            ' The procedure's first result row, first column, is taken as the new combo code; with
            ' no rows nothing else is written and False is returned.
            Dim dt As DataTable = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True).Tables(0)
            Dim codigoCombo
            If dt.Rows.Count > 0 Then
                codigoCombo = C_numCampo(dt.Rows(0)(0), False)
                If Not SubGruposEdicao Is Nothing And SubGruposEdicao.Rows.Count > 0 Then
                    Dim codigoSubGrupo
                    Dim Produtos() As DataRow
                    ' Each in-memory subgroup row becomes a database subgroup linked to the new
                    ' combo and current store, carrying its item quantity.
                    For Each sgRow As DataRow In SubGruposEdicao.Rows
                        ' DataTable column lookup ignores case when the name is unambiguous, so
                        ' this matches the CodigoSubGrupo column created in LimparControles.
                        codigoSubGrupo = C_numCampo(sgRow("codigoSubGrupo"), False)

                        Sql = "Execute ComboProduto_Inserir_Subgrupo "
                        Sql += codigoCombo
                        Sql += "," & codigoSubGrupo
                        Sql &= "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)
                        Sql += "," & sgRow("QuantidadeItens")
                        ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB)

                        ' Products are kept per subgroup under an Integer key, so the code is
                        ' converted with CInt before the lookup; a subgroup with no entry gets no
                        ' product rows.
                        If ProdutosSubGrupo.ContainsKey(CInt(codigoSubGrupo)) Then
                            ' Only product rows whose selecionado column is true are linked to the
                            ' subgroup; each row's codigo value is sent as the product.
                            Produtos = CType(ProdutosSubGrupo(CInt(codigoSubGrupo)), DataTable).Select("selecionado = true")


                            For Each itemRow As DataRow In Produtos
                                Sql = "Execute ComboProduto_Inserir_Subgrupo_produto "
                                Sql &= C_numCampo(codigoCombo, False)
                                Sql &= "," & C_numCampo(sgRow("codigoSubGrupo"), False)
                                Sql &= "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)
                                Sql += "," & itemRow("codigo")
                                ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB)
                            Next

                        End If

                    Next
                End If

                ' Answering No ends here with success; the combo exists only in the current store.
                Dim resp = MsgBox("Cadastrar este combo nas outras lojas ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Config.paf_nome)
                If resp = MsgBoxResult.No Then
                    Return True
                End If

                Sql = ""

                ' The ini setting "Escolhe Loja" (default "0") chooses the targets: "0" copies to
                ' every store except the current one, and any other value lets the user pick
                ' stores.
                If Config.LeDadoArquivoIni("Produto", "Escolhe Loja", "0", "C:\Ms\DraveDex\Dravedex.ini") = "0" Then
                    Sql = "SELECT "
                    Sql = Sql & "     [Código Loja] "
                    Sql = Sql & "FROM "
                    Sql = Sql & "     [Lojas] "
                    Sql = Sql & " Where [Código Loja]<> " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja)
                    Sql = Sql & "ORDER BY "
                    Sql = Sql & "     [Código Loja]"
                ElseIf FuncoesDados.TelaEscolheLoja("WHERE [Código Loja] <> " & FuncoesDados.crtNumero(ClasseFuncoesGerais.ConfigLoja), False, False) Then

                    Sql = "SELECT "
                    Sql = Sql & "     [Código Loja] "
                    Sql = Sql & "FROM "
                    Sql = Sql & "     [Lojas] "
                    Sql = Sql & "WHERE "
                    ' TextoSelecaoLojas filters on [Loja], so that column name is rewritten to
                    ' match the [Lojas] table's key.
                    Sql = Sql & "     " & Replace(TextoSelecaoLojas, "[Loja]", "[Código Loja]")
                    Sql = Sql & "ORDER BY "
                    Sql = Sql & "     [Código Loja]"

                End If
                If Not String.IsNullOrEmpty(Sql) Then
                    Dim dsLojas As DataSet = FuncoesDados.ComCLS.RetornaDataSet(Config.ConexaoDados, Sql, Config.TemWEB, True)

                    If dsLojas.Tables(0).Rows.Count > 0 Then


                        ' Each target store gets one copy call naming the new combo, the source
                        ' store and that target store.
                        For i As Integer = 0 To dsLojas.Tables(0).Rows.Count - 1
                            Sql = "Execute ComboProduto_Copiar_Combo_Lojas "
                            Sql &= C_numCampo(codigoCombo, False)
                            Sql &= "," & FuncoesDados.crtTexto(ClasseFuncoesGerais.ConfigLoja)
                            Sql &= "," & FuncoesDados.crtTexto(dsLojas.Tables(0).Rows(i)("Código Loja"))
                            ClasseFuncoesGerais.InserirAtualizaRegistro(Config.ConexaoDados, Sql, Config.TemWEB)
                        Next

                    End If

                End If

                ' Reached after the copy stage whether or not any store was copied; an exception
                ' anywhere above leaves False.
                status = True
            End If

        Catch ex As Exception
            ClasseFuncoesGerais.MontaMsgErro(ex.Message, True)
            ClasseFuncoesGerais.MontaInsertErro(ex.Message)
        End Try
        Return status
    End Function

End Class
